''' <summary>A printed form laid out as a panel: its labels are the cells of a page, by the first letter of their
''' Tag (h header, d detail row, f footer) and the number after it, the index of the value a handler gives in
''' list印刷データ_値 (a label with no value keeps its own text). _My印刷_実行 lays out the pages in units of 0.1 mm
''' (the panel's width fills the page; a panel wider than high prints landscape): the header, as many detail
''' rows as fit above the footer while a handler gives values, the footer; then shows them for printing.</summary>
Partial Public Class My印刷用紙
    Inherits Panel

    Public Class 印刷EventArgs
        Inherits EventArgs
        Public intページ番号, int明細_行相対番号, int明細行の次行_Top座標 As Integer
        Public list印刷データ_値 As List(Of String)
        Public list印刷Cell As New List(Of c印刷_Cell)
    End Class

    Public Event _My印刷_ヘッダ_データ取得(sender As Object, e As EventArgs)
    Public Event _My印刷_明細行_データ取得(sender As Object, e As EventArgs)
    Public Event _My印刷_明細行_後処理(sender As Object, e As EventArgs)
    Public Event _My印刷_フッタ_データ取得(sender As Object, e As EventArgs)

    Private Function Cells(section As String) As List(Of Control)
        Return Controls.Cast(Of Control).Where(Function(c) LCase(Strings.Left(CStr(If(c.Tag, "")), 1)) = section).ToList
    End Function

    ''' <summary>The cells of a section, dy pixels lower, with the values of e put in.</summary>
    Private Sub AddCells(page As List(Of c印刷_Cell), section As String, dy As Integer, k As Double, e As 印刷EventArgs)
        e.list印刷Cell = New List(Of c印刷_Cell)
        For Each c As Control In Cells(section)
            Dim i As Integer = CInt(Val(Mid(CStr(c.Tag), 2)))
            Dim text As String = If(e.list印刷データ_値 IsNot Nothing AndAlso i < e.list印刷データ_値.Count, e.list印刷データ_値(i), c.Text)
            Dim cell As New c印刷_Cell(page, CInt(c.Left * k), CInt((c.Top + dy) * k), CInt(c.Width * k), CInt(c.Height * k), Color.White, text, c.Font.Name, CInt(c.Font.SizeInPoints)) With {.Tag = CStr(c.Tag)}
            cell.NoFrame = Not (TypeOf c Is Label AndAlso CType(c, Label).BorderStyle <> BorderStyle.None)
            e.list印刷Cell.Add(cell)
        Next
    End Sub

    ''' <summary>Lays the pages out into pages (which becomes m印刷処理.PrintDataListOfList), 部数 copies, and shows
    ''' them. The last argument: no line tells what it means; it is not used.</summary>
    Public Sub _My印刷_実行(pages As List(Of List(Of c印刷_Cell)), 部数 As Integer, unused As Boolean)
        Dim pv As New c印刷プレビュー(If(Width > Height, en.印刷_方向.横, en.印刷_方向.縦), Text)
        Dim k As Double = m印刷処理.PrintableSize.Width / Math.Max(1, Width)
        Dim d As List(Of Control) = Cells("d"), f As List(Of Control) = Cells("f")
        Dim dTop As Integer = If(d.Count = 0, 0, d.Min(Function(c) c.Top)), dH As Integer = If(d.Count = 0, 0, d.Max(Function(c) c.Bottom) - dTop)
        Dim rows As Integer = If(dH = 0, 0, Math.Max(1, (If(f.Count = 0, Height, f.Min(Function(c) c.Top)) - dTop) \ dH))
        Dim e As New 印刷EventArgs, isEnd As Boolean = rows = 0
        pages.Clear()
        Do
            Dim page As New List(Of c印刷_Cell)
            e.intページ番号 = pages.Count + 1 : e.list印刷データ_値 = Nothing
            RaiseEvent _My印刷_ヘッダ_データ取得(Me, e)
            AddCells(page, "h", 0, k, e)
            For r As Integer = 0 To rows - 1
                e.list印刷データ_値 = Nothing
                RaiseEvent _My印刷_明細行_データ取得(Me, e)
                If e.list印刷データ_値 Is Nothing Then isEnd = True : Exit For
                AddCells(page, "d", r * dH, k, e)
                e.int明細行の次行_Top座標 = CInt((dTop + (r + 1) * dH) * k)
                RaiseEvent _My印刷_明細行_後処理(Me, e)
                e.int明細_行相対番号 += 1
            Next
            e.list印刷データ_値 = Nothing
            RaiseEvent _My印刷_フッタ_データ取得(Me, e)
            AddCells(page, "f", 0, k, e)
            pages.Add(page)
        Loop Until isEnd
        For n As Integer = 2 To 部数
            pages.AddRange(pages.GetRange(0, e.intページ番号))
        Next
        m印刷処理.PrintDataListOfList = pages
        pv.Show(0, pages.Count - 1)
    End Sub
End Class
