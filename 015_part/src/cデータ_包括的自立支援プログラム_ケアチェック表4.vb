' Holds one assessment sheet of care checks for washing the face, oral cleaning, grooming and
' dressing, and lays that sheet out as printable cells. Public Boolean fields hold one checkbox
' each and String fields hold free text; PrintKeikakusyo reads them in fixed array orders and
' turns them into ○ marks beside hard-coded labels. The print method builds one list of c印刷_Cell
' objects mostly by copying the previous cell down or right, so each cell's position depends on
' the one made before it. The finished list is appended to m印刷処理.PrintDataListOfList. When a new
' record is created under a parent assessment, SetParamaterTo関連データAt新規作成時 copies the user key,
' registration sequence and name from that parent.
Imports FCLib

''' <summary>
''' FK_利用者, 登録seq番号 and 利用者氏名 are inherited members; they are the values shared with the parent
''' assessment, and PrintKeikakusyo and GetDataClassType override the base class.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表4
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Each of the 20 care rows has three flags, one per tick column: 提供, 家族 and 予定. Rows run
    ''' 洗面1–4, 口腔清潔1–6, 整容1–5 and 更衣1–5, and the same order is used in the w1, w2 and w3 arrays and
    ''' in the label cells. Index 0 of each array lands on 洗面所までの誘導 and index 19 on 衣服を整える. A field
    ''' added here prints only if it is also added to all three arrays with a matching label.
    ''' </summary>
    Public 洗面1_提供 As Boolean
    Public 洗面1_家族 As Boolean
    Public 洗面1_予定 As Boolean
    Public 洗面2_提供 As Boolean
    Public 洗面2_家族 As Boolean
    Public 洗面2_予定 As Boolean
    Public 洗面3_提供 As Boolean
    Public 洗面3_家族 As Boolean
    Public 洗面3_予定 As Boolean
    Public 洗面4_提供 As Boolean
    Public 洗面4_家族 As Boolean
    Public 洗面4_予定 As Boolean
    Public 口腔清潔1_提供 As Boolean
    Public 口腔清潔1_家族 As Boolean
    Public 口腔清潔1_予定 As Boolean
    Public 口腔清潔2_提供 As Boolean
    Public 口腔清潔2_家族 As Boolean
    Public 口腔清潔2_予定 As Boolean
    Public 口腔清潔3_提供 As Boolean
    Public 口腔清潔3_家族 As Boolean
    Public 口腔清潔3_予定 As Boolean
    Public 口腔清潔4_提供 As Boolean
    Public 口腔清潔4_家族 As Boolean
    Public 口腔清潔4_予定 As Boolean
    Public 口腔清潔5_提供 As Boolean
    Public 口腔清潔5_家族 As Boolean
    Public 口腔清潔5_予定 As Boolean
    Public 口腔清潔6_提供 As Boolean
    Public 口腔清潔6_家族 As Boolean
    Public 口腔清潔6_予定 As Boolean
    Public 整容1_提供 As Boolean
    Public 整容1_家族 As Boolean
    Public 整容1_予定 As Boolean
    Public 整容2_提供 As Boolean
    Public 整容2_家族 As Boolean
    Public 整容2_予定 As Boolean
    Public 整容3_提供 As Boolean
    Public 整容3_家族 As Boolean
    Public 整容3_予定 As Boolean
    Public 整容4_提供 As Boolean
    Public 整容4_家族 As Boolean
    Public 整容4_予定 As Boolean
    Public 整容5_提供 As Boolean
    Public 整容5_家族 As Boolean
    Public 整容5_予定 As Boolean
    Public 更衣1_提供 As Boolean
    Public 更衣1_家族 As Boolean
    Public 更衣1_予定 As Boolean
    Public 更衣2_提供 As Boolean
    Public 更衣2_家族 As Boolean
    Public 更衣2_予定 As Boolean
    Public 更衣3_提供 As Boolean
    Public 更衣3_家族 As Boolean
    Public 更衣3_予定 As Boolean
    Public 更衣4_提供 As Boolean
    Public 更衣4_家族 As Boolean
    Public 更衣4_予定 As Boolean
    Public 更衣5_提供 As Boolean
    Public 更衣5_家族 As Boolean
    Public 更衣5_予定 As Boolean
    ''' <summary>
    ''' Place checkboxes for washing: 1–4 print beside 洗面所, ホール, 居室（ベッド以外） and ベッド・布団, and the その他
    ''' flag pairs with 洗面場所_その他_内容, which is printed after the "その他:" prefix.
    ''' </summary>
    Public 洗面場所1 As Boolean
    Public 洗面場所2 As Boolean
    Public 洗面場所3 As Boolean
    Public 洗面場所4 As Boolean
    Public 洗面場所_その他 As Boolean
    Public 洗面場所_その他_内容 As String
    ''' <summary>
    ''' Washing tools 1 and 2 print against 洗面器 and 蒸しタオル; the 自助具 and その他 texts are printed after
    ''' their prefixes.
    ''' </summary>
    Public 洗面用具1 As Boolean
    Public 洗面用具2 As Boolean
    Public 洗面用具_自助具 As Boolean
    Public 洗面用具_自助具_内容 As String
    Public 洗面用具_その他 As Boolean
    Public 洗面用具_その他_内容 As String
    ''' <summary>
    ''' The spare 予備 rows have no fixed label: their _内容 text is printed alone as the row label, and
    ''' their flag is ticked beside it.
    ''' </summary>
    Public 洗面用具_予備1 As Boolean
    Public 洗面用具_予備1_内容 As String
    Public 洗面用具_予備2 As Boolean
    Public 洗面用具_予備2_内容 As String
    ''' <summary>
    ''' Oral tools 1–3 print against 歯ブラシ, 綿棒・ガーゼ等 and 義歯洗浄剤; with 自助具, その他 and four spares the oral
    ''' block has nine rows.
    ''' </summary>
    Public 口腔清潔用具1 As Boolean
    Public 口腔清潔用具2 As Boolean
    Public 口腔清潔用具3 As Boolean
    Public 口腔清潔用具_自助具 As Boolean
    Public 口腔清潔用具_自助具_内容 As String
    Public 口腔清潔用具_その他 As Boolean
    Public 口腔清潔用具_その他_内容 As String
    Public 口腔清潔用具_予備1 As Boolean
    Public 口腔清潔用具_予備1_内容 As String
    Public 口腔清潔用具_予備2 As Boolean
    Public 口腔清潔用具_予備2_内容 As String
    Public 口腔清潔用具_予備3 As Boolean
    Public 口腔清潔用具_予備3_内容 As String
    Public 口腔清潔用具_予備4 As Boolean
    Public 口腔清潔用具_予備4_内容 As String
    ''' <summary>
    ''' Fourteen problem rows, each with a 有 flag and a 立案 flag; number n pairs with the circled
    ''' label n (①本人の訴えや希望 through ⑭その他の問題等) in the print layout.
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
    ''' <summary>
    ''' Free text for the right-hand column of the problem table; it goes through m印刷処理.MakeSentence
    ''' with 25 as its length argument, and at most 16 resulting elements are printed.
    ''' </summary>
    Public 具体的内容 As String


    ''' <summary>
    ''' Copies the three shared key values from the parent assessment. DirectCast throws
    ''' InvalidCastException if ParentData is not an Abstractデータ_アセスメント_包括的自立支援プログラム, and a Nothing
    ''' parent fails with NullReferenceException on the first member read.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With DirectCast(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub

    ''' <summary>
    ''' Returns the runtime type, so a subclass reports its own type rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' Chains to the two-argument constructor with no item list and the fixed table name for check
    ''' table 4.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_チェック4")
    End Sub


    ''' <summary>
    ''' VB requires MyBase.New as the first statement, so ModifyList runs on the base-initialised
    ''' instance. It is called for the same three columns that SetParamaterTo関連データAt新規作成時 fills in.
    ''' </summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")
    End Sub

    ''' <summary>
    ''' All coordinates derive from a few constants: honsiHeight 50 is one body row, highMediumLine
    ''' 20 is the number of such rows in the upper table, sikichou 720 is the width of the
    ''' care-content area, and 1710 is the full table width. The user name comes from KihonData, not
    ''' Me. Every cell goes into CsList, which is handed over once at the end.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim sSentence(0) As String
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim line As Integer = 100
        Dim CsList As New List(Of c印刷_Cell)
        Dim honsiHeight As Integer = 50
        Dim highMediumLine As Integer = 20
        Dim objToColor As c印刷_Cell
        Dim p As Integer
        Dim wnum As Integer
        Dim wleftline As Integer

        ' Title row at top 100, centred over width 1580; the program name cell at left 1300, width
        ' 300, overlaps its right end.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x
            .top = line
            .height = 60
            .width = 1580
        End With

        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .left = x + 1300
            .top = line
            .height = 60
            .width = 300
        End With

        ' Section heading one block lower, at top 200. Copying it to the right places the name
        ' cell beside it with the same font, and the name is taken from KihonData.利用者氏名.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "４．洗面、口腔清潔、整容、更衣に関するケア"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .left = 0
            .top = line + 100
            .height = 60
            .width = 900
        End With
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.右へ, 1)
        objToColor.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名


        ' line moves to 200, so the table starts at p = 280. p, honsiHeight, highMediumLine, the
        ' current cell and CsList are then passed to Print包括的自立支援Header.
        line = line + 100
        Dim sikichou As Integer = 720
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = 0
            .top = line + 80
            p = line + 80
            .height = 80
            .width = sikichou
        End With
        mBrivariaModule.Print包括的自立支援Header(p, honsiHeight, highMediumLine, objToColor, CsList)
        ' Bold frames for the left half, width 990 (720 + 270): an 80-high heading band, then one
        ' box per care group of 4, 6, 5 and 5 rows, i.e. 200, 300, 250 and 250. Each copy is
        ' placed below the previous one, so the heights must be set in this order. Together they
        ' span 1000 = honsiHeight × highMediumLine.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .NoFrame = False
            .FrameBold = 10
            .left = 0
            .top = p
            .height = 80
            .width = sikichou + 270
        End With

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 1)
        objToColor.height = honsiHeight * 4
        Dim 複写枚数 = 1
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.height = honsiHeight * 6
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.height = honsiHeight * 5
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.height = honsiHeight * 5

        ' Bold frames for the right half, from 990 to 1710 (width 720): the heading band, then
        ' boxes of 5, 6 and 9 rows for places, washing tools and oral tools. 250 + 300 + 450 also
        ' totals 1000, keeping both halves flush at the bottom.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .NoFrame = False
            .FrameBold = 10
            .left = 0 + sikichou + 270
            .top = p
            .height = 80
            .width = 1710 - (sikichou + 270)
        End With
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.height = honsiHeight * 5
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.height = honsiHeight * 6
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.height = honsiHeight * 9


        ' Group labels in the first 200-wide column; their heights of 4, 6, 5 and 5 rows match the
        ' bold frames above, so each label fills its box.
        Dim wseikatutan As Integer = 200
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "洗　　　面"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x
            .top = p + 80
            .height = honsiHeight * 4
            .width = wseikatutan
        End With
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "口腔清潔"
        objToColor.height = honsiHeight * 6
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "整　　　容"
        objToColor.height = honsiHeight * 5
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "更　　　衣"
        objToColor.height = honsiHeight * 5

        ' Twenty item labels, one per 50-high row, in the column from 200 to 720 (width 520).
        ' Their order must match the index order of w1, w2 and w3 below.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "洗面所までの誘導"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左

            .left = x + wseikatutan
            .top = p + 80
            .height = honsiHeight
            .width = sikichou - wseikatutan
        End With
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "洗面動作の指示"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "洗面一部介助"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "洗面全介助"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "口腔清潔の必要物品準備"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "口腔清潔の使用物品後始末"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "口腔清潔（歯みがき等）"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "うがいの介助"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "入れ歯の手入れ"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "口唇の乾燥を防ぐ"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "結髪、整髪"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "散髪"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "爪切り"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "髭剃り"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "耳掃除"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "衣服・靴下・靴の準備"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "更衣動作の見守り、指示"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "更衣動作の一部介助"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "更衣動作の全介助"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "衣服を整える"

        ' The 提供 column is a 90-wide cell at left 200 + 520 = 720. The first cell is built by hand
        ' and the loop copies it down 19 times, so cell k sits at p + 80 + 50k and shows ○ when
        ' w1(k) is True.
        Dim w1() As Boolean = {洗面1_提供, 洗面2_提供, 洗面3_提供, 洗面4_提供,
                               口腔清潔1_提供, 口腔清潔2_提供, 口腔清潔3_提供, 口腔清潔4_提供, 口腔清潔5_提供, 口腔清潔6_提供,
                               整容1_提供, 整容2_提供, 整容3_提供, 整容4_提供, 整容5_提供,
                               更衣1_提供, 更衣2_提供, 更衣3_提供, 更衣4_提供, 更衣5_提供}

        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If w1(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x + wseikatutan + (sikichou - wseikatutan)
            .top = p + 80
            .height = honsiHeight
            .width = 90
        End With
        For wnum = 1 To w1.Length - 1
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            If w1(wnum) Then objToColor.Text1 = "○"
        Next
        Dim w2() As Boolean = {洗面1_家族, 洗面2_家族, 洗面3_家族, 洗面4_家族,
                               口腔清潔1_家族, 口腔清潔2_家族, 口腔清潔3_家族, 口腔清潔4_家族, 口腔清潔5_家族, 口腔清潔6_家族,
                               整容1_家族, 整容2_家族, 整容3_家族, 整容4_家族, 整容5_家族,
                               更衣1_家族, 更衣2_家族, 更衣3_家族, 更衣4_家族, 更衣5_家族}

        ' The 家族 column sits at 720 + 90 = 810 and is filled the same way from w2.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If w2(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x + wseikatutan + (sikichou - wseikatutan) + 90
            .top = p + 80
            .height = honsiHeight
            .width = 90
        End With
        For wnum = 1 To w2.Length - 1
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            If w2(wnum) Then objToColor.Text1 = "○"
        Next
        Dim w3() As Boolean = {洗面1_予定, 洗面2_予定, 洗面3_予定, 洗面4_予定,
                               口腔清潔1_予定, 口腔清潔2_予定, 口腔清潔3_予定, 口腔清潔4_予定, 口腔清潔5_予定, 口腔清潔6_予定,
                               整容1_予定, 整容2_予定, 整容3_予定, 整容4_予定, 整容5_予定,
                               更衣1_予定, 更衣2_予定, 更衣3_予定, 更衣4_予定, 更衣5_予定}

        ' The 予定 column sits at 720 + 90 + 90 + 10 = 910 with width 80, so it ends at 990.
        ' wleftline keeps that 990 as the start of the right half for every cell drawn after.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If w3(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x + wseikatutan + (sikichou - wseikatutan) + 90 + 90 + 10
            wleftline = x + wseikatutan + (sikichou - wseikatutan) + 90 + 90 + 10 + 80
            .top = p + 80
            .height = honsiHeight
            .width = 80
        End With
        For wnum = 1 To w3.Length - 1
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            If w3(wnum) Then objToColor.Text1 = "○"
        Next


        ' Vertical captions for the three right-hand groups. MakeSentence's result is read from
        ' index 1. ReDim Preserve fixes the upper bound so the loop can read every slot up to it,
        ' padding with Nothing if the result is shorter and dropping anything beyond. Each caption
        ' cell starts as an unframed copy at the position of the last 予定 cell, so it keeps that
        ' cell's width of 80, and is then moved to left 1000.
        Dim ws As String = "洗面の場所"
        Dim we As String = "洗面用具"
        Dim wpe As String = "口腔清潔用具"
        sSentence = m印刷処理.MakeSentence(ws, 1, vbCrLf, False)
        ReDim Preserve sSentence(5)
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.同位置, 1)
        With objToColor
            .Text1 = sSentence(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .Fontsize = 10
            .height = 35
            .top = p + 80 + 10
            .left = wleftline + 10
            .NoFrame = True
        End With
        For wnum = 2 To 5
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            objToColor.Text1 = sSentence(wnum)
        Next

        ' The washing-tool caption starts five rows lower, at the top of the second right-hand
        ' frame (p + 90 + 250).
        sSentence = m印刷処理.MakeSentence(we, 1, vbCrLf, False)
        ReDim Preserve sSentence(5)
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.同位置, 1)
        With objToColor
            .Text1 = sSentence(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .Fontsize = 10
            .height = 35
            .top = p + 80 + 10 + (5 * honsiHeight)
            .left = wleftline + 10
            .NoFrame = True
        End With
        For wnum = 2 To 5
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            objToColor.Text1 = sSentence(wnum)
        Next

        ' The oral-tool caption starts eleven rows down (5 place rows + 6 washing-tool rows), and
        ' the bound is 6, so one more slot is read than for the two captions above.
        sSentence = m印刷処理.MakeSentence(wpe, 1, vbCrLf, False)
        ReDim Preserve sSentence(6)
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.同位置, 1)
        With objToColor
            .Text1 = sSentence(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .Fontsize = 10
            .height = 35
            .top = p + 80 + 10 + (11 * honsiHeight)
            .left = wleftline + 10
            .NoFrame = True
        End With
        For wnum = 2 To 6
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            objToColor.Text1 = sSentence(wnum)
        Next

        ' Right-half labels start at 990 + 80 = 1070, width 520, one per row in the same 5 + 6 + 9
        ' order as the frames. Labels for the 予備 rows are just the stored text, so an empty text
        ' gives an unlabeled row.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "洗面所"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左

            .left = wleftline + 80
            .top = p + 80
            .height = honsiHeight
            .width = sikichou - wseikatutan
        End With

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "ホール"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "居室（ベッド以外）"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "ベッド・布団"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "その他:" & 洗面場所_その他_内容

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "洗面器"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "蒸しタオル"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "自助具:" & 洗面用具_自助具_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "その他:" & 洗面用具_その他_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = 洗面用具_予備1_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = 洗面用具_予備2_内容

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "歯ブラシ"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "綿棒・ガーゼ等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "義歯洗浄剤"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "自助具:" & 口腔清潔用具_自助具_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "その他:" & 口腔清潔用具_その他_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = 口腔清潔用具_予備1_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = 口腔清潔用具_予備2_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = 口腔清潔用具_予備3_内容
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = 口腔清潔用具_予備4_内容

        ' Checkbox column for the twenty right-half rows at 1070 + 520 = 1590, width 120, ending
        ' at the 1710 table edge. Array order must follow the label order above: index 5 is 洗面用具1
        ' (洗面器) and index 11 is 口腔清潔用具1 (歯ブラシ).
        Dim w4() As Boolean = {洗面場所1, 洗面場所2, 洗面場所3, 洗面場所4, 洗面場所_その他,
                               洗面用具1, 洗面用具2, 洗面用具_自助具, 洗面用具_その他, 洗面用具_予備1, 洗面用具_予備2,
                               口腔清潔用具1, 口腔清潔用具2, 口腔清潔用具3, 口腔清潔用具_自助具, 口腔清潔用具_その他,
                               口腔清潔用具_予備1, 口腔清潔用具_予備2, 口腔清潔用具_予備3, 口腔清潔用具_予備4}

        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If w4(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = wleftline + 80 + (sikichou - wseikatutan)
            .top = p + 80
            .height = honsiHeight
            .width = 120

        End With
        For wnum = 1 To w4.Length - 1
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            If w4(wnum) Then objToColor.Text1 = "○"
        Next


        ' The problem table starts right under the upper table, at p + 80 + 50 × 20 = p + 1080.
        ' Its full-width heading is copied down and resized into four column headings of 540, 80,
        ' 120 and 970, which add up to 1710.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x
            .top = p + 80 + (honsiHeight * highMediumLine)
            .height = 40
            .width = 1710
        End With
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "問題点や解決すべき課題等"
        objToColor.width = 540

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.右へ, 複写枚数)
        objToColor.Text1 = "有"
        objToColor.width = 80

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.右へ, 複写枚数)
        objToColor.Text1 = "立案"
        objToColor.width = 120

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.右へ, 複写枚数)
        objToColor.Text1 = "具体的内容／対応するケア項目"
        objToColor.width = 970

        ' The 970-wide heading is copied down to form the body box of the right column: 14 rows of
        ' 60 (honsiHeight + 10), i.e. 840 high.
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = ""
        objToColor.height = (honsiHeight + 10) * 14
        ' Bold outer frame over the 80-high heading band and the 840-high body below it.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .NoFrame = False
            .FrameBold = 10
            .left = x
            .top = p + 80 + (honsiHeight * highMediumLine)
            .height = 80
            .width = 1710
        End With
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.height = (honsiHeight + 10) * 14

        ' Elements 1–16 of the MakeSentence result are printed on successive 35-high lines, and
        ' the bound of 16 makes each of those indices readable. Sixteen lines starting at top + 90
        ' take 560 of the 840-high box, and they start at left 540 + 80 + 120 + 10 = 750, just
        ' inside the column.
        sSentence = m印刷処理.MakeSentence(Me.具体的内容, 25, vbCrLf, False)
        ReDim Preserve sSentence(16)

        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.同位置, 複写枚数)
        With objToColor
            .Text1 = sSentence(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .Fontsize = 10
            .height = 35
            .top = p + 80 + (honsiHeight * highMediumLine) + 90
            .left = x + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For wnum = 2 To 16
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            objToColor.Text1 = sSentence(wnum)
        Next

        ' Fourteen problem labels, 540 wide and 60 high, starting 80 below the table top so they
        ' sit under the headings. Label n matches index n − 1 of w13 and w12.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .left = x
            .top = p + 80 + (honsiHeight * highMediumLine) + 80
            .height = honsiHeight + 10
            .width = 540

        End With
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "②家族の訴えや希望"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "③医療面での指示・管理等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "④代替ケアの可能性"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑤移乗・移動面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑥洗面動作面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑦口腔清潔面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑧入れ歯の手入れ面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑨整髪動作面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑩爪切り動作面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑪髭剃り動作面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑫耳掃除動作面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑬更衣動作面での問題等"
        objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
        objToColor.Text1 = "⑭その他の問題等"


        ' The 有 column sits at left 540, width 80, on the same 60-high rows as the labels; ○ marks
        ' a True flag.
        Dim w13() As Boolean = {
                問題課題_有_1,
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
                問題課題_有_14}

        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If w13(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x + 540
            .top = p + 80 + (honsiHeight * highMediumLine) + 80
            .height = honsiHeight + 10
            .width = 80
        End With
        For wnum = 1 To w13.Length - 1
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            If w13(wnum) Then objToColor.Text1 = "○"
        Next

        ' The 立案 column sits at 540 + 80 = 620, width 120.
        Dim w12() As Boolean = {
                問題課題_立案_1,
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
                問題課題_立案_14}

        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If w12(0) Then .Text1 = "○"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl中央

            .left = x + 540 + 80
            .top = p + 80 + (honsiHeight * highMediumLine) + 80
            .height = honsiHeight + 10
            .width = 120
        End With
        For wnum = 1 To w12.Length - 1
            objToColor = objToColor.CellCopy(objToColor, CsList, FCLib.en.印刷セル_コピー方向.下へ, 複写枚数)
            If w12(wnum) Then objToColor.Text1 = "○"
        Next

        ' The footnote is placed 10 below the problem box: p + 1080 + 80 + 840 + 10.
        objToColor = New c印刷_Cell
        CsList.Add(objToColor)
        With objToColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.cl左
            .left = x
            .top = p + 80 + (honsiHeight * highMediumLine) + 80 + ((honsiHeight + 10) * 14) + 10
            .height = 40
            .width = 1710
        End With

        ' The whole page is appended as one entry to the shared print list; no drawing happens in
        ' this method, and each call adds another entry.
        m印刷処理.PrintDataListOfList.Add(CsList)
    End Sub

End Class
