' Holds the answers for section 6 of the care check sheet, which covers medical and health care,
' and lays them out as printable cells. Each of the 27 care rows has three flags that print as ○
' in three columns. The visit places and prescribed drugs pair a flag with a text, and the 15
' problem rows each have a 有 flag and a 立案 flag, followed by two free-text fields. The
' constructors bind the object to its table and pass three user key fields to ModifyList; these
' are the same three fields that SetParamaterTo関連データAt新規作成時 copies from a parent record when a new
' sheet is made. PrintKeikakusyo builds the page as cells gathered in MemoList, each with absolute
' coordinates, and appends that list to m印刷処理.PrintDataListOfList for later printing.
Imports FCLib.en

Public Class cデータ_包括的自立支援プログラム_ケアチェック表6
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

#Region "property"


    ''' <summary>
    ''' The 27 care rows each have three flags, suffixed 提供, 家族 and 予定. PrintKeikakusyo gathers each
    ''' suffix into its own 27-entry array in this field order, so array index n prints on the n-th
    ''' care row. Adding or reordering a row means changing the fields, all three arrays and the
    ''' printed label list together.
    ''' </summary>
    Public 薬剤管理1_提供 As Boolean
    Public 薬剤管理1_家族 As Boolean
    Public 薬剤管理1_予定 As Boolean
    Public 薬剤管理2_提供 As Boolean
    Public 薬剤管理2_家族 As Boolean
    Public 薬剤管理2_予定 As Boolean
    Public 薬剤使用1_提供 As Boolean
    Public 薬剤使用1_家族 As Boolean
    Public 薬剤使用1_予定 As Boolean
    Public 薬剤使用2_提供 As Boolean
    Public 薬剤使用2_家族 As Boolean
    Public 薬剤使用2_予定 As Boolean
    Public 薬剤使用3_提供 As Boolean
    Public 薬剤使用3_家族 As Boolean
    Public 薬剤使用3_予定 As Boolean
    Public 薬剤使用4_提供 As Boolean
    Public 薬剤使用4_家族 As Boolean
    Public 薬剤使用4_予定 As Boolean
    Public 薬剤使用5_提供 As Boolean
    Public 薬剤使用5_家族 As Boolean
    Public 薬剤使用5_予定 As Boolean
    Public 薬剤使用6_提供 As Boolean
    Public 薬剤使用6_家族 As Boolean
    Public 薬剤使用6_予定 As Boolean
    Public 処置等1_提供 As Boolean
    Public 処置等1_家族 As Boolean
    Public 処置等1_予定 As Boolean
    Public 処置等2_提供 As Boolean
    Public 処置等2_家族 As Boolean
    Public 処置等2_予定 As Boolean
    Public 処置等3_提供 As Boolean
    Public 処置等3_家族 As Boolean
    Public 処置等3_予定 As Boolean
    Public 処置等4_提供 As Boolean
    Public 処置等4_家族 As Boolean
    Public 処置等4_予定 As Boolean
    Public 処置等5_提供 As Boolean
    Public 処置等5_家族 As Boolean
    Public 処置等5_予定 As Boolean
    Public 処置等6_提供 As Boolean
    Public 処置等6_家族 As Boolean
    Public 処置等6_予定 As Boolean
    Public 処置等7_提供 As Boolean
    Public 処置等7_家族 As Boolean
    Public 処置等7_予定 As Boolean
    Public 処置等8_提供 As Boolean
    Public 処置等8_家族 As Boolean
    Public 処置等8_予定 As Boolean
    Public 処置等9_提供 As Boolean
    Public 処置等9_家族 As Boolean
    Public 処置等9_予定 As Boolean
    Public 処置等10_提供 As Boolean
    Public 処置等10_家族 As Boolean
    Public 処置等10_予定 As Boolean
    Public 処置等11_提供 As Boolean
    Public 処置等11_家族 As Boolean
    Public 処置等11_予定 As Boolean
    Public 測定等1_提供 As Boolean
    Public 測定等1_家族 As Boolean
    Public 測定等1_予定 As Boolean
    Public 測定等2_提供 As Boolean
    Public 測定等2_家族 As Boolean
    Public 測定等2_予定 As Boolean
    Public 測定等3_提供 As Boolean
    Public 測定等3_家族 As Boolean
    Public 測定等3_予定 As Boolean
    Public 受診検査1_提供 As Boolean
    Public 受診検査1_家族 As Boolean
    Public 受診検査1_予定 As Boolean
    Public 受診検査2_提供 As Boolean
    Public 受診検査2_家族 As Boolean
    Public 受診検査2_予定 As Boolean
    Public 受診検査3_提供 As Boolean
    Public 受診検査3_家族 As Boolean
    Public 受診検査3_予定 As Boolean
    Public 受診検査4_提供 As Boolean
    Public 受診検査4_家族 As Boolean
    Public 受診検査4_予定 As Boolean
    Public 受診検査5_提供 As Boolean
    Public 受診検査5_家族 As Boolean
    Public 受診検査5_予定 As Boolean
    ''' <summary>
    ''' 受診場所1 to 6 and 処方中の薬剤1 to 21 are the 27 flags of the right-hand block. They print in that
    ''' order as one ○ column beside the matching text rows: 6 place rows, then 21 drug rows.
    ''' </summary>
    Public 受診場所1 As Boolean
    Public 受診場所2 As Boolean
    Public 受診場所3 As Boolean
    Public 受診場所4 As Boolean
    Public 受診場所5_その他 As Boolean
    ''' <summary>
    ''' Printed after the fixed prefix "その他:" on the fifth place row. The sixth row prints
    ''' 受診場所6_予備_内容 alone, with no prefix.
    ''' </summary>
    Public 受診場所5_その他_内容 As String
    Public 受診場所6_予備 As Boolean
    Public 受診場所6_予備_内容 As String
    ''' <summary>
    ''' Each drug flag pairs with the _内容 text after it, and both print on the same row of the
    ''' 21-row drug area.
    ''' </summary>
    Public 処方中の薬剤1 As Boolean
    Public 処方中の薬剤1_内容 As String
    Public 処方中の薬剤2 As Boolean
    Public 処方中の薬剤2_内容 As String
    Public 処方中の薬剤3 As Boolean
    Public 処方中の薬剤3_内容 As String
    Public 処方中の薬剤4 As Boolean
    Public 処方中の薬剤4_内容 As String
    Public 処方中の薬剤5 As Boolean
    Public 処方中の薬剤5_内容 As String
    Public 処方中の薬剤6 As Boolean
    Public 処方中の薬剤6_内容 As String
    Public 処方中の薬剤7 As Boolean
    Public 処方中の薬剤7_内容 As String
    Public 処方中の薬剤8 As Boolean
    Public 処方中の薬剤8_内容 As String
    Public 処方中の薬剤9 As Boolean
    Public 処方中の薬剤9_内容 As String
    Public 処方中の薬剤10 As Boolean
    Public 処方中の薬剤10_内容 As String
    Public 処方中の薬剤11 As Boolean
    Public 処方中の薬剤11_内容 As String
    Public 処方中の薬剤12 As Boolean
    Public 処方中の薬剤12_内容 As String
    Public 処方中の薬剤13 As Boolean
    Public 処方中の薬剤13_内容 As String
    Public 処方中の薬剤14 As Boolean
    Public 処方中の薬剤14_内容 As String
    Public 処方中の薬剤15 As Boolean
    Public 処方中の薬剤15_内容 As String
    Public 処方中の薬剤16 As Boolean
    Public 処方中の薬剤16_内容 As String
    Public 処方中の薬剤17 As Boolean
    Public 処方中の薬剤17_内容 As String
    Public 処方中の薬剤18 As Boolean
    Public 処方中の薬剤18_内容 As String
    Public 処方中の薬剤19 As Boolean
    Public 処方中の薬剤19_内容 As String
    Public 処方中の薬剤20 As Boolean
    Public 処方中の薬剤20_内容 As String
    Public 処方中の薬剤21 As Boolean
    Public 処方中の薬剤21_内容 As String
    ''' <summary>
    ''' Fifteen problem rows, each with a 有 flag and a 立案 flag. Index k (1 to 15) lines up with the
    ''' circled-number label k printed in the lower table.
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
    ''' <summary>
    ''' Wrapped text for the 970-wide free-text column of the problem table. Only slots 1 to 16 of
    ''' the wrapped result are printed, because the array is cut to an upper bound of 16.
    ''' </summary>
    Public 具体的内容 As String
    ''' <summary>
    ''' Wrapped text for the 医学的管理 box. Only slots 1 to 3 of the wrapped result are printed.
    ''' </summary>
    Public 医学的管理 As String
#End Region

    ''' <summary>
    ''' Copies the user key, the registration sequence number and the name from the parent record
    ''' when a new plan is made, so this sheet belongs to the same user and registration. ParentData
    ''' must be an Abstractデータ_アセスメント_包括的自立支援プログラム. Any other type makes DirectCast throw
    ''' InvalidCastException, and Nothing fails with NullReferenceException at the first member
    ''' read.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With DirectCast(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            FK_利用者 = .FK_利用者
            登録seq番号 = .登録seq番号
            利用者氏名 = .利用者氏名
        End With
    End Sub

    ''' <summary>
    ''' Returns the runtime type rather than a fixed one, so a derived class reports its own type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Creates an empty record bound to the section-6 check table, passing Nothing as the item
    ''' list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_チェック6")
    End Sub


    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' The three fields marked here are the same three that SetParamaterTo関連データAt新規作成時 fills
        ' from the parent record.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")

    End Sub

    ''' <summary>
    ''' Builds the section-6 page in this order: the title lines, a 27-row care table with three ○
    ''' columns, the visit-place and prescribed-drug block beside it, the 15-row problem table, the
    ''' 医学的管理 box and a footnote. Coordinates are absolute from left 0, and the full table width is
    ''' 1710. KihonData supplies only the user name. Nothing is printed here; the finished MemoList
    ''' is appended to m印刷処理.PrintDataListOfList at the end.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim printcell As c印刷_Cell
        Dim cellWork() As String
        ReDim cellWork(0)
        Dim leftvalue As Integer = 0
        Dim WidthValue As Integer
        Dim TopValue As Integer = 100
        Dim i As Integer
        Dim j As Integer
        Dim MemoList As New List(Of c印刷_Cell)
        ' CellHeight is the height of one care-table row. ThreeRowHeight is used as a row count,
        ' so CellHeight * ThreeRowHeight = 40 * 27 = 1080 is the height of the 27 care rows, and
        ' that value places everything below them.
        Dim CellHeight As Integer = 40
        Dim ThreeRowHeight As Integer = 27
        Dim NextTop As Integer
        Dim widthtitle1 As Integer
        Dim widthtitle3 As Integer
        ' The page title is centred across width 1580 at top 100. The program name prints in the
        ' same row at left 1300, inside the title's span.
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .left = leftvalue
            .top = TopValue
            .height = 60
            .width = 1580
        End With
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .left = leftvalue + 1300
            .top = TopValue
            .height = 60
            .width = 300
        End With
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        ' The section heading sits at top 200. The copy placed to its right carries the user's
        ' name from KihonData.
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "６．医療、健康に関するケア"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .left = leftvalue
            .top = TopValue + 100
            .height = 60
            .width = 900
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.right, 1)
        printcell.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名
        ' TopValue moves to 200, so the table header row starts at 280.
        TopValue += 100
        '表の最上部のタイトル部
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .left = leftvalue
            .top = TopValue + 80
            ' NextTop records the header top (280 at this point) and is handed to
            ' Print包括的自立支援Header. Every later cell is placed relative to NextTop.
            NextTop = TopValue + 80
            .height = 80
            WidthValue = 720
            .width = WidthValue
        End With
        Print包括的自立支援Header(NextTop, CellHeight, ThreeRowHeight, printcell, MemoList)
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        ' Heavy-framed outline cells drawn over the table. The left block is 990 wide (720 + 270)
        ' and is stacked as an 80-high header, then groups of 2, 6, 11, 3 and 5 rows. These total
        ' 27 rows of 40, matching the group labels below.
        With printcell
            .NoFrame = False
            .FrameBold = 10
            .left = leftvalue
            .top = NextTop
            .height = 80
            .width = WidthValue + 270
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = CellHeight * 2
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = CellHeight * 6
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = CellHeight * 11
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = CellHeight * 3
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = CellHeight * 5
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .NoFrame = False
            .FrameBold = 10
            ' The right block starts at 990 and takes the remaining 1710 - 990 = 720. Its 80-high
            ' header is followed by 6 rows for visit places and 21 rows for drugs, again 27 rows
            ' in all, so both blocks end at the same height.
            .left = leftvalue + WidthValue + 270
            .top = NextTop
            .height = 80
            .width = 1710 - (WidthValue + 270)
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = CellHeight * 6
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = CellHeight * 21

        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "薬剤管理"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .left = leftvalue
            .top = NextTop + 80
            .height = CellHeight * 2
            ' Group labels sit in a 200-wide column. Each label's height is its row count times
            ' 40, so it spans exactly its rows: 薬剤管理 2, 薬剤使用 6, 処置等 11, 測定等 3, 受診・検査 5.
            widthtitle1 = 200
            .width = widthtitle1
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "薬剤使用"
        printcell.height = CellHeight * 6
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "処　置　等"
        printcell.height = CellHeight * 11
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "測　定　等"
        printcell.height = CellHeight * 3
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "受　　　診"
        printcell.Text2 = "　　・　　"
        printcell.Text3 = "検　　　査"
        printcell.height = CellHeight * 5

        '項目の表
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "薬の照合・区分・準備"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            ' Item labels fill the 520-wide column from 200 to 720, one 40-high row each. There
            ' are 27 labels, in the same order as the flag arrays built below.
            .left = leftvalue + widthtitle1
            .top = NextTop + 80
            .height = CellHeight
            .width = WidthValue - widthtitle1
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "薬を渡す、服薬介助"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "坐薬（緩下剤、解熱剤等）の挿入"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "褥瘡等の処置、軟膏塗布、薬浴等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "眼・耳・鼻の外用薬の使用等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "温・冷あん法、湿布を貼る等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "自己注射（インシュリン等）の指導等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "注射の準備・実施・後始末"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "吸引の準備・実施・後始末"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "吸入の準備・実施・後始末"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "タッピング、体位排痰法等の実施"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "透析関連のケア"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "ベッド上での牽引"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "酸素吸入の準備・実施・後始末"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "気管内挿管の準備・実施・後始末"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "気管切開口のケア、カニューレの交換"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "人工呼吸器使用中の観察"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "持続吸引、他のカテーテルの管理等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "在宅酸素・吸引器等の在宅医療器具点検"
        ' This label is the longest one, so its font drops to 7. The next row sets 8 again
        ' explicitly.
        printcell.Fontsize = 7
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "巡視（夜間）、容態観察"
        printcell.Fontsize = 8
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "バイタルサインのチェック"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "身長・体重・腹囲等の測定"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "通院・入院・受診の援助と付き添い"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "処置中の固定等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "検査用物品の準備・後始末"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "検体採取の準備・実施・後始末"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "隔離等に伴うケア"

        ' Each flag array lists one suffix for all 27 care rows in label order. Index 0 goes to
        ' the first cell, and the loop places indices 1 to 26 in the cells below, so a True prints
        ' ○ on the matching row. Example: 処置等1_提供 is index 8 and lands on the ninth row, the 吸引
        ' label.
        Dim List薬剤管理1() As Boolean = {薬剤管理1_提供, 薬剤管理2_提供, 薬剤使用1_提供, 薬剤使用2_提供, 薬剤使用3_提供, 薬剤使用4_提供, 薬剤使用5_提供, 薬剤使用6_提供, 処置等1_提供, 処置等2_提供, 処置等3_提供, 処置等4_提供, 処置等5_提供, 処置等6_提供, 処置等7_提供, 処置等8_提供, 処置等9_提供, 処置等10_提供, 処置等11_提供, 測定等1_提供, 測定等2_提供, 測定等3_提供, 受診検査1_提供, 受診検査2_提供, 受診検査3_提供, 受診検査4_提供, 受診検査5_提供}
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If List薬剤管理1(0) Then .Text1 = "○"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            ' The 提供 column starts where the item column ends: 0 + 200 + 520 = 720, with width 90.
            .left = leftvalue + widthtitle1 + (WidthValue - widthtitle1)
            .top = NextTop + 80
            .height = CellHeight
            .width = 90
        End With
        For i = 1 To List薬剤管理1.Length - 1
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            If List薬剤管理1(i) Then printcell.Text1 = "○"
        Next
        Dim List薬剤管理2() As Boolean = {薬剤管理1_家族, 薬剤管理2_家族, 薬剤使用1_家族, 薬剤使用2_家族, 薬剤使用3_家族, 薬剤使用4_家族, 薬剤使用5_家族, 薬剤使用6_家族, 処置等1_家族, 処置等2_家族, 処置等3_家族, 処置等4_家族, 処置等5_家族, 処置等6_家族, 処置等7_家族, 処置等8_家族, 処置等9_家族, 処置等10_家族, 処置等11_家族, 測定等1_家族, 測定等2_家族, 測定等3_家族, 受診検査1_家族, 受診検査2_家族, 受診検査3_家族, 受診検査4_家族, 受診検査5_家族}
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If List薬剤管理2(0) Then .Text1 = "○"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            ' The 家族 column sits at 720 + 90 = 810, with width 90.
            .left = leftvalue + widthtitle1 + (WidthValue - widthtitle1) + 90
            .top = NextTop + 80
            .height = CellHeight
            .width = 90
        End With
        For i = 1 To List薬剤管理2.Length - 1
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            If List薬剤管理2(i) Then printcell.Text1 = "○"
        Next
        Dim List薬剤管理3() As Boolean = {薬剤管理1_予定, 薬剤管理2_予定, 薬剤使用1_予定, 薬剤使用2_予定, 薬剤使用3_予定, 薬剤使用4_予定, 薬剤使用5_予定, 薬剤使用6_予定, 処置等1_予定, 処置等2_予定, 処置等3_予定, 処置等4_予定, 処置等5_予定, 処置等6_予定, 処置等7_予定, 処置等8_予定, 処置等9_予定, 処置等10_予定, 処置等11_予定, 測定等1_予定, 測定等2_予定, 測定等3_予定, 受診検査1_予定, 受診検査2_予定, 受診検査3_予定, 受診検査4_予定, 受診検査5_予定}
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If List薬剤管理3(0) Then .Text1 = "○"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            ' The 予定 column sits at 720 + 180 + 10 = 910, with width 80. widthtitle3 keeps its
            ' right edge, 910 + 80 = 990, which is also where the right block begins.
            .left = leftvalue + widthtitle1 + (WidthValue - widthtitle1) + 90 * 2 + 10
            widthtitle3 = leftvalue + widthtitle1 + (WidthValue - widthtitle1) + 90 * 2 + 10 + 80
            .top = NextTop + 80
            .height = CellHeight
            .width = 80
        End With
        For i = 1 To List薬剤管理3.Length - 1
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            If List薬剤管理3(i) Then printcell.Text1 = "○"
        Next
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            ' Empty frames at the start of the right block: first 6 rows high for the visit-place
            ' title, then 21 rows high for the drug title.
            .left = widthtitle3
            .top = NextTop + 80
            .height = CellHeight * 6
            .width = 80
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = ""
        printcell.height = CellHeight * 21
        Dim WordTitle1 As String = "受診場所"
        Dim Word1 As String = "現在処方中の薬剤"

        ' MakeSentence is called with 1 as its second argument, and the result is read from index
        ' 1. ReDim Preserve sets the upper bound to 4, so indices 2 to 4 exist even when fewer
        ' pieces come back, and it drops any pieces beyond 4. The four slots match the four
        ' characters of 受診場所. They are laid out as 35-high cells copied downward inside the 6-row
        ' frame.
        cellWork = m印刷処理.MakeSentence(WordTitle1, 1, vbCrLf, False)
        ReDim Preserve cellWork(4)
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.inside, 1)
        With printcell
            .Text1 = cellWork(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .Fontsize = 10
            .height = 35
            .top = NextTop + 80 + 10
            .left = widthtitle3 + 10
            .NoFrame = True
        End With
        For j = 2 To 4
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            printcell.Text1 = cellWork(j)
        Next
        ' Same pattern for 現在処方中の薬剤, whose eight characters go into slots 1 to 8. It starts 6 rows
        ' (240) lower, so it sits in the 21-row drug frame.
        cellWork = m印刷処理.MakeSentence(Word1, 1, vbCrLf, False)
        ReDim Preserve cellWork(8)
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.inside, 1)
        With printcell
            .Text1 = cellWork(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .Fontsize = 10
            .height = 35
            .top = NextTop + 80 + 10 + CellHeight * 6
            .left = widthtitle3 + 10
            .NoFrame = True
        End With
        For j = 2 To 8
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            printcell.Text1 = cellWork(j)
        Next

        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "自宅（往診等）"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            ' Text rows of the right block sit at left 990 + 80 = 1070 with width 520. They hold
            ' four fixed place names, the その他 text, the spare place text and the 21 drug texts: 27
            ' rows, level with the care rows.
            .left = widthtitle3 + 80
            .top = NextTop + 80
            .height = CellHeight
            .width = WidthValue - widthtitle1
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "診察室（外来通院）"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "診察室（入院・入所先）"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "居室（入院・入所先）"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "その他:" & 受診場所5_その他_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 受診場所6_予備_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤1_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤2_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤3_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤4_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤5_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤6_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤7_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤8_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤9_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤10_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤11_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤12_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤13_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤14_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤15_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤16_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤17_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤18_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤19_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤20_内容
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = 処方中の薬剤21_内容

        ' The flag column for the right block sits at 1070 + 520 = 1590 with width 120, ending at
        ' the table edge 1710. Indices 0 to 5 are the place flags and 6 to 26 are the drug flags,
        ' one per text row.
        Dim List受診検査1() As Boolean = {受診場所1, 受診場所2, 受診場所3, 受診場所4, 受診場所5_その他, 受診場所6_予備, 処方中の薬剤1, 処方中の薬剤2, 処方中の薬剤3, 処方中の薬剤4, 処方中の薬剤5, 処方中の薬剤6, 処方中の薬剤7, 処方中の薬剤8, 処方中の薬剤9, 処方中の薬剤10, 処方中の薬剤11, 処方中の薬剤12, 処方中の薬剤13, 処方中の薬剤14, 処方中の薬剤15, 処方中の薬剤16, 処方中の薬剤17, 処方中の薬剤18, 処方中の薬剤19, 処方中の薬剤20, 処方中の薬剤21}
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If List受診検査1(0) Then .Text1 = "○"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .left = widthtitle3 + 80 + (WidthValue - widthtitle1)
            .top = NextTop + 80
            .height = CellHeight
            .width = 120
        End With
        For i = 1 To List受診検査1.Length - 1
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            If List受診検査1(i) Then printcell.Text1 = "○"
        Next

        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .left = leftvalue
            ' The problem table starts at NextTop + 80 + 1080, directly under the 27 care rows.
            ' Its title spans the full 1710.
            .top = NextTop + 80 + CellHeight * ThreeRowHeight
            .height = 40
            .width = 1710
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        ' The second header row splits 1710 into 540 + 80 + 120 + 970, for the label, 有, 立案 and
        ' free-text columns. The empty cell under the 970 column is (40 + 10) * 15 = 750 high: one
        ' 50-high row for each of the 15 problems.
        printcell.Text1 = "問題点や解決すべき課題等"
        printcell.width = 540
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.right, 1)
        printcell.Text1 = "有"
        printcell.width = 80
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.right, 1)
        printcell.Text1 = "立案"
        printcell.width = 120
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.right, 1)
        printcell.Text1 = "具体的内容／対応するケア項目"
        printcell.width = 970
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = ""
        printcell.height = (CellHeight + 10) * 15

        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .NoFrame = False
            .FrameBold = 10
            .left = leftvalue
            ' A heavy outline over the two 40-high header rows (80 in all), then a copy over the
            ' 750-high body.
            .top = NextTop + 80 + CellHeight * ThreeRowHeight
            .height = 80
            .width = 1710
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.height = (CellHeight + 10) * 15
        ' 具体的内容 is wrapped with 25 as the second argument. Slots 1 to 16 print as 35-high lines
        ' starting 90 below the table top, at left 540 + 80 + 120 + 10 = 750, which is 10 inside
        ' the free-text column.
        cellWork = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)
        ReDim Preserve cellWork(16)
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.inside, 1)
        With printcell
            .Text1 = cellWork(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .Fontsize = 10
            .height = 35
            .top = NextTop + 80 + CellHeight * ThreeRowHeight + 90
            .left = leftvalue + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For j = 2 To 16
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            printcell.Text1 = cellWork(j)
        Next

        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .left = leftvalue
            ' Fifteen problem labels, each 50 high, starting 80 below the table top, beneath the
            ' two header rows.
            .top = NextTop + 80 + CellHeight * ThreeRowHeight + 80
            .height = CellHeight + 10
            .width = 540
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "②家族の訴えや希望"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "③医療面での指示・管理等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "④代替ケアの可能性"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑤治療中の疾病"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑥処方されている薬剤"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑦薬剤の管理や服薬面での問題等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑧受診介助面での問題等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑨バイタルサイン面での問題等"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑩疼痛等の自覚症状"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑪麻痺・拘縮"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑫創傷・褥瘡等の皮膚疾患"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑬浮腫"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑭終末期の検討の必要性"
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
        printcell.Text1 = "⑮その他の問題等"


        ' List評価時間 holds the 15 有 flags. The ○ for problem k lands in row k of the 80-wide column
        ' at 540.
        Dim List評価時間() As Boolean = {問題課題_有_1, 問題課題_有_2, 問題課題_有_3, 問題課題_有_4, 問題課題_有_5, 問題課題_有_6, 問題課題_有_7, 問題課題_有_8, 問題課題_有_9, 問題課題_有_10, 問題課題_有_11, 問題課題_有_12, 問題課題_有_13, 問題課題_有_14, 問題課題_有_15}
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If List評価時間(0) Then .Text1 = "○"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .left = leftvalue + 540
            .top = NextTop + 80 + CellHeight * ThreeRowHeight + 80
            .height = CellHeight + 10
            .width = 80
        End With
        For i = 1 To List評価時間.Length - 1
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            If List評価時間(i) Then printcell.Text1 = "○"
        Next
        ' The 立案 flags go in the 120-wide column at 540 + 80 = 620, in the same row order.
        Dim 問題課題_立案() As Boolean = {問題課題_立案_1, 問題課題_立案_2, 問題課題_立案_3, 問題課題_立案_4, 問題課題_立案_5, 問題課題_立案_6, 問題課題_立案_7, 問題課題_立案_8, 問題課題_立案_9, 問題課題_立案_10, 問題課題_立案_11, 問題課題_立案_12, 問題課題_立案_13, 問題課題_立案_14, 問題課題_立案_15}
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 問題課題_立案(0) Then .Text1 = "○"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .left = leftvalue + 540 + 80
            .top = NextTop + 80 + CellHeight * ThreeRowHeight + 80
            .height = CellHeight + 10
            .width = 120
        End With
        For i = 1 To 問題課題_立案.Length - 1
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            If 問題課題_立案(i) Then printcell.Text1 = "○"
        Next
        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .Text1 = "医学的管理の内容と留意事項"
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.Center
            .Fontsize = 9
            .NoFrame = False
            .FrameBold = 10
            .left = leftvalue
            ' The 医学的管理 box sits under the problem table, at the table top + 80 + 750, and is 120
            ' high. It has a 540-wide label with a 1170-wide text cell to its right (540 + 1170 =
            ' 1710).
            .top = NextTop + 80 + CellHeight * ThreeRowHeight + 80 + (CellHeight + 10) * 15
            .height = 120
            .width = 540
        End With
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.right, 1)
        printcell.width = 1170
        ' Wrapped with 26 as the second argument. Only slots 1 to 3 print, as 35-high lines placed
        ' 10 in from the cell's top and left.
        cellWork = m印刷処理.MakeSentence(医学的管理, 26, vbCrLf, False)
        ReDim Preserve cellWork(3)
        printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.inside, 1)
        With printcell
            .Text1 = cellWork(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .Fontsize = 10
            .height = 35
            .top = NextTop + 80 + CellHeight * ThreeRowHeight + 80 + (CellHeight + 10) * 15 + 10
            .left = leftvalue + 540 + 10
            .NoFrame = True
        End With
        For j = 2 To 3
            printcell = printcell.CellCopy(printcell, MemoList, 印刷セル_コピー方向.bottom, 1)
            printcell.Text1 = cellWork(j)
        Next

        printcell = New c印刷_Cell
        MemoList.Add(printcell)
        With printcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = 印刷セル_テキスト印刷位置.Left
            .left = leftvalue
            ' The footnote's top is the box top + 10 + 120, which places it 10 below the bottom of
            ' the 120-high 医学的管理 box.
            .top = NextTop + 80 + CellHeight * ThreeRowHeight + 80 + (CellHeight + 10) * 15 + 10 + 120
            .height = 40
            .width = 1710
        End With
        ' Appending the finished list is this method's only output; the page prints wherever
        ' PrintDataListOfList is later consumed. All cells must therefore be created before this
        ' line.
        m印刷処理.PrintDataListOfList.Add(MemoList)

    End Sub


End Class
