' Holds one care-check sheet for meal and fluid-intake care as public fields and turns it into
' print cells. The fields are three flags for each care row, meal-condition flags with free-text
' extras, two flags for each of thirteen problem rows, and a free-text detail field. When a new
' record is created, the interface method copies the user key, sequence number and name from the
' parent assessment record. PrintKeikakusyo builds a list of positioned cells for one sheet and
' hands that list to the shared print module. The label order, the flag arrays and the group row
' heights must stay in step, or each ○ lands beside the wrong label.
Imports FCLib

Public Class cデータ_包括的自立支援プログラム_ケアチェック表1
    ' 包括的自立支援プログラムフォルダ：１，食事，水分摂取に関するケア　  １．食事、水分摂取等に関するケア
    ' ＤＢ登録にあたり、フォルダを作成する。包括的自立支援プログラムのフォルダにする。


    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Each of the 27 care rows printed by PrintKeikakusyo has three flags: 提供, 家族 and 予定. A True
    ''' flag prints a ○ in that row's column. The number in the name is the row within its group: 調理
    ''' 1, 準備後始末 5, 摂取介助 8, 経口流動食 3, 経管栄養 5 and 輸液輸血 5. bo1, bo2 and bo3 read the flags in this same
    ''' order.
    ''' </summary>
    Public 調理_1_提供 As Boolean '2016.2.9 追加
    Public 調理_1_家族 As Boolean '2016.2.9 追加
    Public 調理_1_予定 As Boolean '2016.2.9 追加
    Public 準備後始末1_提供 As Boolean '2016.2.9 追加
    Public 準備後始末1_家族 As Boolean '2016.2.9 追加
    Public 準備後始末1_予定 As Boolean '2016.2.9 追加
    Public 準備後始末2_提供 As Boolean '2016.2.9 追加
    Public 準備後始末2_家族 As Boolean '2016.2.9 追加
    Public 準備後始末2_予定 As Boolean '2016.2.9 追加
    Public 準備後始末3_提供 As Boolean '2016.2.9 追加
    Public 準備後始末3_家族 As Boolean '2016.2.9 追加
    Public 準備後始末3_予定 As Boolean '2016.2.9 追加
    Public 準備後始末4_提供 As Boolean '2016.2.9 追加
    Public 準備後始末4_家族 As Boolean '2016.2.9 追加
    Public 準備後始末4_予定 As Boolean '2016.2.9 追加
    Public 準備後始末5_提供 As Boolean '2016.2.9 追加
    Public 準備後始末5_家族 As Boolean '2016.2.9 追加
    Public 準備後始末5_予定 As Boolean '2016.2.9 追加
    Public 摂取介助1_提供 As Boolean '2016.2.9 追加
    Public 摂取介助1_家族 As Boolean '2016.2.9 追加
    Public 摂取介助1_予定 As Boolean '2016.2.9 追加
    Public 摂取介助2_提供 As Boolean '2016.2.9 追加
    Public 摂取介助2_家族 As Boolean '2016.2.9 追加
    Public 摂取介助2_予定 As Boolean '2016.2.9 追加
    Public 摂取介助3_提供 As Boolean '2016.2.9 追加
    Public 摂取介助3_家族 As Boolean '2016.2.9 追加
    Public 摂取介助3_予定 As Boolean '2016.2.9 追加
    Public 摂取介助4_提供 As Boolean '2016.2.9 追加
    Public 摂取介助4_家族 As Boolean '2016.2.9 追加
    Public 摂取介助4_予定 As Boolean '2016.2.9 追加
    Public 摂取介助5_提供 As Boolean '2016.2.9 追加
    Public 摂取介助5_家族 As Boolean '2016.2.9 追加
    Public 摂取介助5_予定 As Boolean '2016.2.9 追加
    Public 摂取介助6_提供 As Boolean '2016.2.9 追加
    Public 摂取介助6_家族 As Boolean '2016.2.9 追加
    Public 摂取介助6_予定 As Boolean '2016.2.9 追加
    Public 摂取介助7_提供 As Boolean '2016.2.9 追加
    Public 摂取介助7_家族 As Boolean '2016.2.9 追加
    Public 摂取介助7_予定 As Boolean '2016.2.9 追加
    Public 摂取介助8_提供 As Boolean '2016.2.9 追加
    Public 摂取介助8_家族 As Boolean '2016.2.9 追加
    Public 摂取介助8_予定 As Boolean '2016.2.9 追加
    Public 経口流動食1_提供 As Boolean '2016.2.9 追加
    Public 経口流動食1_家族 As Boolean '2016.2.9 追加
    Public 経口流動食1_予定 As Boolean '2016.2.9 追加
    Public 経口流動食2_提供 As Boolean '2016.2.9 追加
    Public 経口流動食2_家族 As Boolean '2016.2.9 追加
    Public 経口流動食2_予定 As Boolean '2016.2.9 追加
    Public 経口流動食3_提供 As Boolean '2016.2.9 追加
    Public 経口流動食3_家族 As Boolean '2016.2.9 追加
    Public 経口流動食3_予定 As Boolean '2016.2.9 追加
    Public 経管栄養1_提供 As Boolean '2016.2.9 追加
    Public 経管栄養1_家族 As Boolean '2016.2.9 追加
    Public 経管栄養1_予定 As Boolean '2016.2.9 追加
    Public 経管栄養2_提供 As Boolean '2016.2.9 追加
    Public 経管栄養2_家族 As Boolean '2016.2.9 追加
    Public 経管栄養2_予定 As Boolean '2016.2.9 追加
    Public 経管栄養3_提供 As Boolean '2016.2.9 追加
    Public 経管栄養3_家族 As Boolean '2016.2.9 追加
    Public 経管栄養3_予定 As Boolean '2016.2.9 追加
    Public 経管栄養4_提供 As Boolean '2016.2.9 追加
    Public 経管栄養4_家族 As Boolean '2016.2.9 追加
    Public 経管栄養4_予定 As Boolean '2016.2.9 追加
    Public 経管栄養5_提供 As Boolean '2016.2.9 追加
    Public 経管栄養5_家族 As Boolean '2016.2.9 追加
    Public 経管栄養5_予定 As Boolean '2016.2.9 追加
    Public 輸液輸血1_提供 As Boolean '2016.2.9 追加
    Public 輸液輸血1_家族 As Boolean '2016.2.9 追加
    Public 輸液輸血1_予定 As Boolean '2016.2.9 追加
    Public 輸液輸血2_提供 As Boolean '2016.2.9 追加
    Public 輸液輸血2_家族 As Boolean '2016.2.9 追加
    Public 輸液輸血2_予定 As Boolean '2016.2.9 追加
    Public 輸液輸血3_提供 As Boolean '2016.2.9 追加
    Public 輸液輸血3_家族 As Boolean '2016.2.9 追加
    Public 輸液輸血3_予定 As Boolean '2016.2.9 追加
    Public 輸液輸血4_提供 As Boolean '2016.2.9 追加
    Public 輸液輸血4_家族 As Boolean '2016.2.9 追加
    Public 輸液輸血4_予定 As Boolean '2016.2.9 追加
    Public 輸液輸血5_提供 As Boolean '2016.2.9 追加
    Public 輸液輸血5_家族 As Boolean '2016.2.9 追加
    Public 輸液輸血5_予定 As Boolean '2016.2.9 追加

    ''' <summary>
    ''' Flags for the right-hand detail column: 食事の場所 5, 食事の区分 5, 主食 3, 副食 4 and 食事用具 10, which is
    ''' again 27 rows in all, read in this order into bo4. Each _内容 string is printed after its
    ''' row's label, e.g. "その他：" followed by 食事の場所_その他_内容.
    ''' </summary>
    Public 食事の場所1 As Boolean '2016.2.9 追加
    Public 食事の場所2 As Boolean '2016.2.9 追加
    Public 食事の場所3 As Boolean '2016.2.9 追加
    Public 食事の場所4 As Boolean '2016.2.9 追加
    Public 食事の場所_その他 As Boolean '2016.2.9 追加
    Public 食事の場所_その他_内容 As String '2016.2.9 追加
    Public 食事の区分1 As Boolean '2016.2.9 追加
    Public 食事の区分2 As Boolean '2016.2.9 追加
    ''' <summary>
    ''' 食事の区分3 and 食事の区分4 each have a String declared after them. That text goes inside the
    ''' parentheses of the 糖尿食 kcal label and the 高血圧食 gram label.
    ''' </summary>
    Public 食事の区分3 As Boolean '2016.2.9 追加
    '2019.12.3 <-- 以下を追加
    Public 食事の区分3_カロリー As String '2016.2.9 追加
    Public 食事の区分4 As Boolean '2016.2.9 追加
    '2019.12.3 <-- 以下を追加
    Public 食事の区分4_グラム As String '2016.2.9 追加
    Public 食事の区分_その他 As Boolean '2016.2.9 追加
    Public 食事の区分_その他_内容 As String '2016.2.9 追加
    Public 主食1 As Boolean '2016.2.9 追加
    Public 主食2 As Boolean '2016.2.9 追加
    Public 主食_その他 As Boolean '2016.2.9 追加
    Public 主食_その他_内容 As String '2016.2.9 追加
    Public 副食1 As Boolean '2016.2.9 追加
    Public 副食2 As Boolean '2016.2.9 追加
    Public 副食3 As Boolean '2016.2.9 追加
    Public 副食_その他 As Boolean '2016.2.9 追加
    Public 副食_その他_内容 As String '2016.2.9 追加
    Public 食事用具1 As Boolean '2016.2.9 追加
    Public 食事用具2 As Boolean '2016.2.9 追加
    Public 食事用具3 As Boolean '2016.2.9 追加
    Public 食事用具4 As Boolean '2016.2.9 追加
    Public 食事用具_自助具 As Boolean '2016.2.9 追加
    Public 食事用具_自助具_内容 As String '2016.2.9 追加
    Public 食事用具_その他 As Boolean '2016.2.9 追加
    Public 食事用具_その他_内容 As String '2016.2.9 追加
    ''' <summary>
    ''' The four 予備 rows print only their _内容 text with no fixed label. An empty text leaves a blank
    ''' row that can still show a ○ from its flag.
    ''' </summary>
    Public 食事用具_予備1 As Boolean '2016.2.9 追加
    Public 食事用具_予備1_内容 As String '2016.2.9 追加
    Public 食事用具_予備2 As Boolean '2016.2.9 追加
    Public 食事用具_予備2_内容 As String '2016.2.9 追加
    Public 食事用具_予備3 As Boolean '2016.2.9 追加
    Public 食事用具_予備3_内容 As String '2016.2.9 追加
    Public 食事用具_予備4 As Boolean '2016.2.9 追加
    Public 食事用具_予備4_内容 As String '2016.2.9 追加

    ''' <summary>
    ''' Thirteen problem rows, each with a 有 flag and a 立案 flag, printed as ○ in the lower table.
    ''' The suffix matches the circled row label ① to ⑬ in PrintKeikakusyo.
    ''' </summary>
    Public 問題課題_有_1 As Boolean '2016.2.9 追加
    Public 問題課題_立案_1 As Boolean '2016.2.9 追加
    Public 問題課題_有_2 As Boolean '2016.2.9 追加
    Public 問題課題_立案_2 As Boolean '2016.2.9 追加
    Public 問題課題_有_3 As Boolean '2016.2.9 追加
    Public 問題課題_立案_3 As Boolean '2016.2.9 追加
    Public 問題課題_有_4 As Boolean '2016.2.9 追加
    Public 問題課題_立案_4 As Boolean '2016.2.9 追加
    Public 問題課題_有_5 As Boolean '2016.2.9 追加
    Public 問題課題_立案_5 As Boolean '2016.2.9 追加
    Public 問題課題_有_6 As Boolean '2016.2.9 追加
    Public 問題課題_立案_6 As Boolean '2016.2.9 追加
    Public 問題課題_有_7 As Boolean '2016.2.9 追加
    Public 問題課題_立案_7 As Boolean '2016.2.9 追加
    Public 問題課題_有_8 As Boolean '2016.2.9 追加
    Public 問題課題_立案_8 As Boolean '2016.2.9 追加
    Public 問題課題_有_9 As Boolean '2016.2.9 追加
    Public 問題課題_立案_9 As Boolean '2016.2.9 追加
    Public 問題課題_有_10 As Boolean '2016.2.9 追加
    Public 問題課題_立案_10 As Boolean '2016.2.9 追加
    Public 問題課題_有_11 As Boolean '2016.2.9 追加
    Public 問題課題_立案_11 As Boolean '2016.2.9 追加
    Public 問題課題_有_12 As Boolean '2016.2.9 追加
    Public 問題課題_立案_12 As Boolean '2016.2.9 追加
    Public 問題課題_有_13 As Boolean '2016.2.9 追加
    Public 問題課題_立案_13 As Boolean '2016.2.9 追加

    ''' <summary>
    ''' Printed in the right-hand area of the problem table after m印刷処理.MakeSentence wraps it. At
    ''' most 16 lines appear.
    ''' </summary>
    Public 具体的内容 As String '2016.2.9 追加

    ' 2017.2.20 追加
    '新規作成時には、ParentDataの情報で自身の情報を初期化する。
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType to the abstract assessment type throws InvalidCastException when ParentData is
        ' another type, and a Nothing ParentData fails on the first member read. The three copied
        ' members are the same three names passed to ModifyList in the constructor.
        With CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub
    ' 2017.2.21 追加
    Public Overrides Function GetDataClassType() As Type
        ' Me.GetType returns the runtime type, so a subclass reports its own type rather than this
        ' class.
        Return Me.GetType
    End Function

    Sub New()
        ' Starts with no item list and binds the instance to the check-sheet table named here. All
        ' construction goes through the two-argument constructor.
        Me.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_チェック1")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        ' The base constructor runs first with the item list and table name. ModifyList is then
        ' called for the same three columns that SetParamaterTo関連データAt新規作成時 fills from the parent.
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")

    End Sub

    ' 印刷処理プロシージャ
    Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        ' tmp receives the wrapped pieces from m印刷処理.MakeSentence. Every use reads from index 1
        ' upward, so index 0 is never printed.
        Dim tmp() As String
        ReDim tmp(0)

        ' データの書き出し
        Dim curX, curY As Integer
        Dim wariibario As Integer
        Dim hankakukeisen As Integer
        Dim midasiHaba As Integer
        Dim sikiriX As Integer
        Dim sikiriY As Integer
        Dim dateX As Integer

        ' 印刷をコントロールする変数たち
        Dim cell As c印刷_Cell
        Dim cellList As List(Of c印刷_Cell)

        ' 1.初期値の設定
        curX = 0
        curY = 100 '1cm
        ' wariibario is the height of one checklist row. hankakukeisen is the number of care rows,
        ' 1+5+8+3+5+5 = 27. The lower table starts hankakukeisen rows below the first care row, so
        ' both values must change with the row lists.
        wariibario = 50
        hankakukeisen = 27

        ' 2.セル出力バッファの初期化(要注意)
        cellList = New List(Of c印刷_Cell)
        ' Every cell must reach cellList, because only that list is handed to the print module at
        ' the end. This first cell is the centred sheet title, 1580 wide.
        cell = New c印刷_Cell
        cellList.Add(cell)
        ' ------------------------------------------------------------------
        ' (2)セル書き出し
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .left = curX '1列目
            .top = curY '1行目
            .height = 60 '2行
            .width = 1580
        End With ' ---------------------------------------------
        cell = New c印刷_Cell
        cellList.Add(cell)
        ' (2)セル書き出し
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            ' The program name shares the title's line, offset 1300 to the right, and has no
            ' frame.
            .left = curX + 1300 '1列目
            .top = curY '1行目
            .height = 60 '2行
            .width = 300
        End With ' ---------------------------------------------
        ' ------------------------------------------------------------------
        ' (2)セル書き出し（１．食事、水分摂取等に関するケア）
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "１．食事、水分摂取等に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .left = curX '１列目
            ' The section title sits 100 below the top line.
            .top = curY + 100 '1行目
            .height = 60 '2行
            .width = 900
        End With ' ---------------------------------------------
        ' (2)セル書き出し（要介護者等の氏名）
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.横, 1)
        With cell
            .Text1 = "要介護者等の氏名：" & KihonData.利用者氏名
        End With ' ---------------------------------------------
        ' ------------------------------------------------------------------
        curY = curY + 100
        ' 6.フレームタイトルの書き出し
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .left = curX
            .top = curY + 80
            ' sikiriY is the top of the header row. sikiriX = 720 is the combined width of the two
            ' label columns: 200 for group names plus 520 for item names. Most later positions are
            ' offsets from these two values.
            sikiriY = curY + 80
            .height = 80
            sikiriX = 720
            .width = sikiriX
        End With
        ' (3)ヘッダー行の書き出し
        Call mBrivariaModule.Print包括的自立支援Header(sikiriY, wariibario, hankakukeisen, cell, cellList)
        ' ----------------------------------------------------------------
        ' 1.0列目　内容セル
        ' ----------------------------------------------------------------
        ' 縦棒、横棒。
        cell = New c印刷_Cell
        cellList.Add(cell)

        With cell
            .NoFrame = False
            .FrameBold = 10
            .left = curX
            .top = sikiriY
            .height = 80
            .width = sikiriX + 270
        End With
        ' ----------------------------------------------------------------
        ' (3)(2)項目セル　START
        ' 項目：(1)行結合でセルを増やす。
        ' 縦棒、横棒。
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        ' The copies stack downward with heights of 1, 5, 8, 3, 5 and 5 rows, the sizes of the six
        ' care groups, so each group gets its own bold box. The heights sum to 27 = hankakukeisen.
        cell.height = wariibario * 1
        ' 縦棒、横棒。
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 5
        ' 縦棒、横棒。
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 8
        ' 縦棒、横棒。
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 3
        ' 縦棒、横棒。
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 5
        ' 縦棒、横棒。
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 5
        ' ----------------------------------------------------------------
        ' 右側の枠
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .NoFrame = False
            .FrameBold = 10
            .left = curX + sikiriX + 270
            .top = sikiriY
            .height = 80
            .width = 1710 - (sikiriX + 270)
        End With
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 5
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 5
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 3
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 4
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = wariibario * 10
        ' ----------------------------------------------------------------

        ' ヘッダー行の書き出し（１．食事、水分摂取等に関するケア）
        cell = New c印刷_Cell
        cellList.Add(cell)
        ' (2)タイトル書き
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "調　　　理"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = curX
            .top = sikiriY + 80
            .height = wariibario
            midasiHaba = 200
            .width = midasiHaba
        End With
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "準　　　備"
        cell.Text2 = "　　・　　"
        cell.Text3 = "後　始　末"
        cell.height = wariibario * 5
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事等の"
        cell.Text2 = "摂取介助"
        cell.height = wariibario * 8
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経口流動食"
        cell.height = wariibario * 3
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経管栄養"
        cell.height = wariibario * 5
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "輸　　　液"
        cell.Text2 = "　　・　　"
        cell.Text3 = "輸　　　血"
        cell.height = wariibario * 5
        ' ---------------------------------------------------------------
        ' 項目(2)タイトル書き
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "調理(食事を作る)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左 ' 水平方向位置（Left,Right,Center)
            .left = curX + midasiHaba
            .top = sikiriY + 80
            .height = wariibario
            .width = sikiriX - midasiHaba
        End With
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事の準備・配膳等"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事の後始末、下膳"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "おやつの準備"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "おやつの後始末、下膳"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "飲み物の準備"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事中の見守り"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事介助(切る、すりつぶす等)"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事摂取介助"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事摂取・水分量のチェック"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "おやつ中の見守り"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "おやつ介助(切る、すりつぶす等)"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "おやつ摂取介助"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "飲み物摂取介助"

        ' -------------------------------------------------------------------
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経口流動食の準備"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経口流動食の実施"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経口流動食の後始末"

        ' -------------------------------------------------------------------
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経管栄養(経鼻、胃瘻)の準備"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経管栄養の実施"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "経管栄養の後始末"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "チューブの交換"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "チューブの観察"
        ' -------------------------------------------------------------------

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "点滴・ＩＶＨ・輸血の準備"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "点滴・ＩＶＨ・輸血の実施"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "点滴・ＩＶＨ・輸血の後始末"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "点滴・ＩＶＨ・輸血中の観察や調整等"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "輸液・輸血中の固定等"


        ' ----------------------------------------------------------------
        ' ○列　　　　（点 調理_1_提供）
        ' ----------------------------------------------------------------
        Dim bo1 As Boolean() = {
            調理_1_提供, 準備後始末1_提供, 準備後始末2_提供, 準備後始末3_提供, 準備後始末4_提供, 準備後始末5_提供,
            摂取介助1_提供, 摂取介助2_提供, 摂取介助3_提供, 摂取介助4_提供, 摂取介助5_提供, 摂取介助6_提供, 摂取介助7_提供, 摂取介助8_提供,
            経口流動食1_提供, 経口流動食2_提供, 経口流動食3_提供,
            経管栄養1_提供, 経管栄養2_提供, 経管栄養3_提供, 経管栄養4_提供, 経管栄養5_提供,
            輸液輸血1_提供, 輸液輸血2_提供, 輸液輸血3_提供, 輸液輸血4_提供, 輸液輸血5_提供}


        ' bo1 holds the 提供 flags in the same 27-row order as the labels. This column starts at x =
        ' 720 and is 90 wide. The first cell takes index 0.
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If bo1(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = curX + midasiHaba + (sikiriX - midasiHaba)
            .top = sikiriY + 80
            .height = wariibario
            .width = 45 * 2
        End With
        ' One copy per remaining flag gives 26 copies for 27 entries, so the column ends on the
        ' 27th row. A flag placed out of order marks the wrong row.
        For i As Integer = 1 To bo1.Length - 1
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            If bo1(i) Then cell.Text1 = "○"
        Next

        ' ----------------------------------------------------------------
        '　家族(調理_1_家族)"
        ' ----------------------------------------------------------------
        Dim bo2 As Boolean() = {
            調理_1_家族, 準備後始末1_家族, 準備後始末2_家族, 準備後始末3_家族, 準備後始末4_家族, 準備後始末5_家族,
            摂取介助1_家族, 摂取介助2_家族, 摂取介助3_家族, 摂取介助4_家族, 摂取介助5_家族, 摂取介助6_家族, 摂取介助7_家族, 摂取介助8_家族,
            経口流動食1_家族, 経口流動食2_家族, 経口流動食3_家族,
            経管栄養1_家族, 経管栄養2_家族, 経管栄養3_家族, 経管栄養4_家族, 経管栄養5_家族,
            輸液輸血1_家族, 輸液輸血2_家族, 輸液輸血3_家族, 輸液輸血4_家族, 輸液輸血5_家族}

        ' The 家族 column starts at x = 720 + 90 = 810, is 90 wide, and is filled from bo2 the same
        ' way.
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If bo2(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = curX + midasiHaba + (sikiriX - midasiHaba) + 45 * 2
            .top = sikiriY + 80
            .height = wariibario
            .width = 45 * 2
        End With
        For i As Integer = 1 To bo2.Length - 1
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            If bo2(i) Then cell.Text1 = "○"
        Next
        ' ----------------------------------------------------------------
        ' 予定(調理_1_予定)
        ' ----------------------------------------------------------------
        Dim bo3 As Boolean() = {
            調理_1_予定, 準備後始末1_予定, 準備後始末2_予定, 準備後始末3_予定, 準備後始末4_予定, 準備後始末5_予定,
            摂取介助1_予定, 摂取介助2_予定, 摂取介助3_予定, 摂取介助4_予定, 摂取介助5_予定, 摂取介助6_予定, 摂取介助7_予定, 摂取介助8_予定,
            経口流動食1_予定, 経口流動食2_予定, 経口流動食3_予定,
            経管栄養1_予定, 経管栄養2_予定, 経管栄養3_予定, 経管栄養4_予定, 経管栄養5_予定,
            輸液輸血1_予定, 輸液輸血2_予定, 輸液輸血3_予定, 輸液輸血4_予定, 輸液輸血5_予定}

        cell = New c印刷_Cell
        cellList.Add(cell)
        '
        ' (3)値入力
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If bo3(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            ' The 予定 column leaves a 10-unit gap: left = 720 + 90 + 90 + 10 = 910, width 80, so it
            ' ends at 990. dateX is set to that edge, where the date cells and the right block
            ' begin.
            .left = curX + midasiHaba + (sikiriX - midasiHaba) + 45 * 2 + 45 * 2 + 10
            dateX = curX + midasiHaba + (sikiriX - midasiHaba) + 45 * 2 + 45 * 2 + 10 + 80
            .top = sikiriY + 80
            .height = wariibario
            .width = 80
        End With
        For i As Integer = 1 To bo3.Length - 1
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            If bo3(i) Then cell.Text1 = "○"
        Next
        ' ----------------------------------------------------------------
        ' 8.日付部分のセル書き出し
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = dateX
            .top = sikiriY + 80
            .height = wariibario * 5
            .width = 80
        End With
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = ""
        cell.height = wariibario * 5
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = ""
        cell.height = wariibario * 3
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = ""
        cell.height = wariibario * 4
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = ""
        cell.height = wariibario * 10

        ' (3)Textテキストの摘要欄
        Dim ur, ur2, ur3, ur4, ur5 As String
        ' These five group names are written into the date column, one per right-hand group.
        ur = "食事の場所"
        ur2 = "食事の区分"
        ur3 = "主食"
        ur4 = "副食"
        ur5 = "食事用具"
        ' ---------------
        ' 食事の場所
        ' ---------------
        tmp = m印刷処理.MakeSentence(ur, 1, vbNewLine, False)
        ReDim Preserve tmp(5)
        ' The copy uses direction なし and then sets its own top and left, so it does not depend on
        ' where the last date cell ended. Top is the group's first row plus 20; for 食事の場所 that is
        ' 280 + 80 + 20 = 380. Left is dateX + 10. NoFrame keeps these text cells from drawing
        ' borders over the date frames.
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.なし, 1)
        With cell
            .Text1 = tmp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 40
            .top = sikiriY + 80 + 20
            .left = dateX + 10
            .NoFrame = True
        End With
        ' Four more cells are copied downward, so a group name shows at most five pieces.
        For i As Integer = 2 To 5
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            cell.Text1 = tmp(i)
        Next
        ' ---------------
        ' 食事の区分
        ' ---------------
        tmp = m印刷処理.MakeSentence(ur2, 1, vbNewLine, False)
        ReDim Preserve tmp(5)
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.なし, 1)
        With cell
            .Text1 = tmp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 40
            ' The row offsets 0, 5, 10, 13 and 17 are running sums of the group sizes 5, 5, 3 and
            ' 4. For example, 食事の区分 starts at 280 + 80 + 20 + 250 = 630.
            .top = sikiriY + 80 + 20 + (wariibario * 5)
            .left = dateX + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 5
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            cell.Text1 = tmp(i)
        Next
        ' ---------------
        ' 主食
        ' ---------------
        tmp = m印刷処理.MakeSentence(ur3, 1, vbNewLine, False)
        ReDim Preserve tmp(5)
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.なし, 1)
        With cell
            .Text1 = tmp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 40
            ' 主食 starts 10 rows down (5 + 5), at 380 + 500 = 880.
            .top = sikiriY + 80 + 20 + (wariibario * 10)
            .left = dateX + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 5
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            cell.Text1 = tmp(i)
        Next
        ' ---------------
        ' 副食
        ' ---------------
        tmp = m印刷処理.MakeSentence(ur4, 1, vbNewLine, False)
        ReDim Preserve tmp(5)
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.なし, 1)
        With cell
            .Text1 = tmp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 40
            ' 副食 starts 13 rows down (5 + 5 + 3), at 380 + 650 = 1030.
            .top = sikiriY + 80 + 20 + (wariibario * 13)
            .left = dateX + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 5
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            cell.Text1 = tmp(i)
        Next
        ' ---------------
        ' 食事用具
        ' ---------------
        tmp = m印刷処理.MakeSentence(ur5, 1, vbNewLine, False)
        ReDim Preserve tmp(5)
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.なし, 1)
        With cell
            .Text1 = tmp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 40
            ' 食事用具 starts 17 rows down (5 + 5 + 3 + 4) and has the 10-row box.
            .top = sikiriY + 80 + 20 + (wariibario * 17)
            .left = dateX + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 5
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            cell.Text1 = tmp(i)
        Next
        ' ----------------------------------------------------------------
        ' ヘッダー行の書き出し（摘要欄）
        ' ----------------------------------------------------------------
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "食堂・ホール"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左 ' 水平方向位置（Left,Right,Center)
            .left = dateX + 80
            .top = sikiriY + 80
            .height = wariibario
            .width = sikiriX - midasiHaba
        End With
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "居室（ベッド以外）"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "ベッドの上"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "布団の上"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        ' Free-text extras are appended to their label, so an empty field leaves only the prefix.
        cell.Text1 = "その他：" & 食事の場所_その他_内容
        ' 項目下段
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "一般食"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        ' An empty kcal text prints four spaces between the parentheses, giving 糖尿食（    ）kcal.
        ' VB's <> treats Nothing like "", so a Nothing value also gets the spaces.
        Dim kaloriC As String = Microsoft.VisualBasic.Space(4)
        If 食事の区分3_カロリー <> "" Then kaloriC = 食事の区分3_カロリー
        cell.Text1 = "糖尿食（" & kaloriC & "）kcal"
        ' The same rule applies to the 高血圧食 grams. gramC is worked out before the copy that prints
        ' it.
        Dim gramC As String = Microsoft.VisualBasic.Space(4)
        If 食事の区分4_グラム <> "" Then gramC = 食事の区分4_グラム
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "高血圧食（" & gramC & "）g"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "抗潰瘍食"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "その他:" & 食事の区分_その他_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "普通食"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "粥食"
        ' This copy becomes the 主食 その他 row, the third 主食 row after 普通食 and 粥食.
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)

        cell.Text1 = "その他:" & 主食_その他_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "普通食"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "刻み食"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "ミキサー食"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "その他:" & 副食_その他_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "食事用エプロン"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "滑り止めマット・シート"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "カップ・コップ・湯のみ"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "吸い飲み・薬のみ"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "自助具:" & 食事用具_自助具_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "その他:" & 食事用具_その他_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        ' The 予備 rows print the bare text with no prefix.
        cell.Text1 = 食事用具_予備1_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = 食事用具_予備2_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = 食事用具_予備3_内容
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = 食事用具_予備4_内容
        ' ----------------------------------------------------------------
        '(３)値（○内容）

        Dim bo4 As Boolean() = {
            食事の場所1, 食事の場所2, 食事の場所3, 食事の場所4, 食事の場所_その他,
            食事の区分1, 食事の区分2, 食事の区分3, 食事の区分4, 食事の区分_その他,
            主食1, 主食2, 主食_その他,
            副食1, 副食2, 副食3, 副食_その他,
            食事用具1, 食事用具2, 食事用具3, 食事用具4, 食事用具_自助具, 食事用具_その他, 食事用具_予備1, 食事用具_予備2, 食事用具_予備3, 食事用具_予備4}
        ' bo4 fills the ○ column at 1070 + 520 = 1590. It is 120 wide and ends at 1710, the right
        ' edge of the right block. Its 27 entries must match the label order above.
        cell = New c印刷_Cell
        cellList.Add(cell)
        ' (3)値入力
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If bo4(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = dateX + 80 + (sikiriX - midasiHaba)
            .top = sikiriY + 80
            .height = wariibario
            .width = 60 * 2
        End With
        For i As Integer = 1 To bo4.Length - 1
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            If bo4(i) Then cell.Text1 = "○"
        Next
        ' ---------------------------------------------
        ' 要介護者等の健康上や生活上の問題点及び解決すべき課題等　On の設定をする。
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = curX
            .top = sikiriY + 80 + wariibario * hankakukeisen
            .height = 40
            .width = 1710
        End With
        ' 問題点や解決すべき課題等
        ' ------------------------

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "問題点や解決すべき課題等"
        cell.width = 540
        ' 縦棒、横棒。  "有"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.横, 1)
        cell.Text1 = "有"
        cell.width = 80
        ' 縦棒、横棒。   "立案"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.横, 1)
        cell.Text1 = "立案"
        cell.width = 120
        ' 縦棒、横棒。   "具体的内容／対応するケア項目"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.横, 1)
        cell.Text1 = "具体的内容／対応するケア項目"
        cell.width = 970
        ' 縦棒、横棒。
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = ""
        cell.height = (wariibario + 10) * 13


        ' A bold frame over the lower table: 80 high for the two header lines, then 780 for the
        ' thirteen rows, matching the cells above.
        cell = New c印刷_Cell
        cellList.Add(cell)

        With cell
            .NoFrame = False
            .FrameBold = 10
            .left = curX
            .top = sikiriY + 80 + wariibario * hankakukeisen
            .height = 80
            .width = 1710
        End With

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.height = (wariibario + 10) * 13

        ' 具体的内容の書き出し
        tmp = m印刷処理.MakeSentence(具体的内容, 25, vbNewLine, False)
        ReDim Preserve tmp(16) '元は5
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.なし, 1)
        With cell
            .Text1 = tmp(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 35
            ' Text starts 90 below the table top, 10 past the 80-high header. Left = 0 + 540 + 80
            ' + 120 + 10 = 750, since the second plus is a unary plus, which puts the text 10
            ' inside the 970 column. Sixteen lines of 35 use 560 of the 780.
            .top = sikiriY + 80 + wariibario * hankakukeisen + 90
            .left = curX + +540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 16
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            cell.Text1 = tmp(i)
        Next

        ' ----------------------------------------------------------------
        ' ※ヘッダー行のセルをそれぞれ作る
        ' ----------------------------------------------------------------
        ' 1.0列目　項目
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左 ' 水平方向位置（Left,Right,Center)
            .left = curX
            .top = sikiriY + 80 + wariibario * hankakukeisen + 80
            .height = wariibario + 10
            .width = 540
        End With
        '縦棒、横棒。    "②家族の訴えや希望"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "②家族の訴えや希望"
        '縦棒、横棒。   "③医療面での指示・管理等"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "③医療面での指示・管理等"
        '縦棒、横棒。   "④代替ケアの可能性"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "④代替ケアの可能性"
        '縦棒、横棒。   "⑤移乗・移動面での問題等"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑤移乗・移動面での問題等"
        '縦棒、横棒。   "⑥炊事面での問題等"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑥炊事面での問題等"
        '縦棒、横棒。   "⑦摂取動作面での問題等"
        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑦摂取動作面での問題等"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑧咀嚼機能面での問題等"


        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑨嚥下機能面での問題等"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑩摂取量面での問題等"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑪体重の変化（増減）"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑫食事の好み（好き嫌い）"

        cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
        cell.Text1 = "⑬その他の問題等"
        '（データ行の書き出し）以降
        '  ---------------------
        ' ---------------------------------------------------------------
        ' ○列　　　　（問題課題_有_1）
        ' ----------------------------------------------------------------
        Dim bo12 As Boolean() = {
            問題課題_有_1, 問題課題_有_2, 問題課題_有_3, 問題課題_有_4, 問題課題_有_5, 問題課題_有_6, 問題課題_有_7, 問題課題_有_8, 問題課題_有_9,
            問題課題_有_10, 問題課題_有_11, 問題課題_有_12, 問題課題_有_13
    }
        ' The 有 column starts at x = 540 and is 80 wide. It is filled from bo12 in row order ① to
        ' ⑬.
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If bo12(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = curX + 540
            .top = sikiriY + 80 + wariibario * hankakukeisen + 80
            .height = wariibario + 10
            .width = 80
        End With
        For i As Integer = 1 To bo12.Length - 1
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            If bo12(i) Then cell.Text1 = "○"
        Next
        ' 立案
        Dim bo13 As Boolean() = {
            問題課題_立案_1, 問題課題_立案_2, 問題課題_立案_3, 問題課題_立案_4, 問題課題_立案_5, 問題課題_立案_6, 問題課題_立案_7, 問題課題_立案_8, 問題課題_立案_9,
            問題課題_立案_10, 問題課題_立案_11, 問題課題_立案_12, 問題課題_立案_13
        }

        ' The 立案 column starts at 540 + 80 = 620 and is 120 wide. It is filled from bo13 in the
        ' same order.
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If bo13(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央 ' 水平方向位置（Left,Right,Center)
            .left = curX + 540 + 80
            .top = sikiriY + 80 + wariibario * hankakukeisen + 80
            .height = wariibario + 10
            .width = 120
        End With
        For i As Integer = 1 To bo13.Length - 1
            cell = cell.CellCopy(cell, cellList, en.印刷セル_コピー方向.縦, 1)
            If bo13(i) Then cell.Text1 = "○"
        Next

        ' 注意文表示
        cell = New c印刷_Cell
        cellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左 ' 水平方向位置（Left,Right,Center)
            .left = curX
            ' The note line sits 10 below the table: 280 + 80 + 1350 + 80 + 780 + 10 = 2580.
            .top = sikiriY + 80 + wariibario * hankakukeisen + 80 + (wariibario + 10) * 13 + 10
            .height = 40
            .width = 1710
        End With

        ' ----------------------------------------------------------------
        ' 3.バッファの値を印刷オブジェクトに追加
        m印刷処理.PrintDataListOfList.Add(cellList)
    End Sub
End Class
