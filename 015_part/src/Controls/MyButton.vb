' The button keeps three flags (selected, pointer over, pressed) that mouse, focus and text
' handlers update before invalidating. OnPaint maps the resulting Status to one of four colour
' sets and draws it with Draw3D. Mouse clicks and Enter or Space all reach OnClick, which decides
' between cancel, _MyClick and _MyUnClick.
Imports System.Drawing

''' <summary>A hand-drawn 3D button with colours for each state (通常, フォーカス (mouse over), 選択中, 無効).
''' _MyClicking lets a handler cancel a click, _MyClick follows it. An on/off button (ON_OFF_保持, or one
''' whose _MyUnClick is handled) turns its selection over on each click: _MyClick on, _MyUnClick off.
''' _MyPainting comes before each drawing; a handler that draws the face itself sets IsNoDisp.</summary>
Partial Public Class MyButton
    Inherits Control

    Public Event _MyClicking(sender As MyButton, ByRef isCancel As Boolean)
    Public Event _MyClick(sender As Object, e As EventArgs)
    Public Event _MyUnClick(sender As Object, e As EventArgs)
    Public Event _MyFocus(sender As MyButton, isOn As Boolean)
    Public Event _MyPainting(sender As MyButton, g As Graphics, Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)

    Public Property _Myボタンタイプ As en.ButtonType
    Public Property _My文字表示位置 As en.文字列表示位置 = en.文字列表示位置.中央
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

    ''' <summary>
    ''' The selection flag persists between clicks; the over and down flags follow the mouse only.
    ''' </summary>
    Private mIs選択状態, mIsOver, mIsDown As Boolean

    Public Sub New()
        ' Selectable lets the button take focus and so receive the Enter and Space keys.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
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
            ' Setting the selection repaints so the 選択中 colours show or clear immediately.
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

    ''' <summary>The state the button is drawn in.</summary>
    Public ReadOnly Property Status As en.ボタン_表示状態
        Get
            ' The checks run in priority order. Disabled beats pressed, then selected, then mouse
            ' over, then focus. For example, a selected button under the pointer is drawn as 選択状態.
            If Not Enabled Then Return en.ボタン_表示状態.無効
            If mIsDown Then Return en.ボタン_表示状態.ボタン_押下状態
            If mIs選択状態 Then Return en.ボタン_表示状態.選択状態
            If mIsOver Then Return en.ボタン_表示状態.マウスが上にある
            Return If(Focused, en.ボタン_表示状態.フォーカス中, en.ボタン_表示状態.通常)
        End Get
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        ' A handler attached to _MyUnClick makes the button on/off even when its type is not
        ' ON_OFF_保持.
        Dim isOnOff As Boolean = _Myボタンタイプ = en.ButtonType.ON_OFF_保持 OrElse _MyUnClickEvent IsNot Nothing
        ' A selected plain button with _MyIs選択中ダブルクリック不可 ignores further clicks without raising
        ' any event.
        If mIs選択状態 AndAlso _MyIs選択中ダブルクリック不可 AndAlso Not isOnOff Then Return
        Dim isCancel As Boolean = False
        RaiseEvent _MyClicking(Me, isCancel)
        If isCancel Then Return
        ' The standard Click is raised only after no _MyClicking handler cancelled.
        MyBase.OnClick(e)
        ' The toggle flips before the event is chosen. Off to on therefore raises _MyClick and on
        ' to off raises _MyUnClick; a plain button always raises _MyClick.
        If isOnOff Then _MyIs選択状態 = Not mIs選択状態
        If isOnOff AndAlso Not mIs選択状態 Then
            RaiseEvent _MyUnClick(Me, e)
        Else
            RaiseEvent _MyClick(Me, e)
        End If
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        ' Keyboard presses take the same path as a mouse click, including the cancel check.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Space Then OnClick(EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        mIsOver = True : Invalidate() : MyBase.OnMouseEnter(e)
        RaiseEvent _MyFocus(Me, True)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        ' Clearing the pressed flag here keeps a press dragged off the button from staying drawn
        ' as pressed.
        mIsOver = False : mIsDown = False : Invalidate() : MyBase.OnMouseLeave(e)
        RaiseEvent _MyFocus(Me, False)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        mIsDown = True : Invalidate() : MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        mIsDown = False : Invalidate() : MyBase.OnMouseUp(e)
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
        Dim st As en.ボタン_表示状態 = Status, isNoDisp As Boolean = False
        ' The state is passed by value, so a handler sees it but cannot change which colours are
        ' used.
        RaiseEvent _MyPainting(Me, e.Graphics, st, isNoDisp, New Collection)
        If isNoDisp Then Return
        Dim d As g3D_Data
        Select Case st
            Case en.ボタン_表示状態.無効 : d = Face(_My無効_表面色, _My無効_左上枠色, _My無効_右下枠色, Text, _My無効_文字色, _My文字表示位置)
            ' Pressed and selected share the 選択中 colours.
            Case en.ボタン_表示状態.選択状態, en.ボタン_表示状態.ボタン_押下状態 : d = Face(_My選択中_表面色, _My選択中_左上枠色, _My選択中_右下枠色, Text, _My選択中_文字色, _My文字表示位置)
            Case en.ボタン_表示状態.通常 : d = Face(_My通常_表面色, _My通常_左上枠色, _My通常_右下枠色, Text, _My通常_文字色, _My文字表示位置)
            ' Mouse over and focused both fall here and use the フォーカス colours.
            Case Else : d = Face(_Myフォーカス_表面色, _Myフォーカス_左上枠色, _Myフォーカス_右下枠色, Text, _Myフォーカス_文字色, _My文字表示位置)
        End Select
        Draw3D(e.Graphics, ClientRectangle, d, If(_My文字列フォント, Font))
    End Sub
End Class
