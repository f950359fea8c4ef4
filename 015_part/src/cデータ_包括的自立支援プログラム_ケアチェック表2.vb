' Holds the flags and text of the excretion-care page of the care check table, creates itself with
' identifying fields copied from a parent record, and lays that page out as print cells. Thirty
' care rows each carry three flags (_提供, _家族, _予定), thirty place/tool rows carry one flag each,
' and eleven problem rows carry 有/立案 pairs plus one free-text field. SetParamaterTo関連データAt新規作成時
' copies the same three fields that the constructor registers through ModifyList. PrintKeikakusyo
' reads every field in a fixed order into arrays and places cells at absolute coordinates built
' from a few base values. It appends the finished cell list to m印刷処理.PrintDataListOfList.
Imports FCLib

''' <summary>
''' cデータ_包括的自立支援プログラム_ケアチェック表クラス
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表2
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Thirty care rows (7 準備後始末, 5 移乗移動, 8 排尿, 6 排便, 4 おむつ交換) each have three flags.
    ''' PrintKeikakusyo copies them in exactly this order into the 30-element arrays L提供, L家族 and
    ''' L予定. Adding or removing a row means changing those arrays, the label column and the group
    ''' frame heights together.
    ''' </summary>
    Public 準備後始末1_提供 As Boolean
    Public 準備後始末1_家族 As Boolean
    Public 準備後始末1_予定 As Boolean
    Public 準備後始末2_提供 As Boolean
    Public 準備後始末2_家族 As Boolean
    Public 準備後始末2_予定 As Boolean
    Public 準備後始末3_提供 As Boolean
    Public 準備後始末3_家族 As Boolean
    Public 準備後始末3_予定 As Boolean
    Public 準備後始末4_提供 As Boolean
    Public 準備後始末4_家族 As Boolean
    Public 準備後始末4_予定 As Boolean
    Public 準備後始末5_提供 As Boolean
    Public 準備後始末5_家族 As Boolean
    Public 準備後始末5_予定 As Boolean
    Public 準備後始末6_提供 As Boolean
    Public 準備後始末6_家族 As Boolean
    Public 準備後始末6_予定 As Boolean
    Public 準備後始末7_提供 As Boolean
    Public 準備後始末7_家族 As Boolean
    Public 準備後始末7_予定 As Boolean
    Public 移乗移動1_提供 As Boolean
    Public 移乗移動1_家族 As Boolean
    Public 移乗移動1_予定 As Boolean
    Public 移乗移動2_提供 As Boolean
    Public 移乗移動2_家族 As Boolean
    Public 移乗移動2_予定 As Boolean
    Public 移乗移動3_提供 As Boolean
    Public 移乗移動3_家族 As Boolean
    Public 移乗移動3_予定 As Boolean
    Public 移乗移動4_提供 As Boolean
    Public 移乗移動4_家族 As Boolean
    Public 移乗移動4_予定 As Boolean
    Public 移乗移動5_提供 As Boolean
    Public 移乗移動5_家族 As Boolean
    Public 移乗移動5_予定 As Boolean
    Public 排尿1_提供 As Boolean
    Public 排尿1_家族 As Boolean
    Public 排尿1_予定 As Boolean
    Public 排尿2_提供 As Boolean
    Public 排尿2_家族 As Boolean
    Public 排尿2_予定 As Boolean
    Public 排尿3_提供 As Boolean
    Public 排尿3_家族 As Boolean
    Public 排尿3_予定 As Boolean
    Public 排尿4_提供 As Boolean
    Public 排尿4_家族 As Boolean
    Public 排尿4_予定 As Boolean
    Public 排尿5_提供 As Boolean
    Public 排尿5_家族 As Boolean
    Public 排尿5_予定 As Boolean
    Public 排尿6_提供 As Boolean
    Public 排尿6_家族 As Boolean
    Public 排尿6_予定 As Boolean
    Public 排尿7_提供 As Boolean
    Public 排尿7_家族 As Boolean
    Public 排尿7_予定 As Boolean
    Public 排尿8_提供 As Boolean
    Public 排尿8_家族 As Boolean
    Public 排尿8_予定 As Boolean
    Public 排便1_提供 As Boolean
    Public 排便1_家族 As Boolean
    Public 排便1_予定 As Boolean
    Public 排便2_提供 As Boolean
    Public 排便2_家族 As Boolean
    Public 排便2_予定 As Boolean
    Public 排便3_提供 As Boolean
    Public 排便3_家族 As Boolean
    Public 排便3_予定 As Boolean
    Public 排便4_提供 As Boolean
    Public 排便4_家族 As Boolean
    Public 排便4_予定 As Boolean
    Public 排便5_提供 As Boolean
    Public 排便5_家族 As Boolean
    Public 排便5_予定 As Boolean
    Public 排便6_提供 As Boolean
    Public 排便6_家族 As Boolean
    Public 排便6_予定 As Boolean
    Public おむつ交換1_提供 As Boolean
    Public おむつ交換1_家族 As Boolean
    Public おむつ交換1_予定 As Boolean
    Public おむつ交換2_提供 As Boolean
    Public おむつ交換2_家族 As Boolean
    Public おむつ交換2_予定 As Boolean
    Public おむつ交換3_提供 As Boolean
    Public おむつ交換3_家族 As Boolean
    Public おむつ交換3_予定 As Boolean
    Public おむつ交換4_提供 As Boolean
    Public おむつ交換4_家族 As Boolean
    Public おむつ交換4_予定 As Boolean
    ''' <summary>
    ''' The 4 排泄場所 flags and the 26 排泄用具 flags fill indexes 0–29 of the 提供 array in PrintKeikakusyo.
    ''' Each _内容 string is printed on the matching label row.
    ''' </summary>
    Public 排泄場所1 As Boolean
    Public 排泄場所2 As Boolean
    Public 排泄場所3 As Boolean
    Public 排泄場所_その他 As Boolean
    Public 排泄場所_その他_内容 As String
    Public 排泄用具1 As Boolean
    Public 排泄用具2 As Boolean
    Public 排泄用具3 As Boolean
    Public 排泄用具4 As Boolean
    Public 排泄用具5 As Boolean
    Public 排泄用具6 As Boolean
    Public 排泄用具7 As Boolean
    Public 排泄用具8 As Boolean
    Public 排泄用具9 As Boolean
    Public 排泄用具10 As Boolean
    Public 排泄用具11 As Boolean
    Public 排泄用具_自助具 As Boolean
    Public 排泄用具_自助具_内容 As String
    Public 排泄用具_その他 As Boolean
    Public 排泄用具_その他_内容 As String
    ''' <summary>
    ''' On the page, the 予備 rows show only their _内容 text, with no fixed label before it.
    ''' </summary>
    Public 排泄用具_予備1 As Boolean
    Public 排泄用具_予備1_内容 As String
    Public 排泄用具_予備2 As Boolean
    Public 排泄用具_予備2_内容 As String
    Public 排泄用具_予備3 As Boolean
    Public 排泄用具_予備3_内容 As String
    Public 排泄用具_予備4 As Boolean
    Public 排泄用具_予備4_内容 As String
    Public 排泄用具_予備5 As Boolean
    Public 排泄用具_予備5_内容 As String
    Public 排泄用具_予備6 As Boolean
    Public 排泄用具_予備6_内容 As String
    Public 排泄用具_予備7 As Boolean
    Public 排泄用具_予備7_内容 As String
    Public 排泄用具_予備8 As Boolean
    Public 排泄用具_予備8_内容 As String
    Public 排泄用具_予備9 As Boolean
    Public 排泄用具_予備9_内容 As String
    Public 排泄用具_予備10 As Boolean
    Public 排泄用具_予備10_内容 As String
    Public 排泄用具_予備11 As Boolean
    Public 排泄用具_予備11_内容 As String
    Public 排泄用具_予備12 As Boolean
    Public 排泄用具_予備12_内容 As String
    Public 排泄用具_予備13 As Boolean
    Public 排泄用具_予備13_内容 As String
    ''' <summary>
    ''' Each 有/立案 pair N maps to array index N-1 and to the printed problem row with the circled
    ''' number N (①–⑪).
    ''' </summary>
    Public 問題課題_有_1 As Boolean
    Public 問題課題_立案_1 As Boolean
    Public 問題課題_有_2 As Boolean
    Public 問題課題_立案_2 As Boolean
    Public 問題課題_有_3 As Boolean
    Public 問題課題_立案_3 As Boolean
    Public 問題課題_有_4 As Boolean
    Public 問題課題_立案_4 As Boolean
    Public 問題課題_有_5 As Boolean
    Public 問題課題_立案_5 As Boolean
    Public 問題課題_有_6 As Boolean
    Public 問題課題_立案_6 As Boolean
    Public 問題課題_有_7 As Boolean
    Public 問題課題_立案_7 As Boolean
    Public 問題課題_有_8 As Boolean
    Public 問題課題_立案_8 As Boolean
    Public 問題課題_有_9 As Boolean
    Public 問題課題_立案_9 As Boolean
    Public 問題課題_有_10 As Boolean
    Public 問題課題_立案_10 As Boolean
    Public 問題課題_有_11 As Boolean
    Public 問題課題_立案_11 As Boolean
    ''' <summary>
    ''' Wrapped by MakeSentence at 25 per line. Only the first 16 resulting lines reach the page.
    ''' </summary>
    Public 具体的内容 As String

    ''' <summary>
    ''' Called when a new record is created under a parent. It copies the three identifying values
    ''' that the constructor lists through ModifyList.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType raises InvalidCastException if ParentData is another type. A Nothing ParentData
        ' passes the cast, but the With block then fails with NullReferenceException.
        Dim DParent As Abstractデータ_アセスメント_包括的自立支援プログラム = CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
        With DParent
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub
    ''' <summary>
    ''' クラス判別用の型
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        ' GetType returns the runtime type, so a derived instance reports its own type, not this
        ' class.
        Return Me.GetType
    End Function

    Public Sub New()
        ' The default constructor binds the instance to its fixed table name and passes no item
        ' list.
        Me.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_チェック2")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        '変更不可項目セット
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")
    End Sub
    ''' <summary>
    ''' ケアチェック表2印刷
    ''' </summary>
    ''' <param name="printWidth">印字領域</param>
    Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        ' Every position is absolute, built from left, midasi and the widths below. Because left
        ' is 0, the column offsets read directly as coordinates.
        Dim left As Integer = 0
        Dim midasi As Integer = 100
        Dim data(0) As String
        ' l高さInit is the height of one check row. 行high equals the 30 care rows (7+5+8+6+4), so
        ' l高さInit * 行high = 1500 is the body height and the offset of the problem section.
        Dim l高さInit As Integer = 50
        Dim 行high As Integer = 30

        Dim sヘッダー As String = "包括的自立支援プログラム"
        ' c gathers every cell of this page. It is handed over only once, at the end.
        Dim c As New List(Of c印刷_Cell)
        Dim cell As New c印刷_Cell

        c.Add(cell)
        With cell   '左上枠／タイトル
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .left = left
            .top = midasi
            .height = 60
            .width = 1580
        End With
        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '右上枠／ヘッダー
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = sヘッダー
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            ' The header text sits at x 1300, inside the 1580-wide title span, so both share the
            ' same 60-high band.
            .left = left + 1300
            .top = midasi
            .height = 60
            .width = 300
        End With
        cell = New c印刷_Cell
        c.Add(cell)

        With cell   '「２」Ｃ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "２．排泄に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .left = left
            .top = midasi + 100
            .height = 60
            .width = 900
        End With
        ' The copy keeps the section label's font and size. Its text comes from KihonData, not
        ' from Me.利用者氏名, so a Nothing KihonData raises NullReferenceException here.
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.右, 1)    '右隣
        cell.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名

        ' Moving midasi to 200 puts the ケアの内容 header at 280. Every later top is measured from that
        ' value.
        midasi = midasi + 100

        cell = New c印刷_Cell
        c.Add(cell)
        Dim topケアの内容 As Integer
        Dim w1 As Integer
        With cell  '枠「ケアの内容」
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .left = left
            .top = midasi + 80
            topケアの内容 = midasi + 80
            .height = 80
            w1 = 720
            .width = w1
        End With

        ' The shared header routine receives the same anchor, row height, row count, current cell
        ' and list, so its output lines up with this layout.
        mBrivariaModule.Print包括的自立支援Header(topケアの内容, l高さInit, 行high, cell, c)
        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '準備A-1
            .NoFrame = False
            .FrameBold = 10

            .left = left
            .top = topケアの内容
            .height = 80
            ' Width 990 = 720 (label and item columns) + 90 + 90 + 10 gap + 80 (three mark
            ' columns). The bold frame therefore encloses the whole left half.
            .width = w1 + 270
        End With
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        ' The copied group heights are 350+250+400+300+200. They follow the row counts 7, 5, 8, 6
        ' and 4 of the field groups and sum to 1500.
        cell.height = (l高さInit * 7)
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣(移乗)
        cell.height = l高さInit * 5
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.height = (l高さInit * 8)
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.height = (l高さInit * 6)
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.height = (l高さInit * 4)

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '空白枠A-2
            .NoFrame = False
            .FrameBold = 10

            ' The right-half frame runs from x 990 to 1710 (width 720). Its 200 and 1300 heights
            ' below are 4 place rows and 26 tool rows.
            .left = left + w1 + 270
            .top = topケアの内容
            .height = 80
            .width = 1710 - (w1 + 270)
        End With
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.height = (l高さInit * 4)
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.height = l高さInit * 26

        cell = New c印刷_Cell
        c.Add(cell)

        Dim l幅1列目 As Integer
        With cell '準備_後始末
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "準　　　備"
            .Text2 = "　　・　　"
            .Text3 = "後　始　末"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .left = left
            .top = topケアの内容 + 80
            .height = l高さInit * 7
            ' The group-name column is 200 wide, which leaves 520 (w1 - 200) for the item labels.
            l幅1列目 = 200
            .width = l幅1列目
        End With

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "移　　　乗"
        cell.Text2 = "　　・　　"
        cell.Text3 = "移　　　動"
        cell.height = l高さInit * 5
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排　　　尿"
        cell.height = l高さInit * 8
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排　　　便"
        cell.height = l高さInit * 6
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "お　む　つ"
        cell.Text2 = "交　　　換"
        cell.height = l高さInit * 4

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '準備内容
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            ' Thirty 50-high labels follow in the same order as the array indexes. For example,
            ' index 12 is 排尿時の見守り, so 排尿1_提供 marks that row.
            .Text1 = "排尿介助の必要物品準備"


            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .left = left + l幅1列目
            .top = topケアの内容 + 80
            .height = l高さInit
            .width = w1 - l幅1列目
        End With

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排便介助の必要物品準備"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "尿収器の後始末"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "さしこみ便器の後始末"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排尿後のポータブルトイレの後始末"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排便後のポータブルトイレの後始末"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "尿器・便器・ポータブルトイレの消毒"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "トイレ・ポータブルトイレへの誘導"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "車椅子から便座へ移乗"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "便座から車椅子へ移乗"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "ベッドからポータブルトイレへ移乗"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "ポータブルトイレからベッドへ移乗"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排尿時の見守り"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排尿動作援助（衣服の着脱は除く）"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排尿後の後始末"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "膀胱手圧排尿、叩打法"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "導尿、留置カテーテル交換"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "膀胱洗浄"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "留置カテーテル・尿量等のチェック"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排尿頻度・量・間隔のチェック"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排便時の見守り"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排便動作援助（衣服の着脱は除く）"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "排便の後始末"
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "摘便"
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "浣腸"
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "人工肛門のケア"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "おむつ交換の必要物品準備"
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "おむつ交換の使用物品後始末"
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "おむつの点検・確認"
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "おむつの除去・装着"


        '○セル
        Dim L提供(29) As Boolean
        ' Index order must match the label sequence above, or marks print beside the wrong care
        ' item.
        L提供(0) = 準備後始末1_提供
        L提供(1) = 準備後始末2_提供
        L提供(2) = 準備後始末3_提供
        L提供(3) = 準備後始末4_提供
        L提供(4) = 準備後始末5_提供
        L提供(5) = 準備後始末6_提供
        L提供(6) = 準備後始末7_提供

        L提供(7) = 移乗移動1_提供
        L提供(8) = 移乗移動2_提供
        L提供(9) = 移乗移動3_提供
        L提供(10) = 移乗移動4_提供
        L提供(11) = 移乗移動5_提供

        L提供(12) = 排尿1_提供
        L提供(13) = 排尿2_提供
        L提供(14) = 排尿3_提供
        L提供(15) = 排尿4_提供
        L提供(16) = 排尿5_提供
        L提供(17) = 排尿6_提供
        L提供(18) = 排尿7_提供
        L提供(19) = 排尿8_提供

        L提供(20) = 排便1_提供
        L提供(21) = 排便2_提供
        L提供(22) = 排便3_提供
        L提供(23) = 排便4_提供
        L提供(24) = 排便5_提供
        L提供(25) = 排便6_提供

        L提供(26) = おむつ交換1_提供
        L提供(27) = おむつ交換2_提供
        L提供(28) = おむつ交換3_提供
        L提供(29) = おむつ交換4_提供

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '準備内容
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If L提供(0) = True Then
                .Text1 = "○"

            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            ' Works out to x 720 (200 + 520), i.e. the end of the item labels.
            .left = left + l幅1列目 + (w1 - l幅1列目)
            .top = topケアの内容 + 80
            .height = l高さInit
            .width = 90
        End With

        ' The loop starts at 1 because index 0 was handled in the With block. Each iteration
        ' copies the previous cell and writes ○ only for a true flag.
        For i = 1 To L提供.Length - 1
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
            If L提供(i) = True Then
                cell.Text1 = "○"
            End If
        Next

        Dim L家族(29) As Boolean

        L家族(0) = 準備後始末1_家族
        L家族(1) = 準備後始末2_家族
        L家族(2) = 準備後始末3_家族
        L家族(3) = 準備後始末4_家族
        L家族(4) = 準備後始末5_家族
        L家族(5) = 準備後始末6_家族
        L家族(6) = 準備後始末7_家族

        L家族(7) = 移乗移動1_家族
        L家族(8) = 移乗移動2_家族
        L家族(9) = 移乗移動3_家族
        L家族(10) = 移乗移動4_家族
        L家族(11) = 移乗移動5_家族

        L家族(12) = 排尿1_家族
        L家族(13) = 排尿2_家族
        L家族(14) = 排尿3_家族
        L家族(15) = 排尿4_家族
        L家族(16) = 排尿5_家族
        L家族(17) = 排尿6_家族
        L家族(18) = 排尿7_家族
        L家族(19) = 排尿8_家族

        L家族(20) = 排便1_家族
        L家族(21) = 排便2_家族
        L家族(22) = 排便3_家族
        L家族(23) = 排便4_家族
        L家族(24) = 排便5_家族
        L家族(25) = 排便6_家族

        L家族(26) = おむつ交換1_家族
        L家族(27) = おむつ交換2_家族
        L家族(28) = おむつ交換3_家族
        L家族(29) = おむつ交換4_家族

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '準備内容(家族情報への提供)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If L家族(0) = True Then
                .Text1 = "○"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            ' x 810, directly after the 90-wide 提供 column.
            .left = left + l幅1列目 + (w1 - l幅1列目) + 90
            .top = topケアの内容 + 80
            .height = l高さInit
            .width = 90
        End With

        For i = 1 To L家族.Length - 1
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
            If L家族(i) = True Then
                cell.Text1 = "○"
            End If
        Next

        Dim L予定(29) As Boolean

        L予定(0) = 準備後始末1_予定
        L予定(1) = 準備後始末2_予定
        L予定(2) = 準備後始末3_予定
        L予定(3) = 準備後始末4_予定
        L予定(4) = 準備後始末5_予定
        L予定(5) = 準備後始末6_予定
        L予定(6) = 準備後始末7_予定

        L予定(7) = 移乗移動1_予定
        L予定(8) = 移乗移動2_予定
        L予定(9) = 移乗移動3_予定
        L予定(10) = 移乗移動4_予定
        L予定(11) = 移乗移動5_予定

        L予定(12) = 排尿1_予定
        L予定(13) = 排尿2_予定
        L予定(14) = 排尿3_予定
        L予定(15) = 排尿4_予定
        L予定(16) = 排尿5_予定
        L予定(17) = 排尿6_予定
        L予定(18) = 排尿7_予定
        L予定(19) = 排尿8_予定

        L予定(20) = 排便1_予定
        L予定(21) = 排便2_予定
        L予定(22) = 排便3_予定
        L予定(23) = 排便4_予定
        L予定(24) = 排便5_予定
        L予定(25) = 排便6_予定

        L予定(26) = おむつ交換1_予定
        L予定(27) = おむつ交換2_予定
        L予定(28) = おむつ交換3_予定
        L予定(29) = おむつ交換4_予定

        cell = New c印刷_Cell
        c.Add(cell)
        Dim 左みんなでする合計 As Integer
        With cell  'みんなで準備
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If L予定(0) = True Then
                .Text1 = "○"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            ' x 910, leaving a 10 gap after the 家族 column. The 80-wide column ends at 990, which
            ' 左みんなでする合計 records as the start of the right half.
            .left = left + l幅1列目 + (w1 - l幅1列目) + 180 + 10

            左みんなでする合計 = left + l幅1列目 + (w1 - l幅1列目) + 180 + 10 + 80
            .top = topケアの内容 + 80
            .height = l高さInit
            .width = 80
        End With

        For i = 1 To L予定.Length - 1
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣

            If L予定(i) = True Then
                cell.Text1 = "○"
            End If
        Next

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  'メモ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""


            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .left = 左みんなでする合計
            .top = topケアの内容 + 80
            ' The two vertical title cells are 200 and 1300 high, matching the place and tool
            ' frame heights.
            .height = l高さInit * 4
            .width = 80

        End With

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)    '下隣
        cell.Text1 = ""
        cell.height = l高さInit * 26

        Dim 排泄場所 As String = "排泄場所"
        Dim 排泄用具 As String = "排泄用具"
        ' MakeSentence is read from index 1 onward.
        data = m印刷処理.MakeSentence(排泄場所, 1, vbCrLf, False)
        ' ReDim Preserve fixes the upper bound at 5, so reading data(1) through data(5) never goes
        ' out of range. Shorter results are padded with Nothing; longer ones are cut off.
        ReDim Preserve data(5)
        ' The copy direction has no lasting effect on placement, because top and left are set
        ' explicitly right after it. Only the other inherited properties remain.
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.上, 1)
        With cell   '排泄場所
            .Text1 = data(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .Fontsize = 10
            .height = 35
            .top = topケアの内容 + 80 + 10
            .left = 左みんなでする合計 + 10
            .NoFrame = True
        End With

        ' Five 35-high lines starting at top 370 use 175 of the 200-high place band.
        For i = 2 To 5
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
            cell.Text1 = data(i)
        Next


        data = m印刷処理.MakeSentence(排泄用具, 1, vbCrLf, False)
        ReDim Preserve data(5)
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.上, 1)
        With cell   '排泄用具
            .Text1 = data(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .Fontsize = 10
            .height = 35
            ' Top 570 = 370 + 200, the same line offset as before, moved into the tool band.
            .top = topケアの内容 + 80 + 10 + l高さInit * 4
            .left = 左みんなでする合計 + 10
            .NoFrame = True
        End With

        For i = 2 To 5
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
            cell.Text1 = data(i)
        Next

        '排泄場所

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  'トイレ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "トイレ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            ' Place and tool labels start at x 1070 (990 + 80) and reuse the 520 width of the left
            ' item column.
            .left = 左みんなでする合計 + 80
            .top = topケアの内容 + 80
            .height = l高さInit
            .width = w1 - l幅1列目
        End With
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "ポータブルトイレ"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "ベッド・布団"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        ' VB's & treats a Nothing string as empty, so an unset 内容 prints just the prefix.
        cell.Text1 = "その他：" & 排泄場所_その他_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "ポータブルトイレ"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "差し込み便器"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "採尿器・し瓶"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "自動採尿器"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "装着尿器"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "布おむつ"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "紙おむつ"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "尿とりパッド"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "失禁用パンツ"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "尿感知器（おむつ）"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "ストーマ装具"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "自助具:" & 排泄用具_自助具_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "その他:" & 排泄用具_その他_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        ' From here on, the 予備 rows show only the stored text.
        cell.Text1 = 排泄用具_予備1_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備2_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備3_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備4_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備5_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備6_内容


        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備7_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備8_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備9_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備10_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備11_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備12_内容

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = 排泄用具_予備13_内容


        ' Indexes 0–3 are places and 4–29 are tools, in the same order as the labels above.
        Dim 提供(29) As Boolean
        提供(0) = 排泄場所1
        提供(1) = 排泄場所2
        提供(2) = 排泄場所3
        提供(3) = 排泄場所_その他

        提供(4) = 排泄用具1
        提供(5) = 排泄用具2
        提供(6) = 排泄用具3
        提供(7) = 排泄用具4
        提供(8) = 排泄用具5
        提供(9) = 排泄用具6
        提供(10) = 排泄用具7
        提供(11) = 排泄用具8
        提供(12) = 排泄用具9
        提供(13) = 排泄用具10
        提供(14) = 排泄用具11
        提供(15) = 排泄用具_自助具
        提供(16) = 排泄用具_その他
        提供(17) = 排泄用具_予備1
        提供(18) = 排泄用具_予備2
        提供(19) = 排泄用具_予備3
        提供(20) = 排泄用具_予備4
        提供(21) = 排泄用具_予備5
        提供(22) = 排泄用具_予備6
        提供(23) = 排泄用具_予備7
        提供(24) = 排泄用具_予備8
        提供(25) = 排泄用具_予備9
        提供(26) = 排泄用具_予備10
        提供(27) = 排泄用具_予備11
        提供(28) = 排泄用具_予備12
        提供(29) = 排泄用具_予備13

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '排泄場所
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 提供(0) Then
                .Text1 = "○"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.Center

            ' x 1590 (1070 + 520) with width 120 ends exactly at the table's right edge, 1710.
            .left = 左みんなでする合計 + 80 + (w1 - l幅1列目)
            .top = topケアの内容 + 80
            .height = l高さInit
            .width = 120
        End With

        For i = 1 To 提供.Length - 1
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)
            If 提供(i) Then
                cell.Text1 = "○"
            End If
        Next
        cell = New c印刷_Cell
        c.Add(cell)
        With cell '問題点や解決すべき課題等
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .left = left
            ' Top 1860 = 280 + 80 header + 1500 body, so the problem section starts right under
            ' the check table.
            .top = topケアの内容 + 80 + (l高さInit * 行high)
            .height = 40
            .width = 1710
        End With
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "問題点や解決すべき課題等"
        ' The column widths 540 + 80 + 120 + 970 sum to the full 1710 width.
        cell.width = 540
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.右, 1)
        cell.Text1 = "有"
        cell.width = 80
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.右, 1)
        cell.Text1 = "立案"
        cell.width = 120
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.右, 1)
        cell.Text1 = "具体的内容／対応するケア項目"
        cell.width = 970
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = ""

        ' 660 = 11 rows of 60 (l高さInit + 10), one for each problem row ①–⑪.
        cell.height = (l高さInit + 10) * 11


        cell = New c印刷_Cell
        c.Add(cell)
        With cell  '相談内容
            .NoFrame = False
            .FrameBold = 10

            .left = left
            ' This bold frame shares top 1860 with the title. Its 80 height covers the 40-high
            ' title plus the 40-high column header row, and the 660 copy covers the rows.
            .top = topケアの内容 + 80 + (l高さInit * 行high)
            .height = 80
            .width = 1710
        End With

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.height = (l高さInit + 10) * 11

        data = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)


        ' At most 16 wrapped lines print. Anything beyond is dropped, and missing lines are padded
        ' with Nothing.
        ReDim Preserve data(16)

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.上, 1)
        With cell
            .Text1 = data(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .Fontsize = 10
            .height = 35
            ' Text starts 10 below the row area (1940), at x 750, which is 10 inside the content
            ' column that begins at 740.
            .top = topケアの内容 + 80 + (l高さInit * 行high) + 90
            .left = left + 540 + 80 + 120 + 10
            .NoFrame = True
        End With

        ' Sixteen 35-high lines take 560 of the 660 available height.
        For i = 2 To 16
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
            cell.Text1 = data(i)
        Next


        cell = New c印刷_Cell
        c.Add(cell)
        With cell  'action
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .left = left
            ' Row labels start at 1940, directly under the header rows, each 60 high to match the
            ' 660 frame.
            .top = topケアの内容 + 80 + (l高さInit * 行high) + 80
            .height = l高さInit + 10
            .width = 540
        End With
        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "②家族の訴えや希望"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "③医療面での指示・管理等"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "④代替ケアの可能性"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "⑤移乗・移動面での問題等"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "⑥排泄動作面での問題等"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "⑦尿意・便意面での問題等"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "⑧失禁面での問題等"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "⑨排尿量や回数面での問題等"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "⑩排便量や回数面での問題等"

        cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
        cell.Text1 = "⑪その他の問題等"



        ' Index i holds problem row i+1, and the order must match the ①–⑪ labels.
        Dim ll有(10) As Boolean
        ll有(0) = 問題課題_有_1
        ll有(1) = 問題課題_有_2
        ll有(2) = 問題課題_有_3
        ll有(3) = 問題課題_有_4
        ll有(4) = 問題課題_有_5
        ll有(5) = 問題課題_有_6
        ll有(6) = 問題課題_有_7
        ll有(7) = 問題課題_有_8
        ll有(8) = 問題課題_有_9
        ll有(9) = 問題課題_有_10
        ll有(10) = 問題課題_有_11
        cell = New c印刷_Cell
        c.Add(cell)
        With cell  'ニーズ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ll有(0) = True Then
                .Text1 = "○"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            ' The 有 column sits at x 540, after the 540-wide label column.
            .left = left + 540
            .top = topケアの内容 + 80 + (l高さInit * 行high) + 80
            .height = l高さInit + 10
            .width = 80
        End With

        For i = 1 To ll有.Length - 1
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
            If ll有(i) = True Then
                cell.Text1 = "○"
            End If
        Next


        Dim ll立案(10) As Boolean
        ll立案(0) = 問題課題_立案_1
        ll立案(1) = 問題課題_立案_2
        ll立案(2) = 問題課題_立案_3
        ll立案(3) = 問題課題_立案_4
        ll立案(4) = 問題課題_立案_5
        ll立案(5) = 問題課題_立案_6
        ll立案(6) = 問題課題_立案_7
        ll立案(7) = 問題課題_立案_8
        ll立案(8) = 問題課題_立案_9
        ll立案(9) = 問題課題_立案_10
        ll立案(10) = 問題課題_立案_11
        cell = New c印刷_Cell
        c.Add(cell)
        With cell   '立案
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ll立案(0) = True Then
                .Text1 = "○"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            ' The 立案 column starts at x 620 (540 + 80) and is 120 wide.
            .left = left + 540 + 80
            .top = topケアの内容 + 80 + (l高さInit * 行high) + 80
            .height = l高さInit + 10
            .width = 120
        End With

        For i = 1 To ll立案.Length - 1
            cell = cell.CellCopy(cell, c, en.印刷セル_コピー方向.下, 1)   '下隣
            If ll立案(i) = True Then
                cell.Text1 = "○"
            End If
        Next

        cell = New c印刷_Cell
        c.Add(cell)
        With cell  ' <※代替ケア
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left

            .left = left
            ' Top 2610 = 1860 + 80 + 660 + 10, placing the note just under the problem table.
            .top = topケアの内容 + 80 + (l高さInit * 行high) + 80 + (l高さInit + 10) * 11 + 10
            .height = 40
            .width = 1710
        End With

        ' The whole page goes into the shared list as one entry, and each call appends another
        ' entry.
        m印刷処理.PrintDataListOfList.Add(c)

    End Sub


End Class
