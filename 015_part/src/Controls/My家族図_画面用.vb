Imports System.Drawing

''' <summary>The family diagram, drawn by hand with the mouse (left button draws, right button clears).
''' m家族図Data holds the strokes as text: one stroke a line, its points "x,y" parted by spaces.
''' Data2Screen shows such text (isChanged: counts as a change); a drawing raises _MyChanged.</summary>
Partial Public Class My家族図_画面用
    Inherits UserControl

    Public Event _MyChanged(sender As Object, e As EventArgs)
    Public m家族図Data As String = ""
    Private mStroke As List(Of Point)

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Sub Data2Screen(data As String, isChanged As Boolean)
        m家族図Data = If(data, "")
        Invalidate()
        If isChanged Then RaiseEvent _MyChanged(Me, EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Right Then Data2Screen("", True) Else mStroke = New List(Of Point) From {e.Location}
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If mStroke Is Nothing Then Return
        mStroke.Add(e.Location) : Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If mStroke Is Nothing OrElse mStroke.Count < 2 Then mStroke = Nothing : Return
        Dim line As String = String.Join(" ", mStroke.Select(Function(p) p.X & "," & p.Y))
        mStroke = Nothing
        Data2Screen(If(m家族図Data = "", line, m家族図Data & vbLf & line), True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim strokes = m家族図Data.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Split(" "c).Select(Function(p) New Point(Val(p.Split(","c)(0)), Val(p.Split(","c).Last))).ToArray).ToList
        If mStroke IsNot Nothing Then strokes.Add(mStroke.ToArray)
        For Each s As Point() In strokes.Where(Function(x) x.Length > 1)
            e.Graphics.DrawLines(Pens.Black, s)
        Next
    End Sub
End Class
