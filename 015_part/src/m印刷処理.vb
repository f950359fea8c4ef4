Imports FCLib

''' <summary>
''' The GDI print of the screens: each print lays its pages out as lists of c印刷_Cell in PrintDataListOfList
''' (units of 0.1 mm inside the margins; PrintableSize follows the direction of the last c印刷プレビュー made),
''' then c印刷プレビュー shows and prints them.
''' </summary>
Module m印刷処理
    Public PrintDataListOfList As New List(Of List(Of c印刷_Cell))
    Public PrintableSize As New Size(1900, 2770)
    ''' <summary>The images of the cells (AttrHardCopy), by the index a cell keeps.</summary>
    Public ImagePrintingList As New List(Of Image)

    ''' <summary>
    ''' A text cell of several lines: 見出し (the caption) and 本文 (the body), one line an element.
    ''' </summary>
    Public Class c複数行
        Public 見出し() As String = {}
        Public 本文() As String = {}
        Private m行数 As Integer = -1
        ''' <summary>
        ''' The last line's index (the lines stand from 1) of the longer of 見出し and 本文, unless a print
        ''' sets the count itself.
        ''' </summary>
        Public Property 行数 As Integer
            Get
                Return If(m行数 < 0, Math.Max(If(見出し, {}).Length, If(本文, {}).Length) - 1, m行数)
            End Get
            Set(value As Integer)
                m行数 = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The text cut into lines of at most i文字数 characters, at each i区切り too; the lines stand from index 1
    ''' (index 0 is empty).
    ''' </summary>
    Public Function MakeSentence(ByVal iStr As String, ByVal i文字数 As Integer, Optional ByVal i区切り As String = vbCrLf, Optional ByVal is予備 As Boolean = True) As String()
        Dim ret As New List(Of String) From {""}
        For Each 行 As String In Split(If(iStr, ""), i区切り)
            Do
                ret.Add(Left(行, Math.Max(1, i文字数)))
                行 = Mid(行, Math.Max(1, i文字数) + 1)
            Loop While 行 <> ""
        Next
        Return ret.ToArray
    End Function

    Public Function SenteceToString(ByVal iStr As String, ByVal i文字数 As Integer) As String
        Return String.Join(vbCrLf, MakeSentence(iStr, i文字数, vbCrLf).Skip(1))
    End Function

    ''' <summary>
    ''' The rows in pages: a row takes as many lines as its longest cell; the first page holds i最初の行数 lines,
    ''' the others i行数. A row longer than a page stands alone on one.
    ''' </summary>
    Public Function ChangePageList(ByVal iRows As List(Of List(Of c複数行)), ByVal i最初の行数 As Integer, ByVal i行数 As Integer) As List(Of List(Of List(Of c複数行)))
        Dim ret As New List(Of List(Of List(Of c複数行)))
        Dim page As New List(Of List(Of c複数行))
        Dim 残り As Integer = i最初の行数
        For Each row As List(Of c複数行) In iRows
            Dim n As Integer = If(row.Count = 0, 0, row.Max(Function(c) c.行数))
            If n > 残り AndAlso page.Count > 0 Then
                ret.Add(page)
                page = New List(Of List(Of c複数行))
                残り = i行数
            End If
            page.Add(row)
            残り -= n
        Next
        If page.Count > 0 Then ret.Add(page)
        Return ret
    End Function

    ''' <summary>
    ''' With the option of the print set (1), the name is blacked out.
    ''' </summary>
    Public Function ConvertSecretString(ByVal i抑止 As Object, ByVal iStr As String, ByVal iMode As Integer) As String
        If fc.ToInt(i抑止, False) = 0 OrElse String.IsNullOrEmpty(iStr) Then Return iStr
        Return New String("■"c, iStr.Length)
    End Function

    Public Function AddImagePrintingList(ByVal img As Image, Optional ByVal isDispose禁止 As Boolean = False) As Integer
        ImagePrintingList.Add(If(isDispose禁止 OrElse img Is Nothing, img, CType(img.Clone, Image)))
        Return ImagePrintingList.Count - 1
    End Function

    ''' <summary>
    ''' A copy of the main frame's screen, kept as fc._印刷ビットマップ_データ for a print that adds it; with
    ''' isPrint it is printed at once.
    ''' </summary>
    Public Sub 画面ハードコピー(ByVal isPrint As Boolean)
        Dim frm As Form = Run.メインフレームForm
        If frm Is Nothing OrElse frm.ClientSize.Width <= 0 OrElse frm.ClientSize.Height <= 0 Then Exit Sub
        Dim bmp As New Bitmap(frm.ClientSize.Width, frm.ClientSize.Height)
        ' From the screen: Mono's DrawToBitmap draws the frame's own background alone, none of its child windows.
        ' The client area only: the frame's outer size from its location takes in the screen below and right of it.
        Using g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(frm.PointToScreen(Point.Empty), Point.Empty, frm.ClientSize)
        End Using
        fc._印刷ビットマップ_データ = bmp
        If Not isPrint Then Exit Sub
        PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim pv As New c印刷プレビュー(en.印刷_方向.横, "画面ハードコピー")
        Dim page As New List(Of c印刷_Cell)
        Dim cell As New c印刷_Cell(page, bmp, 0, 0, PrintableSize.Width, PrintableSize.Height, True)
        PrintDataListOfList.Add(page)
        pv.Show(0, 0)
    End Sub
End Module
