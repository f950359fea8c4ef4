Imports System.Drawing

''' <summary>A panel drawn as a 3D face with a caption (_My文字列); _Myパネル形状 picks raised or flat.</summary>
Partial Public Class My3Dパネル
    Inherits Panel

    Public Property _Myパネル形状 As Integer
    Public Property _My文字表示位置 As Integer
    Public Property _My文字列フォント As Font
    Public Property _My通常_表面色 As Color = Color.White
    Public Property _My通常_文字色 As Color = Color.Black
    Public Property _My通常_左上枠色 As Color = Color.White
    Public Property _My通常_右下枠色 As Color = Color.Gray

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property _My文字列 As String
        Get
            Return Text
        End Get
        Set(value As String)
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
        Draw3D(e.Graphics, ClientRectangle, _My通常_表面色, _My通常_左上枠色, _My通常_右下枠色, Text, If(_My文字列フォント, Font), _My通常_文字色)
    End Sub
End Class
