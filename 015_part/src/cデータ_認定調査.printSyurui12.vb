' Builds the cell lists for five consecutive pages of the printed basic survey form (認定調査票（基本調査）),
' covering items 1-1 through 5-2. Each printSyurui method creates its own List of 施設版.c印刷_Cell and
' seeds an anchor cell. It then calls subPrint項目内容 once per item, in form order, passing that
' anchor, the question heading, the recorded answer and the option labels. Only printSyurui12
' draws a header block (survey date, insurer number, insured number and title); the other four
' start from a small frameless spacer cell. Each method ends by appending its list to
' m印刷処理.PrintDataListOfList, so pages are stored in the order the methods are called.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

    ''' <summary>
    ''' First page: draws the header rows, then the physical-function items 1-1 to 1-11 beneath the
    ''' title, all into one cell list.
    ''' </summary>
    Private Sub printSyurui12(ByVal printWidth As Integer, ByVal grayColor As System.Drawing.Color)
        Dim PrintDataList As New List(Of 施設版.c印刷_Cell)
        Dim Cell As 施設版.c印刷_Cell
        Dim kintop設問 As Integer = 50
        Dim kinHeight設問 As Integer = 70
        Dim kinHeight項目 As Integer = 80
        ' Every horizontal position in the header is this margin plus a fixed offset. For example,
        ' the insurer label sits at 20 + 720 = 740 and its underline at 20 + 900 = 920.
        Dim kinLeftMargin As Integer = 20
        Dim kinleft三角 As Integer = 45
        Dim kincenter左 As Integer = 400
        Dim kincenter右 As Integer = 900
        Dim kinRight右 As Integer = 1400
        Dim str設問 As String
        Dim ary() As String
        Dim bln複数 As Boolean

        Dim strArray項目() As String
        Dim int項目数 As Integer
        Dim kinWidth項目 As Integer = 100

        ' The date label cell is created directly rather than copied, so it is the first cell in
        ' the list and the source of every header cell that follows.
        Cell = New 施設版.c印刷_Cell
        PrintDataList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "調査日"
            ' With no survey date recorded, the label is followed by spaces and empty 年/月/日 slots.
            ' The printed form can then be filled in by hand, and the line length stays close to
            ' that of a printed date.
            If isNullDate(P11_実施日時) Then
                .Text1 = .Text1 & "　　　  年  月  日"
            Else
                ' A recorded date is appended after a full-width space, formatted by FCLib's 和暦YMD
                ' helper.
                .Text1 = .Text1 & "　" & FCLib.fc.d日付関係.和暦YMD(P11_実施日時, False)
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左付け
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.下付け
            .NoFrame = True
            .left = kinLeftMargin + 30
            .top = 30
            .height = 50
            .width = 0
        End With

        ' Cell1 keeps a reference to the label so the next row can be copied from the label
        ' instead of from the underline that is about to be created.
        Dim Cell1 As 施設版.c印刷_Cell = Cell
        ' The underline for the date is a zero-height cell with AttrLine set. Its top is moved to
        ' the copied cell's top plus height, which places it on the label's bottom edge. At left
        ' 170 with width 280 it spans x = 170 to 450 under the date text.
        Cell = Cell.CellCopy(Cell, PrintDataList, FCLib.en.印刷セル_コピー方向.右_間なし, 1)
        With Cell
            .left = kinLeftMargin + 150
            .AttrLine = True
            .FrameBold = 4
            .width = 280
            .top = .top + .height
            .height = 0
        End With
        ' The insurer label is copied from Cell1, the date label, not from the underline. Its font
        ' size and height are then set explicitly, and it is moved to x = 740.
        Cell = Cell.CellCopy(Cell1, PrintDataList, FCLib.en.印刷セル_コピー方向.下_間なし, 1)
        With Cell
            .left = kinLeftMargin + 720
            .Fontsize = 9
            .Text1 = "保険者番号" & "　" & P11_保険者番号
            .height = 50
        End With
        ' Cell1 again points at the newest label, so the underline copy and the next label copy
        ' both start from the insurer label.
        Cell1 = Cell
        ' Insurer-number underline, using the same zero-height AttrLine pattern: left 920, width
        ' 250, so it runs from x = 920 to 1170.
        Cell = Cell.CellCopy(Cell, PrintDataList, FCLib.en.印刷セル_コピー方向.右_間なし, 1)
        With Cell
            .left = kinLeftMargin + 900
            .AttrLine = True
            .FrameBold = 4
            .width = 250
            .top = .top + .height
            .height = 0
        End With
        ' The insured-number label is copied from the insurer label and moved to x = 1270. Its
        ' underline below runs from x = 1480 to 1730.
        Cell = Cell.CellCopy(Cell1, PrintDataList, FCLib.en.印刷セル_コピー方向.下_間なし, 1)
        With Cell
            .left = kinLeftMargin + 1250
            .Fontsize = 9
            .Text1 = "被保険者番号" & "　" & P11_被保険者番号
            .height = 50
        End With
        Cell1 = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, FCLib.en.印刷セル_コピー方向.右_間なし, 1)
        With Cell
            .left = kinLeftMargin + 1460
            .AttrLine = True
            .FrameBold = 4
            .width = 250
            .top = .top + .height
            .height = 0
        End With
        ' The title is copied from the insured-number label using the 左下_右上 direction. It is then
        ' raised 10 units, moved back to the left margin at x = 20, and given font size 13 and
        ' height 80 so it reads as the page heading.
        Cell = Cell.CellCopy(Cell1, PrintDataList, FCLib.en.印刷セル_コピー方向.左下_右上, 1)
        With Cell
            .top = .top - 10
            .left = kinLeftMargin
            .Fontsize = 13
            .Text1 = "認定調査票（基本調査）"
            .height = 80
        End With

        ' From here Cell1 is the title cell, and the same variable is handed as the anchor to
        ' every item call on this page.
        Cell1 = Cell
        str設問 = "1-1　麻痺等の有無について、あてはまる番号すべてに○印をつけてください。（複数回答可）"
        ' ary has not been allocated before this point, so ReDim Preserve creates six empty slots,
        ' 0 to 5. Each checked paralysis flag writes its option number as text; an unchecked slot
        ' stays Nothing. For example, with only 左上肢 and 右下肢 set, ary becomes {Nothing, "2",
        ' Nothing, Nothing, "5", Nothing}.
        ReDim Preserve ary(5)
        For i As Integer = 0 To 5
            Select Case i
            Case 0
                If K1_1_麻痺_1_ない Then ary(i) = "1"
            Case 1
                If K1_1_麻痺_2_左上肢 Then ary(i) = "2"
            Case 2
                If K1_1_麻痺_3_右上肢 Then ary(i) = "3"
            Case 3
                If K1_1_麻痺_4_左下肢 Then ary(i) = "4"
            Case 4
                If K1_1_麻痺_5_右下肢 Then ary(i) = "5"
            Case 5
                If K1_1_麻痺_6_その他 Then ary(i) = "6"
            End Select
        Next
        strArray項目 = New String() {"ない", "左上肢", "右上肢", "左下肢", "右下肢", "その他（四肢の欠損）"}
        ' Multi-answer items pass an empty string as the single answer and carry their marks in
        ' ary. The last argument is True only for 1-1 and 1-2, which are the two items in this
        ' file built this way.
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, "", ary, strArray項目, False, True)

        str設問 = "1-2　拘縮の有無について、あてはまる番号すべてに○印をつけてください。（複数回答可）"
        ' ReDim without Preserve replaces the array, so no 1-1 marks carry into 1-2, and the new
        ' array has five slots, 0 to 4. The loop still runs to 5, but Select Case has no Case 5,
        ' so i = 5 writes nothing and indexing stays within bounds.
        ReDim ary(4)
        For i As Integer = 0 To 5
            Select Case i
            Case 0
                If K1_2_拘縮_1_ない Then ary(i) = "1"
            Case 1
                If K1_2_拘縮_2_肩関節 Then ary(i) = "2"
            Case 2
                If K1_2_拘縮_3_股関節 Then ary(i) = "3"
            Case 3
                If K1_2_拘縮_4_膝関節 Then ary(i) = "4"
            Case 4
                If K1_2_拘縮_5_その他 Then ary(i) = "5"
            End Select
        Next
        ' The five labels line up with the option numbers "1" to "5" written into ary above.
        strArray項目 = New String() {"ない", "肩関節", "股関節", "膝関節", "その他（四肢の欠損）"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, "", ary, strArray項目, False, True)

        ' From 1-3 onward every item is single-answer. The recorded value comes from the matching
        ' K property, ary is passed along unchanged, and the last argument is False.
        str設問 = "1-3　寝返り" & StrMidashi共通
        strArray項目 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_3_寝返り, ary, strArray項目, False, False)

        str設問 = "1-4　起き上がり" & StrMidashi共通
        strArray項目 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_4_起きあがり, ary, strArray項目, False, False)

        str設問 = "1-5　座位保持" & StrMidashi共通
        strArray項目 = New String() {"できる", "自分の手で支えればできる", "支えてもらえばできる", "できない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_5_座位保持, ary, strArray項目, False, False)

        str設問 = "1-6　両足での立位保持" & StrMidashi共通
        strArray項目 = New String() {"支えなしでできる", "何か支えがあればできる", "できない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_6_両足での立位, ary, strArray項目, False, False)

        str設問 = "1-7　歩行" & StrMidashi共通
        strArray項目 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_7_歩行, ary, strArray項目, False, False)

        str設問 = "1-8　立ち上がり" & StrMidashi共通
        strArray項目 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_8_立ち上がり, ary, strArray項目, False, False)

        str設問 = "1-9　片足での立位保持" & StrMidashi共通
        strArray項目 = New String() {"支えなしでできる", "何か支えがあればできる", "できない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_9_片足での立位, ary, strArray項目, False, False)

        str設問 = "1-10　洗身" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "一部介助", "全介助", "行っていない"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_10_洗身, ary, strArray項目, False, False)

        str設問 = "1-11　つめ切り" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell1, printWidth, str設問, K1_11_つめ切り, ary, strArray項目, False, False)

        ' Appending the finished list makes this header-plus-items block one entry in the shared
        ' page collection.
        m印刷処理.PrintDataListOfList.Add(PrintDataList)
    End Sub

    ''' <summary>
    ''' Second page: sensory items 1-12 and 1-13, then daily-living items 2-1 to 2-7.
    ''' </summary>
    Private Sub printSyurui13(ByVal printWidth As Integer, ByVal grayColor As System.Drawing.Color)
        Dim PrintDataList As New List(Of 施設版.c印刷_Cell)
        Dim Cell As 施設版.c印刷_Cell

        ' A frameless cell at top 30 with height 10 replaces the header block as the starting
        ' anchor, so the first item is laid out just below the top edge.
        Cell = New 施設版.c印刷_Cell
        PrintDataList.Add(Cell)
        With Cell
            .NoFrame = True
            .top = 30
            .height = 10
        End With

        Dim ary() As String
        ' ary is a one-element array whose only slot is Nothing. Every item on this page is
        ' single-answer, so the array is only passed through and never filled.
        ReDim Preserve ary(0)
        Dim bln複数 As Boolean

        Dim str設問 As String
        Dim strArray項目() As String

        str設問 = "1-12　視力" & StrMidashi共通
        strArray項目 = New String() {"普通（日常生活に支障がない）", "約１ｍ離れた視力確認表の図が見える", "目の前に置いた視力確認表の図が見える", "ほとんど見えない", "見えているのか判断不能"}
        ' The eighth argument is True only here, for 1-13 and for 3-1. These three items have the
        ' longest option labels on the form; all other items pass False.
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K1_12_視力, ary, strArray項目, True, False)

        str設問 = "1-13　聴力" & StrMidashi共通
        strArray項目 = New String() {"普通", "普通の声がやっと聞き取れる", "かなり大きな声なら何とか聞き取れる", "ほとんど聞えない", "聞えているのか判断不能"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K1_13_聴力, ary, strArray項目, True, False)

        str設問 = "2-1　移乗" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        ' 2-1, 2-2, 2-4, 2-5 and 2-6 share the four-level assistance scale that includes 見守り等. 2-7
        ' uses the three-level scale without it.
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_1_移乗, ary, strArray項目, False, False)

        str設問 = "2-2　移動" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_2_移動, ary, strArray項目, False, False)

        str設問 = "2-3　えん下" & StrMidashi共通
        strArray項目 = New String() {"できる", "見守り等", "できない"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_3_えん下, ary, strArray項目, False, False)

        str設問 = "2-4　食事摂取" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_4_食事摂取, ary, strArray項目, False, False)

        str設問 = "2-5　排尿" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_5_排尿, ary, strArray項目, False, False)

        str設問 = "2-6　排便" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_6_排便, ary, strArray項目, False, False)

        str設問 = "2-7　口腔清潔" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_7_口腔清潔, ary, strArray項目, False, False)

        ' This page's list is appended after the first page's list.
        m印刷処理.PrintDataListOfList.Add(PrintDataList)
    End Sub

    ''' <summary>
    ''' Third page: grooming and dressing items 2-8 to 2-12, then the communication and cognition
    ''' items 3-1 to 3-5.
    ''' </summary>
    Private Sub printSyurui14(ByVal printWidth As Integer, ByVal grayColor As System.Drawing.Color)
        Dim PrintDataList As New List(Of 施設版.c印刷_Cell)
        Dim Cell As 施設版.c印刷_Cell

        ' Uses the same spacer-anchor pattern as the second page: a frameless cell at top 30,
        ' height 10.
        Cell = New 施設版.c印刷_Cell
        PrintDataList.Add(Cell)
        With Cell
            .NoFrame = True
            .top = 30
            .height = 10
        End With

        Dim ary() As String
        ReDim Preserve ary(0)
        Dim bln複数 As Boolean

        Dim str設問 As String
        Dim strArray項目() As String

        str設問 = "2-8　洗顔" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_8_洗顔, ary, strArray項目, False, False)

        str設問 = "2-9　整髪" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_9_整髪, ary, strArray項目, False, False)

        str設問 = "2-10　上衣の着脱" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_10_上衣の着脱, ary, strArray項目, False, False)

        str設問 = "2-11　ズボン等の着脱" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_11_ズボン等の着脱, ary, strArray項目, False, False)

        str設問 = "2-12　外出頻度" & StrMidashi共通
        strArray項目 = New String() {"週１回以上", "月１回以上", "月１回未満"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K2_12_外出頻度, ary, strArray項目, False, False)

        str設問 = "3-1　意思の伝達" & StrMidashi共通
        strArray項目 = New String() {"調査対象者が意思を他者に伝達できる", "ときどき伝達できる", "ほとんど伝達できない", "できない"}
        ' 3-1 is the only item on this page that passes True as the eighth argument, matching its
        ' long first option label.
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_1_意思の伝達, ary, strArray項目, True, False)

        str設問 = "3-2　毎日の日課を理解すること" & StrMidashi共通
        strArray項目 = New String() {"できる", "できない"}
        ' 3-2 to 3-5 use two-option できる/できない lists.
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_2_毎日の日課を理解, ary, strArray項目, False, False)

        str設問 = "3-3　生年月日や年齢を言うこと" & StrMidashi共通
        strArray項目 = New String() {"できる", "できない"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_3_生年月日をいう, ary, strArray項目, False, False)

        str設問 = "3-4　短期記憶（面接調査の直前に何をしていたか思い出す）" & StrMidashi共通
        strArray項目 = New String() {"できる", "できない"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_4_短期記憶, ary, strArray項目, False, False)

        str設問 = "3-5　自分の名前を言うこと" & StrMidashi共通
        strArray項目 = New String() {"できる", "できない"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_5_自分の名前を言う, ary, strArray項目, False, False)

        ' Appended as the third page entry.
        m印刷処理.PrintDataListOfList.Add(PrintDataList)
    End Sub

    ''' <summary>
    ''' Fourth page: cognition items 3-6 to 3-9 and behaviour items 4-1 to 4-7.
    ''' </summary>
    Private Sub printSyurui15(ByVal printWidth As Integer, ByVal grayColor As System.Drawing.Color)
        Dim PrintDataList As New List(Of 施設版.c印刷_Cell)
        Dim Cell As 施設版.c印刷_Cell

        ' Uses the same spacer-anchor start as the second and third pages.
        Cell = New 施設版.c印刷_Cell
        PrintDataList.Add(Cell)
        With Cell
            .NoFrame = True
            .top = 30
            .height = 10
        End With

        Dim ary() As String
        ReDim Preserve ary(0)
        Dim bln複数 As Boolean

        Dim str設問 As String
        Dim strArray項目() As String

        str設問 = "3-6　今の季節を理解すること" & StrMidashi共通
        strArray項目 = New String() {"できる", "できない"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_6_今の季節を理解, ary, strArray項目, False, False)

        str設問 = "3-7　場所の理解（自分がいる場所を答える）" & StrMidashi共通
        strArray項目 = New String() {"できる", "できない"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_7_場所の理解, ary, strArray項目, False, False)

        ' From 3-8 onward every item on this page uses the three-step frequency list ない / ときどきある /
        ' ある.
        str設問 = "3-8　徘徊" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_8_徘徊, ary, strArray項目, False, False)

        str設問 = "3-9　外出すると戻れないこと" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K3_9_外出して戻れない, ary, strArray項目, False, False)

        str設問 = "4-1　物を盗られたなどと被害的になること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_1_被害的, ary, strArray項目, False, False)

        str設問 = "4-2　作話をすること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_2_作話, ary, strArray項目, False, False)

        str設問 = "4-3　泣いたり、笑ったりして感情が不安定になること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_3_感情が不安定, ary, strArray項目, False, False)

        str設問 = "4-4　昼夜の逆転" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_4_昼夜逆転, ary, strArray項目, False, False)

        str設問 = "4-5　しつこく同じ話をすること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_5_同じ話をする, ary, strArray項目, False, False)

        str設問 = "4-6　大声をだすこと" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_6_大声を出す, ary, strArray項目, False, False)

        str設問 = "4-7　介護に抵抗すること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_7_介護に抵抗, ary, strArray項目, False, False)

        ' Appended as the fourth page entry.
        m印刷処理.PrintDataListOfList.Add(PrintDataList)
    End Sub

    ''' <summary>
    ''' Fifth page: the remaining behaviour items 4-8 to 4-15 and the social-life items 5-1 and 5-2.
    ''' </summary>
    Private Sub printSyurui16(ByVal printWidth As Integer, ByVal grayColor As System.Drawing.Color)
        Dim PrintDataList As New List(Of 施設版.c印刷_Cell)
        Dim Cell As 施設版.c印刷_Cell

        ' This page also starts from a frameless spacer cell at top 30, height 10, rather than a
        ' header block.
        Cell = New 施設版.c印刷_Cell
        PrintDataList.Add(Cell)
        With Cell
            .NoFrame = True
            .top = 30
            .height = 10
        End With

        Dim ary() As String
        ReDim Preserve ary(0)
        Dim bln複数 As Boolean

        Dim str設問 As String
        Dim strArray項目() As String

        str設問 = "4-8　「家に帰る」等と言い落ち着きがないこと" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_8_落ち着きなし, ary, strArray項目, False, False)

        str設問 = "4-9　一人で外に出たがり目が離せないこと" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_9_一人で出たがる, ary, strArray項目, False, False)

        str設問 = "4-10　いろいろなものを集めたり、無断でもってくること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_10_収集癖, ary, strArray項目, False, False)

        str設問 = "4-11　物を壊したり、衣類を破いたりすること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_11_物や衣類を壊す, ary, strArray項目, False, False)

        str設問 = "4-12　ひどい物忘れ" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_12_ひどい物忘れ, ary, strArray項目, False, False)

        str設問 = "4-13　意味もなく独り言や独り笑いをすること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_13_独り言独り笑い, ary, strArray項目, False, False)

        str設問 = "4-14　自分勝手に行動すること" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_14_自分勝手に行動する, ary, strArray項目, False, False)

        str設問 = "4-15　話がまとまらず、会話にならないこと" & StrMidashi共通
        strArray項目 = New String() {"ない", "ときどきある", "ある"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K4_15_話がまとまらない, ary, strArray項目, False, False)

        ' 5-1 and 5-2 switch back to the three-level assistance scale without 見守り等.
        str設問 = "5-1　薬の内服" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K5_1_薬の内服, ary, strArray項目, False, False)

        str設問 = "5-2　金銭の管理" & StrMidashi共通
        strArray項目 = New String() {"介助されていない", "一部介助", "全介助"}
        subPrint項目内容(PrintDataList, Cell, printWidth, str設問, K5_2_金銭の管理, ary, strArray項目, False, False)

        ' Appended as the fifth page entry, which is the last page built in this file.
        m印刷処理.PrintDataListOfList.Add(PrintDataList)
    End Sub

End Class
