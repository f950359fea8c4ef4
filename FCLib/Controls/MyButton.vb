Imports System.Drawing

''' <summary>A hand-drawn 3D button: colours for each state (通常, フォーカス, 選択中, 無効);
''' _MyClicking lets a handler cancel the click, _MyClick follows it.</summary>
Partial Public Class MyButton
    Inherits Control

    Public Event _MyClicking(sender As MyButton, ByRef isCancel As Boolean)
    Public Event _MyClick(sender As Object, e As EventArgs)

    Public Property _Myボタンタイプ As Integer
    Public Property _My文字表示位置 As Integer
    Public Property _My文字列フォント As Font
    Public Property _MyIs選択中ダブルクリック不可 As Boolean
    Public Property _My通常_表面色 As Color = Color.White
    Public Property _My通常_文字色 As Color = Color.Black
    Public Property _My通常_左上枠色 As Color = Color.White
    Public Property _My通常_右下枠色 As Color = Color.Gray
    Public Property _Myフォーカス_表面色 As Color = Color.White
    Public Property _Myフォーカス_文字色 As Color = Color.Black
    Public Property _Myフォーカス_左上枠色 As Color = Color.White
    Public Property _Myフォーカス_右下枠色 As Color = Color.Gray
    Public Property _My選択中_表面色 As Color = Color.Gray
    Public Property _My選択中_文字色 As Color = Color.White
    Public Property _My選択中_左上枠色 As Color = Color.Gray
    Public Property _My選択中_右下枠色 As Color = Color.White
    Public Property _My無効_表面色 As Color = Color.White
    Public Property _My無効_文字色 As Color = Color.Gray
    Public Property _My無効_左上枠色 As Color = Color.White
    Public Property _My無効_右下枠色 As Color = Color.Gray

    Private mIs選択状態 As Boolean
    Private mIsMouseOver As Boolean

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>The caption is the control's Text.</summary>
    Public Property _My文字列 As String
        Get
            Return Text
        End Get
        Set(value As String)
            Text = value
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

    Public Property _Myツールチップ As String
        Get
            Return Tip.GetToolTip(Me)
        End Get
        Set(value As String)
            Tip.SetToolTip(Me, value)
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        If mIs選択状態 AndAlso _MyIs選択中ダブルクリック不可 Then Return
        Dim isCancel As Boolean = False
        RaiseEvent _MyClicking(Me, isCancel)
        If isCancel Then Return
        MyBase.OnClick(e)
        RaiseEvent _MyClick(Me, e)
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Space Then OnClick(EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        mIsMouseOver = True : Invalidate() : MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        mIsMouseOver = False : Invalidate() : MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        Invalidate() : MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        Invalidate() : MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        Invalidate() : MyBase.OnLostFocus(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim f As Font = If(_My文字列フォント, Font), r As Rectangle = ClientRectangle
        If Not Enabled Then
            Draw3D(e.Graphics, r, _My無効_表面色, _My無効_左上枠色, _My無効_右下枠色, Text, f, _My無効_文字色)
        ElseIf mIs選択状態 Then
            Draw3D(e.Graphics, r, _My選択中_表面色, _My選択中_左上枠色, _My選択中_右下枠色, Text, f, _My選択中_文字色)
        ElseIf Focused OrElse mIsMouseOver Then
            Draw3D(e.Graphics, r, _Myフォーカス_表面色, _Myフォーカス_左上枠色, _Myフォーカス_右下枠色, Text, f, _Myフォーカス_文字色)
        Else
            Draw3D(e.Graphics, r, _My通常_表面色, _My通常_左上枠色, _My通常_右下枠色, Text, f, _My通常_文字色)
        End If
    End Sub
End Class
