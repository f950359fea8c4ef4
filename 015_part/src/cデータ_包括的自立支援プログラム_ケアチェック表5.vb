' Holds one record of the section-5 care check sheet, which covers basic movement assistance and
' rehabilitation, and lays that record out for printing. The public fields are the record's
' values. Each care row has three Boolean columns (提供, 家族, 予定). There are free-text labels for
' nine spare rehabilitation rows, location and equipment flags with their "other" texts, and
' eleven problem rows with 有/立案 flags plus one long text. When a record is created under a parent,
' SetParamaterTo関連データAt新規作成時 copies the identifying values from that parent. PrintKeikakusyo reads
' the fields and the name in KihonData, builds positioned c印刷_Cell objects into a single list, and
' appends that list to m印刷処理.PrintDataListOfList.
Option Strict On
Public Class cデータ_包括的自立支援プログラム_ケアチェック表5
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Each care row has three flags: 提供, 家族 and 予定. PrintKeikakusyo reads them in this order into
    ''' three 33-element arrays: 体位変換 1–3, 起居 1–4, 移乗 1–5, 移動 1–6, リハビリ 1–6, then spare 1–9. A row
    ''' added here must also be added at the same position in each array and among the printed
    ''' labels, because flags and labels are paired only by position.
    ''' </summary>
    Public 体位変換1_提供, 体位変換1_家族, 体位変換1_予定, 体位変換2_提供, 体位変換2_家族, 体位変換2_予定, 体位変換3_提供, 体位変換3_家族, 体位変換3_予定 As Boolean
    Public 起居1_提供, 起居1_家族, 起居1_予定, 起居2_提供, 起居2_家族, 起居2_予定, 起居3_提供, 起居3_家族, 起居3_予定, 起居4_提供, 起居4_家族, 起居4_予定 As Boolean
    Public 移乗1_提供, 移乗1_家族, 移乗1_予定, 移乗2_提供, 移乗2_家族, 移乗2_予定, 移乗3_提供, 移乗3_家族, 移乗3_予定, 移乗4_提供, 移乗4_家族, 移乗4_予定, 移乗5_提供, 移乗5_家族, 移乗5_予定 As Boolean
    Public 移動1_提供, 移動1_家族, 移動1_予定, 移動2_提供, 移動2_家族, 移動2_予定, 移動3_提供, 移動3_家族, 移動3_予定, 移動4_提供, 移動4_家族, 移動4_予定, 移動5_提供, 移動5_家族, 移動5_予定, 移動6_提供, 移動6_家族, 移動6_予定 As Boolean
    Public リハビリ1_提供, リハビリ1_家族, リハビリ1_予定, リハビリ2_提供, リハビリ2_家族, リハビリ2_予定, リハビリ3_提供, リハビリ3_家族, リハビリ3_予定, リハビリ4_提供, リハビリ4_家族, リハビリ4_予定, リハビリ5_提供, リハビリ5_家族, リハビリ5_予定, リハビリ6_提供, リハビリ6_家族, リハビリ6_予定 As Boolean
    ''' <summary>
    ''' For the spare rehabilitation rows, the 内容 text is printed as the row label itself instead of
    ''' a fixed caption. Their three flags are the last nine entries of each check array.
    ''' </summary>
    Public リハビリ_予備_1_内容 As String
    Public リハビリ_予備_1_提供, リハビリ_予備_1_家族, リハビリ_予備_1_予定 As Boolean
    Public リハビリ_予備_2_内容 As String
    Public リハビリ_予備_2_提供, リハビリ_予備_2_家族, リハビリ_予備_2_予定 As Boolean
    Public リハビリ_予備_3_内容 As String
    Public リハビリ_予備_3_提供, リハビリ_予備_3_家族, リハビリ_予備_3_予定 As Boolean
    Public リハビリ_予備_4_内容 As String
    Public リハビリ_予備_4_提供, リハビリ_予備_4_家族, リハビリ_予備_4_予定 As Boolean
    Public リハビリ_予備_5_内容 As String
    Public リハビリ_予備_5_提供, リハビリ_予備_5_家族, リハビリ_予備_5_予定 As Boolean
    Public リハビリ_予備_6_内容 As String
    Public リハビリ_予備_6_提供, リハビリ_予備_6_家族, リハビリ_予備_6_予定 As Boolean
    Public リハビリ_予備_7_内容 As String
    Public リハビリ_予備_7_提供, リハビリ_予備_7_家族, リハビリ_予備_7_予定 As Boolean
    Public リハビリ_予備_8_内容 As String
    Public リハビリ_予備_8_提供, リハビリ_予備_8_家族, リハビリ_予備_8_予定 As Boolean
    Public リハビリ_予備_9_内容 As String
    Public リハビリ_予備_9_提供, リハビリ_予備_9_家族, リハビリ_予備_9_予定 As Boolean

    ''' <summary>
    ''' These flags fill the right-hand equipment half of the grid. Each flag that has a matching
    ''' _内容 string prints that string after a colon in its label, whether or not the flag is set.
    ''' </summary>
    Public リハビリ場所1, リハビリ場所2, リハビリ場所3, リハビリ場所4, リハビリ場所5, リハビリ場所6 As Boolean
    Public リハビリ場所7_その他 As Boolean
    Public リハビリ場所7_その他_内容 As String
    Public 寝具種類1, 寝具種類2, 寝具種類3, 寝具種類4 As Boolean
    Public 寝具種類5_その他 As Boolean
    Public 寝具種類5_その他_内容 As String
    Public 除圧体位変換用具1, 除圧体位変換用具2, 除圧体位変換用具3, 除圧体位変換用具4, 除圧体位変換用具5, 除圧体位変換用具6 As Boolean
    Public 除圧体位変換用具7_その他 As Boolean
    Public 除圧体位変換用具7_その他_内容 As String
    Public 移乗移動用具1, 移乗移動用具2 As Boolean
    Public 移乗移動用具3_杖 As Boolean
    Public 移乗移動用具3_杖_内容 As String
    Public 移乗移動用具4_補装具 As Boolean
    Public 移乗移動用具4_補装具_内容 As String
    Public 移乗移動用具5_歩行器 As Boolean
    Public 移乗移動用具5_歩行器_内容 As String
    Public 移乗移動用具6 As Boolean
    Public 移乗移動用具7_リフター As Boolean
    Public 移乗移動用具7_リフター_内容 As String
    Public 移乗移動用具8, 移乗移動用具9, 移乗移動用具10, 移乗移動用具11, 移乗移動用具12, 移乗移動用具13 As Boolean
    Public 移乗移動用具14_その他 As Boolean
    Public 移乗移動用具14_その他_内容 As String

    ''' <summary>
    ''' Eleven problem rows, each with an 有 flag and a 立案 flag. Suffix n pairs with the printed
    ''' label numbered n (① to ⑪).
    ''' </summary>
    Public 問題課題_有_1, 問題課題_立案_1 As Boolean
    Public 問題課題_有_2, 問題課題_立案_2 As Boolean
    Public 問題課題_有_3, 問題課題_立案_3 As Boolean
    Public 問題課題_有_4, 問題課題_立案_4 As Boolean
    Public 問題課題_有_5, 問題課題_立案_5 As Boolean
    Public 問題課題_有_6, 問題課題_立案_6 As Boolean
    Public 問題課題_有_7, 問題課題_立案_7 As Boolean
    Public 問題課題_有_8, 問題課題_立案_8 As Boolean
    Public 問題課題_有_9, 問題課題_立案_9 As Boolean
    Public 問題課題_有_10, 問題課題_立案_10 As Boolean
    Public 問題課題_有_11, 問題課題_立案_11 As Boolean
    ''' <summary>
    ''' Free text for the 具体的内容 column. When printed, it is split by m印刷処理.MakeSentence with 25 as
    ''' the second argument, and only the pieces at indices 1 to 16 are printed.
    ''' </summary>
    Public 具体的内容 As String
    ''' <summary>
    ''' Copies only the three identifying values from the parent; these are the same three names the
    ''' constructor passes to ModifyList. CType throws InvalidCastException when ParentData is not
    ''' an Abstractデータ_アセスメント_包括的自立支援プログラム. A Nothing argument makes the member access in the With
    ''' block throw NullReferenceException.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim ParentKihon As Abstractデータ_アセスメント_包括的自立支援プログラム = CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
        With ParentKihon
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub
    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived class reports its own type rather
    ''' than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' The parameterless form passes Nothing as the item list and fixes the table name. How a
    ''' Nothing list is handled is up to MyBase.New.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_チェック5")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ' ModifyList runs only after the base constructor, for FK_利用者, 利用者氏名 and 登録seq番号. These
        ' are the three values SetParamaterTo関連データAt新規作成時 copies from a parent record.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")
    End Sub
#Region "印刷処理"
    ''' <summary>
    ''' Builds the whole page as absolutely positioned cells: title lines, a 33-row check grid in
    ''' two halves, an 11-row problem table and a footnote. The grid is 1710 wide, with 990 for care
    ''' rows and 720 for equipment. Every vertical position below the title derives from
    ''' ItemTitleTop. Only KihonData.利用者氏名 is read from the argument; every other text comes from
    ''' this record or is fixed.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim lblString1, lblString2, lblString3, lblString4 As String
#Region "宣言部分"
        Dim lblListStart As Integer
        Dim RowHeight As Integer
        Dim 左位置 As Integer
        Dim Cellwidth As Integer
        Dim StartRowPosition As Integer
        Dim ItemTitleTop As Integer
        Dim TitleCell As c印刷_Cell
        Dim CellList As List(Of c印刷_Cell)
        Dim TitleCaptions(0) As String
        左位置 = 0
        ' Top of the title row. It is raised by 100 before the grid header is placed.
        StartRowPosition = 100
        CellList = New List(Of c印刷_Cell)
        ' Every grid row is 40 high, and every group outline below is a multiple of it.
        RowHeight = 40
        '小さいセル
        Dim SmallRowHeight, SmallRow_1 As Integer
        ' SmallRow_1 (720, assigned with the header cell) plus SmallRow_2 (270) gives 990, the
        ' width of the care-item half. The equipment half takes the remaining 1710 − 990 = 720.
        Const SmallRow_2 As Integer = 270
        ' Despite its name, SmallRowHeight is used as a row count. It is 33, the total of the left
        ' groups (3+4+5+6+15) and of the right groups (7+5+7+14). RowHeight * SmallRowHeight = 40
        ' × 33 = 1320 is the grid body height, used to place the problem table.
        SmallRowHeight = 33
#End Region
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            .left = 左位置
            .top = StartRowPosition
            .height = 60
            .width = 1580
        End With

        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .left = 左位置 + 1300
            .top = StartRowPosition
            .height = 60
            .width = 300
        End With
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "５．基本動作介助、リハビリテーション等に関するケア"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .left = 左位置
            .top = StartRowPosition + 100
            .height = 60
            .width = 900
        End With
        ' The name cell is copied to the right of the section heading and then shifted 20 further
        ' right. Its text uses KihonData.利用者氏名, so the passed-in data's name is printed, not this
        ' record's own 利用者氏名.
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_右側, 1)
        With TitleCell
            .left = .left + 20
            .Text1 = "要介護者等の氏名：" & KihonData.利用者氏名

        End With
        ' From here StartRowPosition is 200, so the grid header sits at 200 + 80 = 280.
        StartRowPosition = StartRowPosition + 100
#Region "大きいセル(１行目)"
        ' 見出し部分
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            .left = 左位置
            .top = StartRowPosition + 80
            ' ItemTitleTop = 280 anchors every later vertical position. The first item row is at
            ' ItemTitleTop + 80 = 360.
            ItemTitleTop = StartRowPosition + 80
            .height = 80
            ' SmallRow_1 is assigned here, inside the header block, and every later width and left
            ' computation uses it. This assignment must stay ahead of them.
            SmallRow_1 = 720
            .width = SmallRow_1
        End With
        ' Receives the header cell, the row metrics and CellList. Any cells it adds to CellList
        ' are handed on with this page's cells at the end.
        mBrivariaModule.Print包括的自立支援Header(ItemTitleTop, RowHeight, SmallRowHeight, TitleCell, CellList)
        ' These are text-less bold outlines (FrameBold = 10) for the care half, 990 wide. The
        ' first covers the 80-high header. The copies below are resized to 3, 4, 5, 6 and 15 rows,
        ' matching the 体位変換, 起居, 移乗, 移動 and リハビリ groups.
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .NoFrame = False
            .FrameBold = 10
            .left = 左位置
            .top = ItemTitleTop
            .height = 80
            .width = SmallRow_1 + SmallRow_2
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 3
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 4
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 5
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 6
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 15
        ' The same bold outlines for the equipment half, starting at left 990 with width 1710 −
        ' 990 = 720. Heights of 7, 5, 7 and 14 rows match the location, bedding, pressure-relief
        ' and transfer-tool groups.
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .NoFrame = False
            .FrameBold = 10
            .left = 左位置 + SmallRow_1 + SmallRow_2
            .top = ItemTitleTop
            .height = 80
            .width = 1710 - (SmallRow_1 + SmallRow_2)
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 7
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 5
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 7
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        TitleCell.height = RowHeight * 14
        ' Group title column, 200 wide (Cellwidth). Each copy takes its group's height so that one
        ' cell spans all of that group's item rows. The rehabilitation title is spread over Text1
        ' to Text3 to fill its 600-high cell.
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "体位変換"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            .left = 左位置
            .top = ItemTitleTop + 80
            .height = RowHeight * 3
            Cellwidth = 200
            .width = Cellwidth
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "起　　　居"
            .height = RowHeight * 4
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "移　　　乗"
            .height = RowHeight * 5
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "移　　　動"
            .height = RowHeight * 6
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "リ　ハ　ビ"
            .Text2 = "リ　テ　ー"
            .Text3 = "シ　ョ　ン"
            .height = RowHeight * 15
        End With
        ' Item labels, one per 40-high row, at left 200 and width 720 − 200 = 520. Their order
        ' must match the order of the check arrays built below.
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "体位変換一部介助"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .left = 左位置 + Cellwidth
            .top = ItemTitleTop + 80
            .height = RowHeight
            .width = SmallRow_1 - Cellwidth
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "体位変換全介助"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ビーズパッド・円座・足底板等の使用"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "身体を起こす、支える"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "端座位から臥床させる、寝かせる"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ギャッチベッドの操作"
        End With

        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ベッドからの昇降介助"
        End With

        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "車椅子の準備・後始末"
        End With

        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ベッド、車椅子間の移乗"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ベッド、ストレッチャー間の移乗"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "車椅子、床・マット間の移乗"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "車椅子、椅子間等の移乗"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "歩行の見守り"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "歩行の介助"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "車椅子での移動の見守り"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "車椅子での移動の介助"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ストレッチャーによる移動"
        End With
        ' The longest label gets font size 7; the next label sets the size back to 8.
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "抱える、抱き上げる、背負っての移動介助"
            .Fontsize = 7
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "身体機能の訓練(関節可動域訓練等)"
            .Fontsize = 8
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "基本動作訓練(座位、立位、歩行等)"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "日常生活動作訓練(食事・排泄動作等)"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "物理療法(温熱療法、電気療法等)"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "作業療法"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "言語療法"
        End With
        ' The last nine rehabilitation rows take their labels from the record's spare texts
        ' instead of fixed captions.
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_1_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_2_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_3_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_4_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_5_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_6_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_7_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_8_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = Me.リハビリ_予備_9_内容
        End With
        ' 33 flags in the same order as the 33 labels above: 3 + 4 + 5 + 6 + 6 fixed rows plus 9
        ' spare rows.
        Dim ChkList_提供() As Boolean = {
    Me.体位変換1_提供, Me.体位変換2_提供, Me.体位変換3_提供,
    Me.起居1_提供, Me.起居2_提供, Me.起居3_提供, Me.起居4_提供,
    Me.移乗1_提供, Me.移乗2_提供, Me.移乗3_提供, Me.移乗4_提供, Me.移乗5_提供,
    Me.移動1_提供, Me.移動2_提供, Me.移動3_提供, Me.移動4_提供, Me.移動5_提供, Me.移動6_提供,
    Me.リハビリ1_提供, Me.リハビリ2_提供, Me.リハビリ3_提供, Me.リハビリ4_提供, Me.リハビリ5_提供, Me.リハビリ6_提供,
    Me.リハビリ_予備_1_提供, Me.リハビリ_予備_2_提供, Me.リハビリ_予備_3_提供, Me.リハビリ_予備_4_提供, Me.リハビリ_予備_5_提供, Me.リハビリ_予備_6_提供, Me.リハビリ_予備_7_提供, Me.リハビリ_予備_8_提供, Me.リハビリ_予備_9_提供
}
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkList_提供(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            ' 提供 column at left 0 + 200 + 520 = 720, width 90, directly right of the labels.
            .left = 左位置 + Cellwidth + (SmallRow_1 - Cellwidth)
            .top = ItemTitleTop + 80
            .height = RowHeight
            .width = 90
        End With
        ' Index 0 was handled when the first cell was created. Each later index gets one downward
        ' copy, so the column has exactly as many cells as the array. A "○" is written only where
        ' the flag is True.
        For i As Integer = 1 To ChkList_提供.Length - 1
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            If ChkList_提供(i) Then
                TitleCell.Text1 = "○"
            End If
        Next


        Dim ChkList_家族() As Boolean = {
    Me.体位変換1_家族, Me.体位変換2_家族, Me.体位変換3_家族,
    Me.起居1_家族, Me.起居2_家族, Me.起居3_家族, Me.起居4_家族,
    Me.移乗1_家族, Me.移乗2_家族, Me.移乗3_家族, Me.移乗4_家族, Me.移乗5_家族,
    Me.移動1_家族, Me.移動2_家族, Me.移動3_家族, Me.移動4_家族, Me.移動5_家族, Me.移動6_家族,
    Me.リハビリ1_家族, Me.リハビリ2_家族, Me.リハビリ3_家族, Me.リハビリ4_家族, Me.リハビリ5_家族, Me.リハビリ6_家族,
    Me.リハビリ_予備_1_家族, Me.リハビリ_予備_2_家族, Me.リハビリ_予備_3_家族, Me.リハビリ_予備_4_家族, Me.リハビリ_予備_5_家族, Me.リハビリ_予備_6_家族, Me.リハビリ_予備_7_家族, Me.リハビリ_予備_8_家族, Me.リハビリ_予備_9_家族
}
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkList_家族(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            ' 家族 column at 720 + 90 = 810, width 90.
            .left = 左位置 + Cellwidth + (SmallRow_1 - Cellwidth) + 90
            .top = ItemTitleTop + 80
            .height = RowHeight
            .width = 90
        End With
        For i As Integer = 1 To ChkList_家族.Length - 1
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            If ChkList_家族(i) Then
                TitleCell.Text1 = "○"
            End If
        Next
        Dim ChkList_予定() As Boolean = {
    Me.体位変換1_予定, Me.体位変換2_予定, Me.体位変換3_予定,
    Me.起居1_予定, Me.起居2_予定, Me.起居3_予定, Me.起居4_予定,
    Me.移乗1_予定, Me.移乗2_予定, Me.移乗3_予定, Me.移乗4_予定, Me.移乗5_予定,
    Me.移動1_予定, Me.移動2_予定, Me.移動3_予定, Me.移動4_予定, Me.移動5_予定, Me.移動6_予定,
    Me.リハビリ1_予定, Me.リハビリ2_予定, Me.リハビリ3_予定, Me.リハビリ4_予定, Me.リハビリ5_予定, Me.リハビリ6_予定,
    Me.リハビリ_予備_1_予定, Me.リハビリ_予備_2_予定, Me.リハビリ_予備_3_予定, Me.リハビリ_予備_4_予定, Me.リハビリ_予備_5_予定, Me.リハビリ_予備_6_予定, Me.リハビリ_予備_7_予定, Me.リハビリ_予備_8_予定, Me.リハビリ_予備_9_予定
}
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkList_予定(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            ' The 予定 column starts at 720 + 180 + 10 = 910, which is 10 right of the 家族 column's
            ' end at 900. It is 80 wide, so it ends at 990.
            .left = 左位置 + Cellwidth + (SmallRow_1 - Cellwidth) + 180 + 10
            ' lblListStart = 990, the left edge of the equipment half. It is assigned only here,
            ' so the caption, label and equipment-flag code below must run after this block.
            lblListStart = 左位置 + Cellwidth + (SmallRow_1 - Cellwidth) + 180 + 10 + 80
            .top = ItemTitleTop + 80
            .height = RowHeight
            .width = 80
        End With
        For i As Integer = 1 To ChkList_予定.Length - 1
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            If ChkList_予定(i) Then
                TitleCell.Text1 = "○"
            End If
        Next
        lblString1 = "リハビリの場所"
        lblString2 = "寝具の種類"
        lblString3 = "除圧・体位変換用具"
        lblString4 = "移乗・移動用具"

        ' The caption's pieces are read from index 1 upward and printed one per stacked 35-high
        ' cell. This forms a vertical caption in the strip that starts at lblListStart + 10.
        TitleCaptions = m印刷処理.MakeSentence(lblString1, 1, vbCrLf, False)
        ' The bound 7 equals the number of characters in "リハビリの場所". ReDim Preserve makes indices 1
        ' to 7 exist for the loop and drops any entries beyond 7.
        ReDim Preserve TitleCaptions(7)
        ' top and left are set explicitly after this copy, so the caption's position comes from
        ' these lines, not from the upward copy direction.
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_上側, 1)
        With TitleCell
            .Text1 = TitleCaptions(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .Fontsize = 10
            .height = 35
            .top = ItemTitleTop + 80 + 10
            .left = lblListStart + 10
            .NoFrame = True
        End With

        For i As Integer = 2 To 7
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            TitleCell.Text1 = TitleCaptions(i)
        Next
        TitleCaptions = m印刷処理.MakeSentence(lblString2, 1, vbCrLf, False)
        ' The bound 5 equals the number of characters in "寝具の種類".
        ReDim Preserve TitleCaptions(5)
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_上側, 1)
        With TitleCell
            .Text1 = TitleCaptions(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .Fontsize = 10
            .height = 35
            ' The bedding caption starts 7 rows down (7 × 40 = 280), where the bedding group
            ' begins.
            .top = ItemTitleTop + 80 + 10 + RowHeight * 7
            .left = lblListStart + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 5
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            TitleCell.Text1 = TitleCaptions(i)
        Next
        TitleCaptions = m印刷処理.MakeSentence(lblString3, 1, vbCrLf, False)
        ' The bound 9 equals the number of characters in "除圧・体位変換用具".
        ReDim Preserve TitleCaptions(9)
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_上側, 1)
        With TitleCell
            .Text1 = TitleCaptions(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .Fontsize = 9
            .height = 30
            ' This caption starts at row 12 (7 + 5). With nine pieces it uses 30-high cells and
            ' font size 9, totalling 9 × 30 = 270, which fits inside the 280-high seven-row group.
            .top = ItemTitleTop + 80 + 10 + RowHeight * 12
            .left = lblListStart + 10 + 5
            .NoFrame = True
        End With
        For i As Integer = 2 To 9
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            TitleCell.Text1 = TitleCaptions(i)
        Next
        TitleCaptions = m印刷処理.MakeSentence(lblString4, 1, vbCrLf, False)
        ' The bound 7 equals the number of characters in "移乗・移動用具".
        ReDim Preserve TitleCaptions(7)
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_上側, 1)
        With TitleCell
            .Text1 = TitleCaptions(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .Fontsize = 10
            .height = 35
            ' The transfer-tool group begins at row 19 (7 + 5 + 7) and is 14 rows high. Its
            ' caption starts at row 21, inside that group.
            .top = ItemTitleTop + 80 + 10 + RowHeight * 21
            .left = lblListStart + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 7
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            TitleCell.Text1 = TitleCaptions(i)
        Next

        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "リハビリ室"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            ' Equipment labels start 80 right of lblListStart, at 1070, leaving room for the
            ' caption strip. They reuse the 520 label width.
            .left = lblListStart + 80
            .top = ItemTitleTop + 80
            .height = RowHeight
            .width = SmallRow_1 - Cellwidth
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "作業室・活動室"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ホール"
        End With

        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "居室（ベッド以外）"
        End With

        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ベッド"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "布団"
        End With

        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            ' The location group ends with this seventh row. The other text is appended whether or
            ' not the matching flag is set.
            .Text1 = "その他:" & Me.リハビリ場所7_その他_内容
        End With
        ' The bedding group starts here. Rows per group (7, 5, 7, 14) must stay equal to the bold
        ' outline heights and to the segments of ChkList_用具.
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "布団"
        End With

        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "固定式ベッド"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "手動式ベッド"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ギャッチベッド"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "その他のベッド:" & Me.寝具種類5_その他_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "エアーマット"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "無圧式ウレタンマット"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ビーズマット"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "円座"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "ムートン"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "体位変換器"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "その他:" & Me.除圧体位変換用具7_その他_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "移乗板"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "移動バー"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "杖:" & Me.移乗移動用具3_杖_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "補装具:" & Me.移乗移動用具4_補装具_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "歩行器：" & Me.移乗移動用具5_歩行器_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "シルバーカー"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "リフター:" & Me.移乗移動用具7_リフター_内容
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "普通型車椅子"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "介助型車椅子"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "片麻痺用車椅子"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "リクライニング型車椅子"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "電動車椅子"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "電動三輪車"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "その他:" & Me.移乗移動用具14_その他_内容
        End With
        ' 33 equipment flags in label order: 7 locations, 5 bedding, 7 pressure-relief and 14
        ' transfer tools.
        Dim ChkList_用具() As Boolean = {
    Me.リハビリ場所1, Me.リハビリ場所2, Me.リハビリ場所3, Me.リハビリ場所4, Me.リハビリ場所5, Me.リハビリ場所6, Me.リハビリ場所7_その他,
    Me.寝具種類1, Me.寝具種類2, Me.寝具種類3, Me.寝具種類4, Me.寝具種類5_その他,
    Me.除圧体位変換用具1, Me.除圧体位変換用具2, Me.除圧体位変換用具3, Me.除圧体位変換用具4, Me.除圧体位変換用具5, Me.除圧体位変換用具6, Me.除圧体位変換用具7_その他,
    Me.移乗移動用具1, Me.移乗移動用具2, Me.移乗移動用具3_杖, Me.移乗移動用具4_補装具, Me.移乗移動用具5_歩行器, Me.移乗移動用具6, Me.移乗移動用具7_リフター, Me.移乗移動用具8, Me.移乗移動用具9, Me.移乗移動用具10, Me.移乗移動用具11, Me.移乗移動用具12, Me.移乗移動用具13, Me.移乗移動用具14_その他
}
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkList_用具(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            ' Left 1070 + 520 = 1590, width 120, so the column ends at 1710, the full grid width.
            .left = lblListStart + 80 + (SmallRow_1 - Cellwidth)
            .top = ItemTitleTop + 80
            .height = RowHeight
            .width = 120
        End With
        For i As Integer = 1 To ChkList_用具.Length - 1
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            If ChkList_用具(i) Then
                TitleCell.Text1 = "○"
            End If
        Next
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            .left = 左位置
            ' The problem table starts at 280 + 80 + 1320 = 1680, right below the 33-row grid.
            .top = ItemTitleTop + 80 + RowHeight * SmallRowHeight
            .height = 40
            .width = 1710
        End With

        ' The header row is split into columns whose widths sum to the full width: 540 + 80 + 120
        ' + 970 = 1710.
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "問題点や解決すべき課題等"
            .width = 540
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_右側, 1)
        With TitleCell
            .Text1 = "有"
            .width = 80
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_右側, 1)
        With TitleCell
            .Text1 = "立案"
            .width = 120
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_右側, 1)
        With TitleCell
            .Text1 = "具体的内容／対応するケア項目"
            .width = 970
        End With
        ' A blank bordered body below the 具体的内容 header, (40 + 10) × 11 = 550 high: eleven 50-high
        ' rows, one per problem item.
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = ""
            .height = (RowHeight + 10) * 11
        End With
        ' Bold outline for the table: 80 for the title and header rows, then 550 for the body.
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .NoFrame = False
            .FrameBold = 10
            .left = 左位置
            .top = ItemTitleTop + 80 + RowHeight * SmallRowHeight
            .height = 80
            .width = 1710
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .height = (RowHeight + 10) * 11
        End With
        ' ReDim Preserve to 16 keeps at most pieces 1 to 16 of the split text. It also pads
        ' shorter results, so the loop below never indexes past the end.
        TitleCaptions = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)
        ReDim Preserve TitleCaptions(16)
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_上側, 1)
        With TitleCell
            .Text1 = TitleCaptions(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .Fontsize = 10
            .height = 35
            .top = ItemTitleTop + 80 + RowHeight * SmallRowHeight + 90
            ' Left 540 + 80 + 120 + 10 = 750, which is 10 inside the 具体的内容 column. Top 1680 + 90 =
            ' 1770, which is 10 below the body's top edge.
            .left = 左位置 + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For i As Integer = 2 To 16
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            TitleCell.Text1 = TitleCaptions(i)
        Next

        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .left = 左位置
            ' Row labels start at 1680 + 80 = 1760 and are 50 high, matching the eleven 50-high
            ' body rows.
            .top = ItemTitleTop + 80 + RowHeight * SmallRowHeight + 80
            .height = RowHeight + 10
            .width = 540
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "②家族の訴えや希望"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "③医療面での指示・管理等"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "④代替ケアの可能性"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "⑤体位変換動作面での問題等"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "⑥起居動作面での問題等"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "⑦移乗・移動面での問題等"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "⑧手指・上肢動作面での問題等"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "⑨生活(住)環境面での問題等"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "⑩在宅生活継続・復帰面での問題等"
        End With
        TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
        With TitleCell
            .Text1 = "⑪その他の問題等"
        End With
        ' Eleven flags in row order ① to ⑪, printed in the 有 column at left 540, width 80.
        Dim ChkList_有() As Boolean = {
    Me.問題課題_有_1, Me.問題課題_有_2, Me.問題課題_有_3, Me.問題課題_有_4, Me.問題課題_有_5, Me.問題課題_有_6, Me.問題課題_有_7, Me.問題課題_有_8, Me.問題課題_有_9, Me.問題課題_有_10, Me.問題課題_有_11
}
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkList_有(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            .left = 左位置 + 540
            .top = ItemTitleTop + 80 + RowHeight * SmallRowHeight + 80
            .height = RowHeight + 10
            .width = 80
        End With
        For i As Integer = 1 To ChkList_有.Length - 1
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            If ChkList_有(i) Then
                TitleCell.Text1 = "○"
            End If
        Next

        ' 立案 flags go in the column at 540 + 80 = 620, width 120, directly right of 有.
        Dim ChkList_立案() As Boolean = {
    Me.問題課題_立案_1, Me.問題課題_立案_2, Me.問題課題_立案_3, Me.問題課題_立案_4, Me.問題課題_立案_5, Me.問題課題_立案_6, Me.問題課題_立案_7, Me.問題課題_立案_8, Me.問題課題_立案_9, Me.問題課題_立案_10, Me.問題課題_立案_11
}
        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkList_立案(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_センタリング
            .left = 左位置 + 540 + 80
            .top = ItemTitleTop + 80 + RowHeight * SmallRowHeight + 80
            .height = RowHeight + 10
            .width = 120
        End With
        For i As Integer = 1 To ChkList_立案.Length - 1
            TitleCell = TitleCell.CellCopy(TitleCell, CellList, FCLib.en.印刷セル_コピー方向.印刷セル_下側, 1)
            If ChkList_立案(i) Then
                TitleCell.Text1 = "○"
            End If
        Next

        TitleCell = New c印刷_Cell
        CellList.Add(TitleCell)
        With TitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.印刷セル_左詰め
            .left = 左位置
            ' The footnote sits 10 below the table body: 1760 + 550 + 10 = 2320.
            .top = ItemTitleTop + 80 + RowHeight * SmallRowHeight + 80 + (RowHeight + 10) * 11 + 10
            .height = 40
            .width = 1710
        End With
        ' Hands the page's cells over as one list entry. Every cell for this page must be added to
        ' CellList before this line.
        m印刷処理.PrintDataListOfList.Add(CellList)
#End Region

    End Sub
#End Region

End Class
