Imports System.Drawing

''' <summary>A pie chart: each of Items is a slice, its share of their total, drawn clockwise from the top in
''' its colour on _MyBackColor. No items (or a total of 0) draw no pie.</summary>
Partial Public Class My円グラフ
    Inherits Control

    Public Class 円グラフItem
        Public ReadOnly 値 As Double, 色 As Color

        Public Sub New(値 As Double, 色 As Color)
            Me.値 = 値 : Me.色 = 色
        End Sub
    End Class

    Private mItems As List(Of 円グラフItem)

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property _MyBackColor As Color
        Get
            Return BackColor
        End Get
        Set(value As Color)
            BackColor = value
        End Set
    End Property

    Public Property Items As List(Of 円グラフItem)
        Get
            Return mItems
        End Get
        Set(value As List(Of 円グラフItem))
            mItems = value : Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim total As Double = If(mItems Is Nothing, 0, mItems.Sum(Function(i) i.値))
        If total <= 0 Then Return
        Dim d As Integer = Math.Min(Width, Height) - 2
        Dim r As New Rectangle((Width - d) \ 2, (Height - d) \ 2, d, d), start As Single = -90
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        For Each i As 円グラフItem In mItems
            Dim sweep As Single = CSng(360 * i.値 / total)
            Using b As New SolidBrush(i.色) : e.Graphics.FillPie(b, r, start, sweep) : End Using
            start += sweep
        Next
    End Sub
End Class
