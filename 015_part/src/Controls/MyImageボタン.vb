Imports System.Drawing

''' <summary>A button drawn from images, one for each state (通常, フォーカス, クリック, 選択, 無効);
''' _MyClicking lets a handler cancel the click, _MyClick follows it.</summary>
Partial Public Class MyImageボタン
    Inherits Control

    Public Event _MyClicking(sender As Object, ByRef isCancel As Boolean)
    Public Event _MyClick(sender As Object, e As EventArgs)

    Public Property _Myボタンタイプ As en.ButtonType
    Public Property _Myボタン現在状態 As en.ボタン_表示状態
    Public Property _Myイメージ_通常 As Image
    Public Property _Myイメージ_フォーカス As Image
    Public Property _Myイメージ_クリック As Image
    Public Property _Myイメージ_選択 As Image
    Public Property _Myイメージ_無効 As Image
    Private mIs選択状態, mIsOver, mIsDown As Boolean

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property _My文字列 As String
        Get
            Return Text
        End Get
        Set(value As String)
            Text = value : Invalidate()
        End Set
    End Property

    Public Property _MyIs選択状態 As Boolean
        Get
            Return mIs選択状態
        End Get
        Set(value As Boolean)
            mIs選択状態 = value : Invalidate()
        End Set
    End Property

    Public Property _MyToolTip As String
        Get
            Return Tip.GetToolTip(Me)
        End Get
        Set(value As String)
            Tip.SetToolTip(Me, value)
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        Dim isCancel As Boolean = False
        RaiseEvent _MyClicking(Me, isCancel)
        If isCancel Then Return
        MyBase.OnClick(e)
        RaiseEvent _MyClick(Me, e)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        mIsOver = True : Invalidate() : MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        mIsOver = False : mIsDown = False : Invalidate() : MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        mIsDown = True : Invalidate() : MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        mIsDown = False : Invalidate() : MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim st As en.ボタン_表示状態 = If(Not Enabled, en.ボタン_表示状態.無効, If(mIsDown, en.ボタン_表示状態.ボタン_押下状態, If(mIs選択状態, en.ボタン_表示状態.選択状態, If(mIsOver, en.ボタン_表示状態.マウスが上にある, en.ボタン_表示状態.通常))))
        Dim img As Image = If(Not Enabled, _Myイメージ_無効, If(mIsDown, _Myイメージ_クリック, If(mIs選択状態, _Myイメージ_選択, If(mIsOver, _Myイメージ_フォーカス, _Myイメージ_通常))))
        If img Is Nothing Then img = _Myイメージ_通常
        If img IsNot Nothing Then e.Graphics.DrawImage(img, ClientRectangle)
        PaintText(e.Graphics, st)
    End Sub

    ''' <summary>The caption over the image, in the state st. The button images are not to be had (their resources
    ''' are blank placeholders): a button with no caption of its own and only such an image shows the name its designer
    ''' gave it (My維持管理 → 維持管理, My利用者ボタン → 利用者).</summary>
    Protected Overridable Sub PaintText(g As Graphics, st As en.ボタン_表示状態)
        Dim caption As String = Text
        If caption = "" AndAlso (_Myイメージ_通常 Is Nothing OrElse _Myイメージ_通常.Width <= 16) AndAlso Name Like "My?*" AndAlso Not Mid(Name, 3) Like "*[A-Za-z0-9]*" Then caption = Mid(Name, 3).Replace("ボタン", "")
        If caption <> "" Then TextRenderer.DrawText(g, caption, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class
