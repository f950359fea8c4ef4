' Holds the answers of one care check sheet as public Boolean and String fields and turns them
' into a printable page made of positioned cells. The parameterless constructor fixes the table
' name. The interface method copies the user key, sequence number and name from a parent record
' when a new sheet is created. PrintKeikakusyo reads the fields, lays out a fixed grid of header,
' label and mark cells in one list, and appends that list to the shared print list in m印刷処理. Marks
' are placed purely by array position, so the field order inside each printed group must stay in
' step with the row labels.
Imports FCLib

''' <summary>
''' FK_利用者, 登録seq番号 and 利用者氏名 are not declared here; they come through the base class, which is also
''' the type the parent record is cast to on creation.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表7
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム

    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' The 提供, 家族 and 予定 flags come in triples, one triple per care row: 5 相談助言, 1 書類作成, 4 問題行動対応,
    ''' 2 余暇活動, 10 環境整備, 2 買物, 1 金銭管理 and 1 移送, 26 rows in all. PrintKeikakusyo lists them in this
    ''' same order, so element n of each mark column belongs to the nth label row.
    ''' </summary>
    Public 相談助言1_提供 As Boolean
    Public 相談助言1_家族 As Boolean
    Public 相談助言1_予定 As Boolean
    Public 相談助言2_提供 As Boolean
    Public 相談助言2_家族 As Boolean
    Public 相談助言2_予定 As Boolean
    Public 相談助言3_提供 As Boolean
    Public 相談助言3_家族 As Boolean
    Public 相談助言3_予定 As Boolean
    Public 相談助言4_提供 As Boolean
    Public 相談助言4_家族 As Boolean
    Public 相談助言4_予定 As Boolean
    Public 相談助言5_提供 As Boolean
    Public 相談助言5_家族 As Boolean
    Public 相談助言5_予定 As Boolean
    Public 書類作成1_提供 As Boolean
    Public 書類作成1_家族 As Boolean
    Public 書類作成1_予定 As Boolean
    Public 問題行動対応1_提供 As Boolean
    Public 問題行動対応1_家族 As Boolean
    Public 問題行動対応1_予定 As Boolean
    Public 問題行動対応2_提供 As Boolean
    Public 問題行動対応2_家族 As Boolean
    Public 問題行動対応2_予定 As Boolean
    Public 問題行動対応3_提供 As Boolean
    Public 問題行動対応3_家族 As Boolean
    Public 問題行動対応3_予定 As Boolean
    Public 問題行動対応4_提供 As Boolean
    Public 問題行動対応4_家族 As Boolean
    Public 問題行動対応4_予定 As Boolean
    Public 余暇活動1_提供 As Boolean
    Public 余暇活動1_家族 As Boolean
    Public 余暇活動1_予定 As Boolean
    Public 余暇活動2_提供 As Boolean
    Public 余暇活動2_家族 As Boolean
    Public 余暇活動2_予定 As Boolean
    Public 環境整備1_提供 As Boolean
    Public 環境整備1_家族 As Boolean
    Public 環境整備1_予定 As Boolean
    Public 環境整備2_提供 As Boolean
    Public 環境整備2_家族 As Boolean
    Public 環境整備2_予定 As Boolean
    Public 環境整備3_提供 As Boolean
    Public 環境整備3_家族 As Boolean
    Public 環境整備3_予定 As Boolean
    Public 環境整備4_提供 As Boolean
    Public 環境整備4_家族 As Boolean
    Public 環境整備4_予定 As Boolean
    Public 環境整備5_提供 As Boolean
    Public 環境整備5_家族 As Boolean
    Public 環境整備5_予定 As Boolean
    Public 環境整備6_提供 As Boolean
    Public 環境整備6_家族 As Boolean
    Public 環境整備6_予定 As Boolean
    Public 環境整備7_提供 As Boolean
    Public 環境整備7_家族 As Boolean
    Public 環境整備7_予定 As Boolean
    Public 環境整備8_提供 As Boolean
    Public 環境整備8_家族 As Boolean
    Public 環境整備8_予定 As Boolean
    Public 環境整備9_提供 As Boolean
    Public 環境整備9_家族 As Boolean
    Public 環境整備9_予定 As Boolean
    Public 環境整備10_提供 As Boolean
    Public 環境整備10_家族 As Boolean
    Public 環境整備10_予定 As Boolean
    Public 買物1_提供 As Boolean
    Public 買物1_家族 As Boolean
    Public 買物1_予定 As Boolean
    Public 買物2_提供 As Boolean
    Public 買物2_家族 As Boolean
    Public 買物2_予定 As Boolean
    Public 金銭管理1_提供 As Boolean
    Public 金銭管理1_家族 As Boolean
    Public 金銭管理1_予定 As Boolean
    Public 移送1_提供 As Boolean
    Public 移送1_家族 As Boolean
    Public 移送1_予定 As Boolean
    ''' <summary>
    ''' 26 flags for the communication aid column. The first six are plain items. 自助具 and その他 each
    ''' carry a detail text. 予備1 to 予備18 print their detail text alone as the row label, with no
    ''' prefix.
    ''' </summary>
    Public コミュニケーション用具1 As Boolean
    Public コミュニケーション用具2 As Boolean
    Public コミュニケーション用具3 As Boolean
    Public コミュニケーション用具4 As Boolean
    Public コミュニケーション用具5 As Boolean
    Public コミュニケーション用具6 As Boolean
    Public コミュニケーション用具7_自助具 As Boolean
    Public コミュニケーション用具7_自助具_内容 As String
    Public コミュニケーション用具8_その他 As Boolean
    Public コミュニケーション用具8_その他_内容 As String
    Public コミュニケーション用具_予備1 As Boolean
    Public コミュニケーション用具_予備1_内容 As String
    Public コミュニケーション用具_予備2 As Boolean
    Public コミュニケーション用具_予備2_内容 As String
    Public コミュニケーション用具_予備3 As Boolean
    Public コミュニケーション用具_予備3_内容 As String
    Public コミュニケーション用具_予備4 As Boolean
    Public コミュニケーション用具_予備4_内容 As String
    Public コミュニケーション用具_予備5 As Boolean
    Public コミュニケーション用具_予備5_内容 As String
    Public コミュニケーション用具_予備6 As Boolean
    Public コミュニケーション用具_予備6_内容 As String
    Public コミュニケーション用具_予備7 As Boolean
    Public コミュニケーション用具_予備7_内容 As String
    Public コミュニケーション用具_予備8 As Boolean
    Public コミュニケーション用具_予備8_内容 As String
    Public コミュニケーション用具_予備9 As Boolean
    Public コミュニケーション用具_予備9_内容 As String
    Public コミュニケーション用具_予備10 As Boolean
    Public コミュニケーション用具_予備10_内容 As String
    Public コミュニケーション用具_予備11 As Boolean
    Public コミュニケーション用具_予備11_内容 As String
    Public コミュニケーション用具_予備12 As Boolean
    Public コミュニケーション用具_予備12_内容 As String
    Public コミュニケーション用具_予備13 As Boolean
    Public コミュニケーション用具_予備13_内容 As String
    Public コミュニケーション用具_予備14 As Boolean
    Public コミュニケーション用具_予備14_内容 As String
    Public コミュニケーション用具_予備15 As Boolean
    Public コミュニケーション用具_予備15_内容 As String
    Public コミュニケーション用具_予備16 As Boolean
    Public コミュニケーション用具_予備16_内容 As String
    Public コミュニケーション用具_予備17 As Boolean
    Public コミュニケーション用具_予備17_内容 As String
    Public コミュニケーション用具_予備18 As Boolean
    Public コミュニケーション用具_予備18_内容 As String
    ''' <summary>
    ''' 17 pairs of 有 and 立案 flags. The number in each name matches the circled number ① to ⑰ of the
    ''' printed problem labels, and both arrays in PrintKeikakusyo keep this order.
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
    Public 問題課題_有_12 As Boolean
    Public 問題課題_立案_12 As Boolean
    Public 問題課題_有_13 As Boolean
    Public 問題課題_立案_13 As Boolean
    Public 問題課題_有_14 As Boolean
    Public 問題課題_立案_14 As Boolean
    Public 問題課題_有_15 As Boolean
    Public 問題課題_立案_15 As Boolean
    Public 問題課題_有_16 As Boolean
    Public 問題課題_立案_16 As Boolean
    Public 問題課題_有_17 As Boolean
    Public 問題課題_立案_17 As Boolean
    ''' <summary>
    ''' Free text for the detail area. It is split by MakeSentence, and only the pieces at indices 1
    ''' to 16 reach the page.
    ''' </summary>
    Public 具体的内容 As String

    ''' <summary>
    ''' Copies the three identifying values from the parent, so a newly created sheet carries the
    ''' parent's key, sequence number and name. The CType cast throws InvalidCastException when
    ''' ParentData is not an Abstractデータ_アセスメント_包括的自立支援プログラム.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' A Nothing parent passes the cast but fails with NullReferenceException on the first
        ' member read inside this With block.
        With CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub

    ''' <summary>
    ''' Me.GetType returns the runtime type, so a subclass would report itself rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Passes Nothing as the item list and fixes the table name, so every instance built this way
    ''' binds to T_サービス計画_アセスメント_包括的自立支援_チェック7.
    ''' </summary>
    Public Sub New()

        Me.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_チェック7")

    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)

        ' ModifyList runs after the base constructor, on the same three names that
        ' SetParamaterTo関連データAt新規作成時 copies from the parent.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")
    End Sub

    ''' <summary>
    ''' Builds one page as a list of c印刷_Cell with absolute coordinates; the page spans 0 to 1710
    ''' horizontally. The sections stack from top to bottom: title at 100, section heading and name
    ''' at 200, care grid from 280, problem table from 1400, and footnote at 2340. Each cell is
    ''' either added to pcellList directly or produced by CellCopy, which is handed the same list.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)

        Dim sent As String
        Dim tStr(0) As String
        Dim left As Integer
        ' psize is the vertical step between the title line and the section line; top_min advances
        ' by it exactly once.
        Dim psize As Integer = 100
        Dim top_min As Integer = 100
        Dim pcell As c印刷_Cell
        Dim i As Integer
        Dim pcellList As List(Of c印刷_Cell)

        Dim top3 As Integer
        Dim left3 As Integer
        Dim left4 As Integer
        Dim pwidth As Integer

        left = 0

        'オブジェクト作成
        pcellList = New List(Of c印刷_Cell)

        ' dep_HH is the height of one care row (40), and dep_HH_Renraku is the number of those
        ' rows (26). Their product, 1040, is used later to start the problem table directly under
        ' the grid.
        Dim dep_HH As Integer = 40
        Dim dep_HH_Renraku As Integer = 26

        '************************************************************************
        'タイトルなど
        '************************************************************************

        'タイトル
        pcell = New c印刷_Cell
        pcellList.Add(pcell)

        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            .left = left
            .top = top_min
            .height = 60
            ' 15 * 100 + 80 = 1580 wide, centred. The subtitle at left 1300 with width 300 shares
            ' the same top of 100, so both print on one line.
            .width = 15 * 100 + 80
        End With

        '包括的自立支援プログラム
        pcell = New c印刷_Cell
        pcellList.Add(pcell)

        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = left + 13 * 100
            .top = top_min
            .height = 60
            .width = 3 * 100
        End With

        '七．心理・社会面等に関するケア
        pcell = New c印刷_Cell
        pcellList.Add(pcell)

        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "７．心理・社会面等に関するケア"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = left
            .top = top_min + psize
            .height = 60
            .width = 9 * 100
        End With

        '氏名
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.右, 1)
        With pcell
            .Text1 = "要介護者等の氏名：" & KihonData.利用者氏名
        End With

        ' top_min goes from 100 to 200 here; the grid below is anchored to top3, which is derived
        ' from it in the next block.
        top_min = top_min + psize

        'ケアの内容
        pcell = New c印刷_Cell
        pcellList.Add(pcell)

        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            .left = left
            .top = top_min + 80
            ' top3 = 200 + 80 = 280 is the top of the grid header. left3 = 720 is the combined
            ' width of the category column and the item label column.
            top3 = top_min + 80
            .height = 80
            left3 = 720
            .width = left3
        End With

        ' The shared header routine receives top3, both row constants, the current cell and the
        ' list; what it adds is decided there.
        mBrivariaModule.Print包括的自立支援Header(top3, dep_HH, dep_HH_Renraku, pcell, pcellList)

        ' Bold outline of the left block, 990 wide: 720 for labels plus 270 for the mark columns
        ' (90 + 90 + 10 gap + 80). The copies that follow stack bands of 5, 1, 4, 2, 10, 2, 1 and
        ' 1 rows. These must equal each category's row count and sum to 26, the value of
        ' dep_HH_Renraku.
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .NoFrame = False
            .FrameBold = 10
            .left = left
            .top = top3
            .height = 80
            .width = left3 + 270

        End With
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 5
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 1
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 4
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 2
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 10
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 2
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 1
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 1

        ' Bold outline of the right block, from 990 to 1710, so it is 1710 - 990 = 720 wide.
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .NoFrame = False
            .FrameBold = 10
            .left = left + left3 + 270
            .top = top3
            .height = 80
            .width = 1710 - (left3 + 270)

        End With

        ' A single band under the header covers all 26 rows, 26 * 40 = 1040.
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        pcell.height = dep_HH * 26

        '相談
        pcell = New c印刷_Cell
        pcellList.Add(pcell)

        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "相　　　談"
            .Text2 = "　　・　　"
            .Text3 = "助　　　言"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            .left = left
            ' The category column is 200 wide (pwidth) and starts at 360, just below the 80-high
            ' header.
            .top = top3 + 80
            .height = dep_HH * 5
            pwidth = 200
            .width = pwidth
        End With

        '書類作成
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "書類作成"
            .height = dep_HH * 1
        End With

        '問題行動への対応
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "問題行動"
            .Text2 = "への対応"
            .height = dep_HH * 4
        End With

        '余暇活動
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "余暇活動"
            .height = dep_HH * 2

        End With

        '環境整備
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "環境整備"
            .height = dep_HH * 10

        End With

        '買物
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "買　　　物"
            .height = dep_HH * 2

        End With

        '金銭管理
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "金銭管理"
            .height = dep_HH * 1

        End With

        '移送
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "移　　　送"
            .height = dep_HH * 1

        End With

        '本を読む、手紙の代読・代筆
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "本を読む、手紙の代読・代筆"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            ' Item labels sit at left 200 and are 520 wide (left3 - pwidth), one per 40-high row.
            ' The 26 labels from here to 送迎車の運転 must follow the order of the flag arrays below.
            .left = left + pwidth
            .top = top3 + 80
            .height = dep_HH
            .width = left3 - pwidth
        End With

        '日常会話、声かけ
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "日常会話、声かけ"
        End With

        'ナースコールの受理応答
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "ナースコールの受理応答"
        End With

        '助言、指導、励まし、カウンセリング
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "助言、指導、励まし、カウンセリング"
        End With

        '家族への連絡・対応・調整・情報収集
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "家族への連絡・対応・調整・情報収集"
        End With

        '申請書類の記入・提出
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "申請書類の記入・提出"
        End With

        '徘徊への対応、探索
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "徘徊への対応、探索"
        End With

        '不潔行為への対応
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "不潔行為への対応"
        End With

        '暴力行為・暴言への対応
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "暴力行為・暴言への対応"
        End With

        'その他の問題行動への対応
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "その他の問題行動への対応"
        End With

        '散歩の付き添い
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "散歩の付き添い"
        End With

        'クラブ・レク活動中の援助
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "クラブ・レク活動中の援助"
        End With

        '寝具整頓、ベッドメーキング等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "寝具整頓、ベッドメーキング等"
        End With

        '寝具・リネン交換
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "寝具・リネン交換"
        End With

        '布団を干す
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "布団を干す"
        End With

        '居室内の掃除、ゴミ捨て
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "居室内の掃除、ゴミ捨て"
        End With

        '私物：花の手入れ、動物の世話等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "私物：花の手入れ、動物の世話等"
        End With

        '衣服・日用品の整理整頓
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "衣服・日用品の整理整頓"
        End With

        '衣服の修理、繕い
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "衣服の修理、繕い"
        End With

        '補助器具（私物）の管理
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "補助器具（私物）の管理"
        End With

        '洗濯物を集める、運ぶ
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "洗濯物を集める、運ぶ"
        End With

        '洗濯する、干す、たたむ
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "洗濯する、干す、たたむ"
        End With

        '買物の付き添い
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "買物の付き添い"
        End With

        '買物、依頼の物品購入
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "買物、依頼の物品購入"
        End With

        '現金管理、支払い等の代行
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "現金管理、支払い等の代行"
        End With

        '送迎車の運転
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "送迎車の運転"
        End With

        '提供
        Dim 提供() As Boolean = {相談助言1_提供,
            相談助言2_提供,
            相談助言3_提供,
            相談助言4_提供,
            相談助言5_提供,
            書類作成1_提供,
            問題行動対応1_提供,
            問題行動対応2_提供,
            問題行動対応3_提供,
            問題行動対応4_提供,
            余暇活動1_提供,
            余暇活動2_提供,
            環境整備1_提供,
            環境整備2_提供,
            環境整備3_提供,
            環境整備4_提供,
            環境整備5_提供,
            環境整備6_提供,
            環境整備7_提供,
            環境整備8_提供,
            環境整備9_提供,
            環境整備10_提供,
            買物1_提供,
            買物2_提供,
            金銭管理1_提供,
            移送1_提供}

        '提供
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 提供(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            ' left + pwidth + left3 - pwidth reduces to 720, the right edge of the label area; the
            ' column is 90 wide.
            .left = left + pwidth + left3 - pwidth
            .top = top3 + 80
            .height = dep_HH
            .width = 90
        End With
        ' Row 0 is set above by hand. The loop then copies down once per remaining element, 25
        ' times, and writes ○ only when the flag is True.
        For i = 1 To 提供.Length - 1
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            If 提供(i) Then
                pcell.Text1 = "○"
            End If
        Next

        '家族
        Dim 家族() As Boolean = {相談助言1_家族,
            相談助言2_家族,
            相談助言3_家族,
            相談助言4_家族,
            相談助言5_家族,
            書類作成1_家族,
            問題行動対応1_家族,
            問題行動対応2_家族,
            問題行動対応3_家族,
            問題行動対応4_家族,
            余暇活動1_家族,
            余暇活動2_家族,
            環境整備1_家族,
            環境整備2_家族,
            環境整備3_家族,
            環境整備4_家族,
            環境整備5_家族,
            環境整備6_家族,
            環境整備7_家族,
            環境整備8_家族,
            環境整備9_家族,
            環境整備10_家族,
            買物1_家族,
            買物2_家族,
            金銭管理1_家族,
            移送1_家族}

        '家族
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 家族(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            ' 720 + 90 = 810, immediately to the right of the 提供 column.
            .left = left + pwidth + left3 - pwidth + 90
            .top = top3 + 80
            .height = dep_HH
            .width = 90
        End With
        For i = 1 To 家族.Length - 1
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            If 家族(i) Then
                pcell.Text1 = "○"
            End If
        Next

        'ケアの予定
        Dim ケアの予定() As Boolean = {相談助言1_予定,
            相談助言2_予定,
            相談助言3_予定,
            相談助言4_予定,
            相談助言5_予定,
            書類作成1_予定,
            問題行動対応1_予定,
            問題行動対応2_予定,
            問題行動対応3_予定,
            問題行動対応4_予定,
            余暇活動1_予定,
            余暇活動2_予定,
            環境整備1_予定,
            環境整備2_予定,
            環境整備3_予定,
            環境整備4_予定,
            環境整備5_予定,
            環境整備6_予定,
            環境整備7_予定,
            環境整備8_予定,
            環境整備9_予定,
            環境整備10_予定,
            買物1_予定,
            買物2_予定,
            金銭管理1_予定,
            移送1_予定}

        'ケアの予定
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ケアの予定(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            ' 720 + 180 + 10 = 910 leaves a 10 gap after the 家族 column. left4 = 910 + 80 = 990 is
            ' the right edge of this column and becomes the anchor for the right half of the page.
            .left = left + pwidth + left3 - pwidth + 180 + 10
            left4 = .left + 80
            .top = top3 + 80
            .height = dep_HH
            .width = 80
        End With
        For i = 1 To ケアの予定.Length - 1
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            If ケアの予定(i) Then
                pcell.Text1 = "○"
            End If
        Next

        '実施の記録
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            ' An empty 80-wide cell spanning all 26 rows at left4; the vertical caption below is
            ' placed inside it.
            .left = left4
            .top = top3 + 80
            .height = dep_HH * 26
            .width = 80
        End With

        'コミュニケーション用具
        sent = "コミュニケ｜ション等用具"

        ' MakeSentence splits the caption into pieces.
        tStr = m印刷処理.MakeSentence(sent, 1, vbCrLf, False)
        ' ReDim Preserve forces indices 0 to 12 to exist, so tStr(1) to tStr(12) can always be
        ' read. It pads with Nothing when fewer pieces come back and drops anything beyond index
        ' 12.
        ReDim Preserve tStr(12)

        ' The caption starts from a copy of the empty column cell. It is then made frameless and
        ' 35 high, placed at top 370 and left 1000, which is 10 inside the column.
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.上, 1)
        With pcell
            .Text1 = tStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 35
            .top = top3 + 80 + 10
            .left = left4 + 10
            .NoFrame = True
        End With

        ' Stacks the remaining 11 pieces downward, 12 * 35 = 420 high in all.
        For i = 2 To 12
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            pcell.Text1 = tStr(i)
        Next

        '補聴器
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "補聴器"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            ' The aid labels start at left4 + 80 = 1070 and reuse the 520 label width, ending at
            ' 1590. There are 26 rows, matching the left half.
            .left = left4 + 80
            .top = top3 + 80
            .height = dep_HH
            .width = left3 - pwidth
        End With

        '眼鏡
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "眼鏡"
        End With

        '拡大鏡（ルーペ）
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "拡大鏡（ルーペ）"
        End With

        '文字ボード
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "文字ボード"
        End With

        '難聴者用電話
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "難聴者用電話"
        End With

        '緊急通報装置（電話）
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "緊急通報装置（電話）"
        End With

        '自助具
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            ' Items 7 and 8 print a fixed prefix followed by the entered detail text.
            .Text1 = "自助具:" & コミュニケーション用具7_自助具_内容
        End With

        'その他
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "その他:" & コミュニケーション用具8_その他_内容
        End With

        'コミュニケーション用具_予備1
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            ' From 予備1 on, the row label is the detail text alone.
            .Text1 = コミュニケーション用具_予備1_内容
        End With

        'コミュニケーション用具_予備2
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備2_内容
        End With

        'コミュニケーション用具_予備3
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備3_内容
        End With

        'コミュニケーション用具_予備4
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備4_内容
        End With

        'コミュニケーション用具_予備5
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備5_内容
        End With

        'コミュニケーション用具_予備6
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備6_内容
        End With

        'コミュニケーション用具_予備7
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備7_内容
        End With

        'コミュニケーション用具_予備8
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備8_内容
        End With

        'コミュニケーション用具_予備9
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備9_内容
        End With

        'コミュニケーション用具_予備10
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備10_内容
        End With

        'コミュニケーション用具_予備11
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備11_内容
        End With
        'コミュニケーション用具_予備12
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備12_内容
        End With
        'コミュニケーション用具_予備13
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備13_内容
        End With
        'コミュニケーション用具_予備14
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備14_内容
        End With
        'コミュニケーション用具_予備15
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備15_内容
        End With
        'コミュニケーション用具_予備16
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備16_内容
        End With
        'コミュニケーション用具_予備17
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備17_内容
        End With
        'コミュニケーション用具_予備18
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = コミュニケーション用具_予備18_内容
        End With

        'コミュニケーション用具
        Dim ケアの予定2() As Boolean = {コミュニケーション用具1,
            コミュニケーション用具2,
            コミュニケーション用具3,
            コミュニケーション用具4,
            コミュニケーション用具5,
            コミュニケーション用具6,
            コミュニケーション用具7_自助具,
            コミュニケーション用具8_その他,
            コミュニケーション用具_予備1,
            コミュニケーション用具_予備2,
            コミュニケーション用具_予備3,
            コミュニケーション用具_予備4,
            コミュニケーション用具_予備5,
            コミュニケーション用具_予備6,
            コミュニケーション用具_予備7,
            コミュニケーション用具_予備8,
            コミュニケーション用具_予備9,
            コミュニケーション用具_予備10,
            コミュニケーション用具_予備11,
            コミュニケーション用具_予備12,
            コミュニケーション用具_予備13,
            コミュニケーション用具_予備14,
            コミュニケーション用具_予備15,
            コミュニケーション用具_予備16,
            コミュニケーション用具_予備17,
            コミュニケーション用具_予備18}

        'ケアの予定
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ケアの予定2(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            ' 990 + 80 + 520 = 1590, and the width of 120 closes the row at 1710, the full width
            ' used by every outline.
            .left = left4 + 80 + left3 - pwidth
            .top = top3 + 80
            .height = dep_HH
            .width = 120
        End With
        For i = 1 To ケアの予定2.Length - 1
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            If ケアの予定2(i) Then
                pcell.Text1 = "○"
            End If
        Next

        '要介護者等の健康上や生活上の問題点および解決すべき課題等
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            .left = left
            ' The problem table top is 280 + 80 + 40 * 26 = 1400, directly under the 26-row grid.
            ' Its title row is 40 high and spans the full width.
            .top = top3 + 80 + dep_HH * dep_HH_Renraku
            .height = 40
            .width = 1710
        End With

        '問題点や解決すべき課題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "問題点や解決すべき課題等"
            ' The caption row is split into 540 + 80 + 120 + 970 = 1710, for the label, 有, 立案 and
            ' detail columns.
            .width = 54 * 10
        End With

        '有
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.右, 1)
        With pcell
            .Text1 = "有"
            .width = 80
        End With

        '立案
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.右, 1)
        With pcell
            .Text1 = "立案"
            .width = 120
        End With

        '具体的内容／対応するケア項目
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.右, 1)
        With pcell
            .Text1 = "具体的内容／対応するケア項目"
            .width = 970
        End With

        ' One empty cell under the detail heading spans all 17 problem rows: (40 + 10) * 17 = 850,
        ' because problem rows are 50 high, not 40.
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = ""
            .height = (dep_HH + 10) * 17
        End With

        ' Bold outline over the two heading rows, 80 high from 1400 to 1480.
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .NoFrame = False
            .FrameBold = 10
            .left = left
            .top = top3 + 80 + dep_HH * dep_HH_Renraku
            .height = 80
            .width = 1710
        End With

        ' After the copy, the outline also covers the 850-high body, from 1480 to 2330.
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .height = (dep_HH + 10) * 17
        End With

        '問題点や解決すべき課題等
        tStr = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)
        ' Guarantees indices up to 16, so the 16 lines read below always exist; pieces beyond
        ' index 16 are dropped.
        ReDim Preserve tStr(16)

        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.上, 1)
        With pcell
            .Text1 = tStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Fontsize = 10
            .height = 35
            .top = top3 + 80 + dep_HH * dep_HH_Renraku + 90
            .left = left + 54 * 10 + 1 * 80 + 120 + 10
            .NoFrame = True
        End With

        For i = 2 To 16
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            pcell.Text1 = tStr(i)
        Next

        '①本人の訴えや希望
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = left
            ' Problem labels start at 1480 with 50-high rows, so the 17th ends at 1480 + 850 =
            ' 2330, matching the outline body.
            .top = top3 + 80 + dep_HH * dep_HH_Renraku + 80
            .height = dep_HH + 10
            .width = 54 * 10
        End With

        '②家族の訴えや希望
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "②家族の訴えや希望"
        End With

        '③医療面での指示・管理等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "③医療面での指示・管理等"
        End With

        '④代替ケアの可能性
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "④代替ケアの可能性"
        End With

        '⑤移乗・移動面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑤移乗・移動面での問題等"
        End With

        '⑥視力・聴力面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑥視力・聴力面での問題等"
        End With

        '⑦会話能力面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑦会話能力面での問題等"
        End With

        '⑧記憶・認知・理解力面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑧記憶・認知・理解力面での問題等"
        End With

        '⑨性格・生活習慣面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑨性格・生活習慣面での問題等"
        End With

        '⑩精神症状・問題行動面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑩精神症状・問題行動面での問題等"
        End With

        '⑪生活（住）環境面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑪生活（住）環境面での問題等"
        End With

        '⑫介護者・家族面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑫介護者・家族面での問題等"
        End With

        '⑬掃除・洗濯面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑬掃除・洗濯面での問題等"
        End With

        '⑭買物面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑭買物面での問題等"
        End With

        '⑮金銭管理面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑮金銭管理面での問題等"
        End With

        '⑯移送サービス面での問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑯移送サービス面での問題等"
        End With

        '⑰その他の問題等
        pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
        With pcell
            .Text1 = "⑰その他の問題等"
        End With

        '対象項目（印刷パラメータの数字をカウントしながら繰り返して印刷）
        '有
        Dim 有() As Boolean = {問題課題_有_1,
            問題課題_有_2,
            問題課題_有_3,
            問題課題_有_4,
            問題課題_有_5,
            問題課題_有_6,
            問題課題_有_7,
            問題課題_有_8,
            問題課題_有_9,
            問題課題_有_10,
            問題課題_有_11,
            問題課題_有_12,
            問題課題_有_13,
            問題課題_有_14,
            問題課題_有_15,
            問題課題_有_16,
            問題課題_有_17}

        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 有(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            ' The 有 column sits at left 540 with width 80, starting at the first problem row,
            ' 1480.
            .left = left + 54 * 10
            .top = top3 + 80 + dep_HH * dep_HH_Renraku + 80
            .height = dep_HH + 10
            .width = 80
        End With
        ' Copies down 16 times, marking ○ only where the flag is True.
        For i = 1 To 有.Length - 1
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            If 有(i) Then
                pcell.Text1 = "○"
            End If
        Next

        '立案
        Dim 立案() As Boolean = {問題課題_立案_1,
            問題課題_立案_2,
            問題課題_立案_3,
            問題課題_立案_4,
            問題課題_立案_5,
            問題課題_立案_6,
            問題課題_立案_7,
            問題課題_立案_8,
            問題課題_立案_9,
            問題課題_立案_10,
            問題課題_立案_11,
            問題課題_立案_12,
            問題課題_立案_13,
            問題課題_立案_14,
            問題課題_立案_15,
            問題課題_立案_16,
            問題課題_立案_17}

        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 立案(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.乙_中央
            ' 540 + 80 = 620, directly right of the 有 column; the 120 width ends at 740, where the
            ' detail column begins.
            .left = left + 54 * 10 + 80
            .top = top3 + 80 + dep_HH * dep_HH_Renraku + 80
            .height = dep_HH + 10
            .width = 120
        End With
        For i = 1 To 立案.Length - 1
            pcell = pcell.CellCopy(pcell, pcellList, en.印刷セル_コピー方向.下, 1)
            If 立案(i) Then
                pcell.Text1 = "○"
            End If
        Next

        '※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。
        pcell = New c印刷_Cell
        pcellList.Add(pcell)
        With pcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = left
            ' 1400 + 80 + 850 + 10 = 2340, which places the footnote 10 below the bottom of the
            ' problem table.
            .top = top3 + 80 + dep_HH * dep_HH_Renraku + 80 + (dep_HH + 10) * 17 + 10
            .height = 40
            .width = 1710
        End With

        ' Nothing is drawn here. The finished list is appended to m印刷処理.PrintDataListOfList, so
        ' calling the method again appends another list instead of replacing this one.
        m印刷処理.PrintDataListOfList.Add(pcellList)

    End Sub

End Class
