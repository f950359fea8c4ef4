Imports FCLib

Partial Module m印刷処理
    ''' <summary>A text cell of the page (font ＭＳ ゴシック unless given), framed or not.</summary>
    Public Function AddCell(ByVal page As List(Of c印刷_Cell), ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal text As String, ByVal size As Integer,
                            Optional ByVal is枠 As Boolean = True, Optional ByVal align As en.印刷セル_テキスト印刷位置 = en.印刷セル_テキスト印刷位置.左詰め, Optional ByVal font As String = "ＭＳ ゴシック") As c印刷_Cell
        Dim c As New c印刷_Cell(page, x, y, w, h, Color.White, text, font, size)
        c.NoFrame = Not is枠
        c.TextAlignH = align
        c.TextAlignV = en.印刷セル_テキスト印刷位置.中央
        If is枠 AndAlso align = en.印刷セル_テキスト印刷位置.左詰め Then c.AdjTextLeft = 15
        Return c
    End Function

    ''' <summary>
    ''' The pages of a list, each with the title at its top, the print date at its right and "n / N" at its foot,
    ''' added to PrintDataListOfList as many times as the dialog's copies (PropRes.DlgPrintBusu).
    ''' </summary>
    Public Sub Add一覧表ページ(ByVal iPages As List(Of List(Of c印刷_Cell)), ByVal iTitle As String, ByVal i印刷日付 As Date)
        Dim w As Integer = PrintableSize.Width, h As Integer = PrintableSize.Height
        For i As Integer = 0 To iPages.Count - 1
            AddCell(iPages(i), 0, 0, w, 80, iTitle, 14, False, en.印刷セル_テキスト印刷位置.中央)
            AddCell(iPages(i), w - 600, 0, 600, 80, "印刷日　" & fc.d日付関係.和暦YMD(i印刷日付), 9, False, en.印刷セル_テキスト印刷位置.右詰め)
            AddCell(iPages(i), 0, h - 60, w, 60, (i + 1) & " / " & iPages.Count, 9, False, en.印刷セル_テキスト印刷位置.中央)
        Next
        For n As Integer = 1 To Math.Max(1, PropRes.DlgPrintBusu)
            PrintDataListOfList.AddRange(iPages)
        Next
    End Sub
End Module
