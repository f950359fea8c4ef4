' Builds a portrait report whose pages share a common header and footer around a body supplied by
' a subclass, then opens the pages in a print preview. doPrint asks the subclass for the pages
' through MakePrintDataListOfList, stamps each page with a footer, collects the pages into
' PrintDataListOfList and shows them. The footer holds a gray rule, the office name, the page
' number out of the total, and the user name with the footer title. The header parts place the
' title and four label/value pairs in two rows and two columns, and PrintPartsHeader passes back
' through ByRef the top where the body may start. Every part is a c印刷_Cell appended to one page's
' cell list, positioned from the ReadOnly layout fields.
Option Strict On
Public MustInherit Class Abstractドキュメント_FC縦書き帳票_利用者指定

    Dim タイトル As String
    Dim 利用者データ As cCashRiyosya
    Dim 要介護度 As String
    Dim 作成者 As String
    Dim 印刷日 As Date
    Dim 事業所名 As String
    Dim Footerタイトル As String
    Dim 印刷日タイトル As String
    ''' <summary>
    ''' Full page width. The title, both gray rules and every footer cell span it, so the footer's
    ''' left, centered and right-aligned texts share one row.
    ''' </summary>
    Protected ReadOnly printwidth As Integer = 1815
    Private ReadOnly HeaderHeight As Integer = 200
    Private ReadOnly MarginHeaderAndBody As Integer = 50

    Protected ReadOnly TitleTop As Integer = 120

    ''' <summary>
    ''' Header labels sit at tops 100 and 150. Left-column values are 180 right of their label;
    ''' right-column labels start at 1270 and their values are 140 further right.
    ''' </summary>
    Private ReadOnly HeaderParts1段目Top As Integer = 100
    Private ReadOnly HeaderParts2段目Top As Integer = 150
    Private ReadOnly Header左側PartsDetailLeft As Integer = 180
    Private ReadOnly Header右側PartsLeft As Integer = 1270
    Private ReadOnly Header右側PartsDetailLeft As Integer = 140
    Private ReadOnly HeaderPartsBorderLineTop As Integer = 200
    Private ReadOnly HeaderBorderLineHeight As Integer = 15
    ''' <summary>
    ''' The footer text row starts here, and the gray footer rule occupies the 15 units directly
    ''' above it (2730 to 2745).
    ''' </summary>
    Private ReadOnly FooterTop As Integer = 2745

    Public Sub New(ByVal argタイトル As String, ByVal arg利用者データ As cCashRiyosya, ByVal arg要介護度 As String, ByVal arg作成者 As String, ByVal arg印刷日 As Date, ByVal arg事業所名 As String, ByVal argFooterタイトル As String, Optional arg作成日タイトル As String = "印刷日")
        タイトル = argタイトル
        利用者データ = arg利用者データ
        要介護度 = arg要介護度
        作成者 = arg作成者
        印刷日 = arg印刷日
        事業所名 = arg事業所名
        Footerタイトル = argFooterタイトル
        印刷日タイトル = arg作成日タイトル
    End Sub
    Public Sub doPrint()
        Dim prevw As New c印刷プレビュー(FCLib.en.印刷_方向.縦, タイトル)

        ' Replaced on every call, so running doPrint again does not append pages to the previous
        ' run's pages.
        PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        '縦帳票の時はListOfListを使用する
        Dim pdListOfList As List(Of List(Of c印刷_Cell)) = MakePrintDataListOfList()

        ' Footers are added only after all pages exist, because each one needs the total page
        ' count. With 3 pages, index 1 gets "2/3".
        For i As Integer = 0 To pdListOfList.Count - 1

            PrintPartsFooter(pdListOfList(i), i + 1, pdListOfList.Count)

            PrintDataListOfList.Add(pdListOfList(i))
        Next

        ' The preview range is page indexes 0 through Count-1 of the collected pages.
        prevw.Show(0, PrintDataListOfList.Count - 1)
    End Sub
    Protected MustOverride Function MakePrintDataListOfList() As List(Of List(Of c印刷_Cell))
    '縦帳票のBody部分の左位置を定義しているのはヘッダー帳票のみなので、ここでは触れていない
    Protected Overridable Sub PrintPartsHeader(ByRef PrintStartTop As Integer, ByVal pdList As List(Of c印刷_Cell))
        PrintPartsTitle(pdList)
        PrintParts利用者名(pdList)
        PrintParts要介護度(pdList)
        PrintParts作成者(pdList)
        PrintParts印刷日(pdList)
        PrintPartsHeaderBorderLineBackGray(pdList)

        ' 200 + 15 + 50 = 265: the gray header rule spans 200 to 215, and the body starts 50 below
        ' it.
        PrintStartTop = HeaderHeight + HeaderBorderLineHeight + MarginHeaderAndBody
    End Sub
    Protected Overridable Sub PrintPartsTitle(pdList As List(Of c印刷_Cell))
        Dim cell As New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 16
            .NoFrame = True
            .Text1 = タイトル
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            .left = 0
            .top = TitleTop
            .height = 80
            .width = printwidth
        End With
    End Sub
    Protected Overridable Function CreateCellHeader() As c印刷_Cell
        Dim cell As New c印刷_Cell
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .height = 50
            .width = 200
            .left = 0
            .NoFrame = True
        End With
        Return cell
    End Function
    Private ReadOnly Property Get利用者_姓名_省略6文字ずつ As String
        Get
            ' Mid keeps at most the first six characters of each part, so a seven-character
            ' surname is cut to six. Shorter parts pass unchanged, and the two parts are joined
            ' with one space.
            Return Mid(利用者データ.Sei, 1, 6) & " " & Mid(利用者データ.Mei, 1, 6)
        End Get
    End Property
    Protected Overridable Sub PrintParts利用者名(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As c印刷_Cell = CreateCellHeader()


        pdList.Add(cell)
        With cell
            .Text1 = "利用者名："
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .top = HeaderParts1段目Top
        End With

        ' The value cell is derived from the label cell and then shifted right, so it stays on the
        ' label's row.
        cell = cell.CellCopy(pdList)
        With cell
            .Text1 = Get利用者_姓名_省略6文字ずつ
            .left += Header左側PartsDetailLeft
        End With
    End Sub
    Protected Overridable Sub PrintParts要介護度(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As c印刷_Cell = CreateCellHeader()

        pdList.Add(cell)
        With cell
            .Text1 = "要介護度："
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .top = HeaderParts2段目Top
            .width = 200
        End With
        cell = cell.CellCopy(pdList)
        With cell
            ' VB's string = treats Nothing as "", so both a null and an empty level print as "未定".
            .Text1 = CStr(IIf(要介護度 = "", "未定", 要介護度))
            .left += Header左側PartsDetailLeft
        End With
    End Sub
    Protected Overridable Sub PrintParts作成者(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As c印刷_Cell = CreateCellHeader()

        pdList.Add(cell)
        With cell
            .Text1 = "作成者："
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = Header右側PartsLeft
            .top = HeaderParts1段目Top
            .width = 200
        End With

        cell = cell.CellCopy(pdList)
        With cell
            ' Only the first 11 characters of the creator are printed, which keeps the text inside
            ' the right-hand column.
            .Text1 = Mid(作成者, 1, 11)
            .left += Header右側PartsDetailLeft
        End With
    End Sub
    Protected Overridable Sub PrintParts印刷日(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As c印刷_Cell = CreateCellHeader()

        pdList.Add(cell)
        With cell
            .Text1 = 印刷日タイトル & "："
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = Header右側PartsLeft
            .top = HeaderParts2段目Top
            .width = 200
            ' If the title is empty or the date is the default Date (compares equal to Nothing,
            ' 0001/01/01), both the label and the value are blanked, leaving that header slot
            ' empty.
            If String.IsNullOrEmpty(印刷日タイトル) OrElse 印刷日 = Nothing Then
                .Text1 = ""
            End If
        End With

        cell = cell.CellCopy(pdList)
        With cell
            ' The era-style date and its weekday are always formatted here, and then overwritten
            ' below when the slot must be blank.
            .Text1 = FCLib.fc.d日付関係.和暦YMD(印刷日, False) & FCLib.fc.d日付関係.曜日_カッコつき1文字(印刷日)
            .left += Header右側PartsDetailLeft
            If String.IsNullOrEmpty(印刷日タイトル) OrElse 印刷日 = Nothing Then
                .Text1 = ""
            End If
        End With
    End Sub
    Protected Overridable Sub PrintPartsHeaderBorderLineBackGray(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As New c印刷_Cell
        pdList.Add(cell)
        With cell
            .top = HeaderPartsBorderLineTop
            .left = 0
            .height = HeaderBorderLineHeight
            .width = printwidth
            .NoFrame = True
            .BackColor = Color.FromArgb(200, 201, 202)
        End With
    End Sub
    Protected Overridable Sub PrintPartsFooter(ByVal pdList As List(Of c印刷_Cell), ByVal pagecount As Integer, ByVal pageSum As Integer)
        PrintPartsFooterBorderLineBackGray(pdList)
        PrintPartsFooter事業所名(pdList)

        PrintPartsPageNo(pdList, pagecount, pageSum)

        PrintPartsFooter利用者名Andタイトル(pdList)
    End Sub

    Protected Overridable Sub PrintPartsFooterBorderLineBackGray(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As New c印刷_Cell
        pdList.Add(cell)
        With cell
            ' Starting at FooterTop - 15 with a height of 15 makes the rule end exactly where the
            ' footer text begins.
            .top = FooterTop - 15
            .left = 0
            .height = 15
            .width = printwidth
            .NoFrame = True
            .BackColor = Color.FromArgb(200, 201, 202)
        End With
    End Sub
    Protected Overridable Function CreateCellFooter() As c印刷_Cell
        Dim cell As New c印刷_Cell
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .top = FooterTop
            .left = 0
            .height = 50
            .width = printwidth
            .NoFrame = True
        End With
        Return cell
    End Function

    Protected Overridable Sub PrintPartsFooter事業所名(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As c印刷_Cell = CreateCellFooter()

        pdList.Add(cell)
        ' Names shorter than 20 characters print on a single line. Longer names are split into at
        ' most two lines.
        If 事業所名.Length < 20 Then
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .Text1 = String.Format("{0}", 事業所名)
            End With
        Else

            Dim str1() As String = m印刷処理.MakeSentence(事業所名, 20, vbCrLf, False)
            ' ReDim Preserve fixes the array at three elements. Missing elements become Nothing
            ' and anything past index 2 is dropped, so str1(1) and str1(2) always exist; element 0
            ' is never printed.
            ReDim Preserve str1(2)

            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .Text1 = str1(1)
            End With

            ' The second line is a copy placed below the first, using the copy direction 下.
            cell = cell.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
            With cell
                .Text1 = str1(2)
            End With
        End If
    End Sub

    Protected Overridable Sub PrintPartsPageNo(ByVal pdList As List(Of c印刷_Cell), ByVal pagecount As Integer, ByVal pageSum As Integer)
        Dim cell As c印刷_Cell = CreateCellFooter()

        pdList.Add(cell)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            ' Prints the 1-based page number over the total, for example "2/3".
            .Text1 = CStr(pagecount) & "/" & CStr(pageSum)
        End With
    End Sub

    Protected Overridable Sub PrintPartsFooter利用者名Andタイトル(ByVal pdList As List(Of c印刷_Cell))
        Dim cell As c印刷_Cell = CreateCellFooter()

        pdList.Add(cell)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            ' Right-aligned across the full width, this text shares the footer row with the office
            ' name and the page number without overlapping them visually.
            .Text1 = String.Format("{0}：{1}", Get利用者_姓名_省略6文字ずつ, Footerタイトル)
        End With
    End Sub

End Class
