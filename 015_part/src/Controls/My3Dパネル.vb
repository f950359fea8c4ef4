' The panel draws itself in OnPaint. It first raises _MyPainting so a handler can take over.
' Otherwise it builds a face from the 通常 colours and the caption, and draws it with Draw3D.
' Setting the caption repaints at once.
Imports System.Drawing

''' <summary>A panel drawn as a 3D face with a caption (_My文字列); _Myパネル形状 平面 draws it flat.</summary>
Partial Public Class My3Dパネル
    Inherits Panel

    ''' <summary>Before each drawing; a handler that draws the panel itself sets IsNoDisp.</summary>
    Public Event _MyPainting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)

    Public Property _Myパネル形状 As en.PanelType
    Public Property _My文字表示位置 As en.文字列表示位置 = en.文字列表示位置.中央
    Public Property _My文字列フォント As Font
    Public Property _My通常_表面色 As Color = Color.White
    Public Property _My通常_文字色 As Color = Color.Black
    Public Property _My通常_左上枠色 As Color = Color.White
    Public Property _My通常_右下枠色 As Color = Color.Gray

    Public Sub New()
        ' With double buffering and user painting, OnPaint draws everything; ResizeRedraw repaints
        ' the whole face on resize.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property _My文字列 As String
        Get
            Return Text
        End Get
        Set(value As String)
            ' Invalidate is needed because the face is drawn from Text only in OnPaint.
            Text = value : Invalidate()
        End Set
    End Property

    Public Property _Myツールチップ As String
        Get
            Return Tip.GetToolTip(Me)
        End Get
        Set(value As String)
            Tip.SetToolTip(Me, value)
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim isNoDisp As Boolean = False
        ' The collection is a fresh temporary, so whatever a handler assigns to it is not read
        ' afterwards.
        RaiseEvent _MyPainting(Me, e.Graphics, isNoDisp, New Collection)
        If isNoDisp Then Return
        ' For 平面 the surface colour is also used for both frame colours, so no bevel shows.
        ' Without _My文字列フォント the control's Font is used.
        If _Myパネル形状 = en.PanelType.平面 Then
            Draw3D(e.Graphics, ClientRectangle, Face(_My通常_表面色, _My通常_表面色, _My通常_表面色, Text, _My通常_文字色, _My文字表示位置), If(_My文字列フォント, Font))
        Else
            Draw3D(e.Graphics, ClientRectangle, Face(_My通常_表面色, _My通常_左上枠色, _My通常_右下枠色, Text, _My通常_文字色, _My文字表示位置), If(_My文字列フォント, Font))
        End If
    End Sub
End Class
