Imports FCLib

''' <summary>
''' Base of the print controllers: DoPrint lays the pages out by doPrint各計画書毎の印刷 into
''' m印刷処理.PrintDataListOfList and shows them in c印刷プレビュー (Its印刷方向, titled 印刷ドキュメント名).
''' </summary>
Public MustInherit Class Abstract印刷
    Protected IsUpdate As Boolean

    Protected MustOverride Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
    Protected MustOverride ReadOnly Property Its印刷方向 As en.印刷_方向
    Protected MustOverride ReadOnly Property 印刷ドキュメント名 As String

    Public Overridable Sub DoPrint()
        ' The preview is made first: it sets m印刷処理.PrintableSize for the direction.
        Dim prv As New c印刷プレビュー(Its印刷方向, 印刷ドキュメント名)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        doPrint各計画書毎の印刷(m印刷処理.PrintDataListOfList)
        prv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub

    ''' <summary>
    ''' A row of a plain list print: framed cells side by side from the left (top 0), one text in each, i幅 wide, cut
    ''' into lines of their width (9 pt), all as high as the longest.
    ''' </summary>
    Protected Shared Function 行(ByVal i幅() As Integer, ByVal ParamArray iText() As String) As List(Of c印刷_Cell)
        Dim row As New List(Of c印刷_Cell), x As Integer = 0
        Dim 文 As String()() = iText.Select(Function(t, n) m印刷処理.MakeSentence(Replace(Replace(t, vbCrLf, vbLf), vbCr, vbLf), (i幅(n) - 20) \ 36, vbLf).Skip(1).ToArray).ToArray
        Dim 高さ As Integer = 文.Max(Function(l) l.Length) * 45 + 10
        For n As Integer = 0 To iText.Length - 1
            Dim c As New c印刷_Cell(row, x, 0, i幅(n), 高さ, Color.White, String.Join(vbCrLf, 文(n)), "ＭＳ ゴシック", 9) With {.AdjTextLeft = 10, .AdjTextTop = 5}
            x += i幅(n)
        Next
        Return row
    End Function

    ''' <summary>
    ''' The rows one under another on as many pages as they need, each page headed by the title with the print date
    ''' on its right (CreateタイトルCell), i副題 under it, its number in the whole print at the top right and the row
    ''' i見出し makes (the columns' captions).
    ''' </summary>
    Protected Shared Sub 頁に並べる(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)), ByVal iTitle As String, ByVal i印刷日 As Date, ByVal i副題 As String,
                                 ByVal iRows As IEnumerable(Of List(Of c印刷_Cell)), Optional ByVal i見出し As Func(Of List(Of c印刷_Cell)) = Nothing)
        Dim w As Integer = m印刷処理.PrintableSize.Width, y As Integer = 0
        Dim page As List(Of c印刷_Cell) = Nothing
        For Each row As List(Of c印刷_Cell) In iRows
            If page Is Nothing OrElse m印刷処理.PrintableSize.Height < y + row.Max(Function(c) c.height) Then
                page = New List(Of c印刷_Cell)
                arg印刷データ.Add(page)
                Call New c印刷_Cell().CreateタイトルCell(page, iTitle, 0, w, 14, 印刷日付:=i印刷日)
                Dim 副題 As New c印刷_Cell(page, 0, 140, w, 50, Color.White, i副題, "ＭＳ ゴシック", 10, en.印刷_枠指定.あり_枠あり)
                Dim 頁 As New c印刷_Cell(page, 0, 0, w, 40, Color.White, arg印刷データ.Count & "ページ", "ＭＳ ゴシック", 9, en.印刷_枠指定.あり_枠あり) With {.TextAlignH = en.印刷セル_テキスト印刷位置.右詰め}
                y = 200
                If i見出し IsNot Nothing Then y = 並べる(page, i見出し(), y)
            End If
            y = 並べる(page, row, y)
        Next
    End Sub

    Private Shared Function 並べる(ByVal page As List(Of c印刷_Cell), ByVal row As List(Of c印刷_Cell), ByVal y As Integer) As Integer
        For Each c As c印刷_Cell In row
            c.top += y
        Next
        page.AddRange(row)
        Return row.Max(Function(c) c.top + c.height)
    End Function
End Class
