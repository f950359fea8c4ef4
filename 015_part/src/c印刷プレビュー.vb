Imports System.Drawing.Printing
Imports FCLib

''' <summary>
''' The preview of the pages of m印刷処理.PrintDataListOfList (GDI): New sets the paper's direction (A4, margins
''' of 10 mm) and so m印刷処理.PrintableSize; Show(from, to) shows those pages, which its print button prints.
''' </summary>
Public Class c印刷プレビュー
    Private WithEvents mDoc As New PrintDocument
    Private mTitle As String
    Private mPages As List(Of List(Of c印刷_Cell))
    Private mPage As Integer

    Public Sub New(ByVal i方向 As en.印刷_方向, ByVal iTitle As String)
        mTitle = iTitle
        mDoc.DocumentName = iTitle
        mDoc.DefaultPageSettings.Landscape = (i方向 = en.印刷_方向.横)
        mDoc.DefaultPageSettings.Margins = New Margins(39, 39, 39, 39)
        m印刷処理.PrintableSize = If(i方向 = en.印刷_方向.横, New Size(2770, 1900), New Size(1900, 2770))
    End Sub

    Public Sub Show(ByVal iFrom As Integer, ByVal iTo As Integer)
        mPages = New List(Of List(Of c印刷_Cell))
        For i As Integer = Math.Max(0, iFrom) To Math.Min(iTo, m印刷処理.PrintDataListOfList.Count - 1)
            mPages.Add(m印刷処理.PrintDataListOfList(i))
        Next
        If mPages.Count = 0 Then
            MsgBox("印刷するデータがありません。")
            Exit Sub
        End If
        ' Maximized needs a window manager: where none applies it, the window still takes the screen's working area.
        Using d As New PrintPreviewDialog With {.Document = mDoc, .Text = mTitle, .StartPosition = FormStartPosition.Manual, .Bounds = Screen.PrimaryScreen.WorkingArea, .WindowState = FormWindowState.Maximized}
            ' Mono's preview tool bar leaves its print button unhandled ("do print here"): it prints the pages, as .NET's does.
            For Each bar As ToolBar In d.Controls.OfType(Of ToolBar)()
                AddHandler bar.ButtonClick, Sub(s, e)
                                                If e.Button IsNot bar.Buttons(0) Then Exit Sub
                                                Dim shown As PrintController = mDoc.PrintController
                                                mDoc.PrintController = New StandardPrintController
                                                mDoc.Print()
                                                mDoc.PrintController = shown
                                            End Sub
            Next
            d.ShowDialog(Run.メインフレームForm)
        End Using
    End Sub

    Private Sub mDoc_BeginPrint(sender As Object, e As PrintEventArgs) Handles mDoc.BeginPrint
        mPage = 0
    End Sub

    ' Mono's preview draws each page on portrait paper whatever Landscape says: a landscape page is previewed on the
    ' paper turned (printed, its page stays landscape).
    Private Sub mDoc_QueryPageSettings(sender As Object, e As QueryPageSettingsEventArgs) Handles mDoc.QueryPageSettings
        If mDoc.PrintController.IsPreview AndAlso e.PageSettings.Landscape Then
            e.PageSettings.PaperSize = New PaperSize(e.PageSettings.PaperSize.PaperName, e.PageSettings.PaperSize.Height, e.PageSettings.PaperSize.Width)
            e.PageSettings.Landscape = False
        End If
    End Sub

    Private Sub mDoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles mDoc.PrintPage
        Dim g As Graphics = e.Graphics
        ' Printed: points, not millimetres: Mono's printer graphics place and clip text in points whatever the page unit.
        ' The margin (10 mm) and the cells' 0.1 mm become points. The preview's page (a bitmap of 1/100 inch pixels)
        ' keeps its default unit, where Mono places and clips text right: they become 1/100 inch.
        Dim n As Single = If(mDoc.PrintController.IsPreview, 100, 72)
        If Not mDoc.PrintController.IsPreview Then g.PageUnit = GraphicsUnit.Point
        g.ResetTransform() ' Mono's printer hands each page the same graphics, last page's transform kept
        g.TranslateTransform(n * 10 / 25.4F, n * 10 / 25.4F)
        g.ScaleTransform(n / 254.0F, n / 254.0F)
        ' The page's fills, frames and shapes first, its texts after: no cell's fill hides an earlier cell's text.
        For Each iText As Boolean In {False, True}
            For Each c As c印刷_Cell In mPages(mPage)
                DrawCell(g, c, iText)
            Next
        Next
        mPage += 1
        e.HasMorePages = mPage < mPages.Count
    End Sub

    ''' <summary>
    ''' One cell: a line, a circle, an image, or a box (its back colour, its frame unless NoFrame); with iText its text
    ''' instead (prefix, Text1…Text3 a line each, suffix) placed by TextAlignH and TextAlignV.
    ''' </summary>
    Public Shared Sub DrawCell(ByVal g As Graphics, ByVal c As c印刷_Cell, ByVal iText As Boolean)
        If c.noShow Then Exit Sub
        Dim r As New Rectangle(c.left, c.top, c.width, c.height)
        If Not iText Then
            ' FrameBold: 0.05 mm, at least 0.2 mm (the straight line's standard 4 is 0.2 mm, a bold header's 8 is 0.4 mm).
            Using pen As New Pen(Color.Black, Math.Max(2, c.FrameBold / 2.0F))
                If c.AttrLineDot Then pen.DashStyle = Drawing2D.DashStyle.Dot
                If c.AttrLine OrElse c.AttrGraphLine OrElse c.AttrLineDot Then
                    ' A negative height slashes the box below its top (年額レポート's 合計 row), bottom-left to top-right.
                    If c.height < 0 Then
                        g.DrawLine(pen, c.left, c.top - c.height, c.left + c.width, c.top)
                    Else
                        g.DrawLine(pen, c.left, c.top, c.left + c.width, c.top + c.height)
                    End If
                ElseIf c.AttrCircle Then
                    g.DrawEllipse(pen, r)
                ElseIf c.AttrHardCopy Then
                    If c.img_savedIndex >= 0 AndAlso c.img_savedIndex < m印刷処理.ImagePrintingList.Count AndAlso m印刷処理.ImagePrintingList(c.img_savedIndex) IsNot Nothing Then
                        g.DrawImage(m印刷処理.ImagePrintingList(c.img_savedIndex), r)
                    End If
                Else
                    If Not c.FrameOnly AndAlso c.BackColor.ToArgb <> Color.White.ToArgb Then
                        Using b As New SolidBrush(c.BackColor) : g.FillRectangle(b, r) : End Using
                    End If
                    If Not c.NoFrame Then g.DrawRectangle(pen, r)
                End If
            End Using
            Exit Sub
        End If
        If c.AttrLine OrElse c.AttrGraphLine OrElse c.AttrLineDot OrElse c.AttrCircle OrElse c.AttrHardCopy Then Exit Sub
        ' A blank line, a text's or one inside it, takes a zero-width space: Mono lays a line of white space alone out far
        ' too tall under the scaled page (the weekly plan's padding line would push a service's name out of its box; 計画書(2)'s
        ' empty 課題 heading line would push the 課題 below its row).
        Dim text As String = String.Join(vbCrLf, {c.Text1, c.Text2, c.Text3}.Where(Function(t) Not String.IsNullOrEmpty(t)).SelectMany(Function(t) Split(Replace(t, vbCrLf, vbLf), vbLf)).Select(Function(t) If(t.Trim() = "", t & ChrW(&H200B), t)))
        If text = "" AndAlso c.prefix = "" AndAlso c.Suffix = "" Then Exit Sub
        text = c.prefix & text & c.Suffix
        ' A text keeps its trailing spaces: they keep a right-aligned amount off its frame (年額レポート, the invoice's 円).
        Dim f As New StringFormat(StringFormatFlags.MeasureTrailingSpaces)
        f.Alignment = CType(c.TextAlignH, StringAlignment)
        f.LineAlignment = If(c.NoTextalignV, StringAlignment.Near, CType(c.TextAlignV, StringAlignment))
        ' The font's points become 0.1 mm: one point is 0.3528 mm. A cell made without the list (New c印刷_Cell) has no
        ' font set: it takes the defaults the list's constructor gives (ＭＳ ゴシック, 8).
        Dim size As Single = If(0 < c.Fontsize, c.Fontsize, 8)
        Dim sized = Function(pt As Single) New Font(If(c.FontName, "ＭＳ ゴシック"), pt * 3.528F, If(c.FontBold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.World)
        Dim fnt As Font = sized(size)
        Dim box As New RectangleF(c.left + c.AdjTextLeft, c.top + c.AdjTextTop, c.width, c.height)
        ' A cell with no room for a wrapped line keeps each line of its text on one, at its size, past the cell's edges
        ' where it is wider; only a cell given a MinFontSize (the cell's text options) shrinks such a line, half a point
        ' at a time, down to that size. A cell 0 or 1 wide is an anchor: its text begins there, or ends there if right-aligned;
        ' a cell 0 high is one its text stands on, whatever its vertical alignment (報告連絡's header above its underlines).
        ' A line's height from the font itself: Mono's printer graphics (points) give GetHeight(g) too small.
        If c.width <= 1 OrElse c.height < (text.Split(CChar(vbLf)).Length + 1) * fnt.Size * fnt.FontFamily.GetLineSpacing(fnt.Style) / fnt.FontFamily.GetEmHeight(fnt.Style) Then
            f.FormatFlags = f.FormatFlags Or StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
            Do While c.MinFontSize > 0 AndAlso size > c.MinFontSize AndAlso c.width < g.MeasureString(text, fnt, PointF.Empty, f).Width
                size -= 0.5F
                fnt.Dispose()
                fnt = sized(size)
            Loop
        End If
        If c.width <= 1 Then
            Dim w As Single = g.MeasureString(text, fnt, PointF.Empty, f).Width
            box = New RectangleF(If(f.Alignment = StringAlignment.Far, box.Right - w, box.Left), box.Top, w, box.Height)
            f.Alignment = StringAlignment.Near
        End If
        If c.height = 0 Then
            Dim h As Single = g.MeasureString(text, fnt, PointF.Empty, f).Height
            box = New RectangleF(box.Left, box.Top - h, box.Width, h)
            f.LineAlignment = StringAlignment.Near
        End If
        Using b As New SolidBrush(c.FontColor)
            g.DrawString(text, fnt, b, box, f)
        End Using
        fnt.Dispose()
    End Sub
End Class
