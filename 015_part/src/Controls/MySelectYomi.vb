' Eleven buttons share one selection: a click goes through SelectYomi, which stores the index,
' marks only the matching button as selected and raises _MySelectYomi, while a call from code
' skips the event. Each unselected button, as it paints, asks the host for its colours through
' _MySelectYomiColor, with its current colours passed in as defaults. OnResize splits the width
' into eleven equal strips.
Imports System.Drawing

''' <summary>The kana index of a name list: 全 (0), あ (1) … わ (10), as fc.get__よみインデックス counts them.
''' A click picks one (_よみIndex) and raises _MySelectYomi.</summary>
Partial Public Class MySelectYomi
    Inherits UserControl

    Public Event _MySelectYomi(Index As Integer)
    ''' <summary>Asks the colours of the buttons not picked.</summary>
    Public Event _MySelectYomiColor(ByRef o表面色 As Color, ByRef o明影色 As Color, ByRef o暗影色 As Color)

    ''' <summary>
    ''' The bound 10 gives indices 0 to 10, one button for each character of the label string.
    ''' </summary>
    Private ReadOnly mButtons(10) As MyButton
    Private mIndex As Integer

    Public Sub New()
        For i As Integer = 0 To 10
            mButtons(i) = New MyButton With {._My文字列 = "全あかさたなはまやらわ".Substring(i, 1), .Tag = i, .TabStop = False}
            ' The Tag carries the index, so one shared lambda can tell which button was clicked;
            ' passing True makes a click raise _MySelectYomi.
            AddHandler mButtons(i)._MyClick, Sub(s, e) SelectYomi(CInt(CType(s, MyButton).Tag), True)
            AddHandler mButtons(i)._MyPainting, AddressOf Button_Painting
        Next
        Controls.AddRange(mButtons)
        ' The control starts on 全 (index 0) without raising the event.
        SelectYomi(0)
    End Sub

    Public ReadOnly Property _よみIndex As Integer
        Get
            Return mIndex
        End Get
    End Property

    ''' <summary>Picks the index; with isEvent (a click) _MySelectYomi follows.</summary>
    Public Sub SelectYomi(index As Integer, Optional isEvent As Boolean = False)
        mIndex = index
        For i As Integer = 0 To 10
            ' An index outside 0 to 10 is still stored, but no button shows as selected.
            mButtons(i)._MyIs選択状態 = (i = index)
        Next
        If isEvent Then RaiseEvent _MySelectYomi(index)
    End Sub

    Private Sub Button_Painting(sender As MyButton, g As Graphics, Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
        ' The selected button keeps its own colours.
        If sender._MyIs選択状態 Then Return
        ' The current colours are handed over ByRef, so a handler that changes nothing leaves them
        ' as they are.
        Dim f As Color = sender._My通常_表面色, l As Color = sender._My通常_左上枠色, d As Color = sender._My通常_右下枠色
        RaiseEvent _MySelectYomiColor(f, l, d)
        sender._My通常_表面色 = f : sender._My通常_左上枠色 = l : sender._My通常_右下枠色 = d
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        ' This guards a resize that comes before the constructor has filled the array.
        If mButtons(10) Is Nothing Then Return
        Dim w As Double = ClientSize.Width / 11
        For i As Integer = 0 To 10
            ' Each edge is rounded on its own, so the widths add up exactly: at width 100, w is
            ' about 9.09, button 0 spans 0–9, button 1 spans 9–18, and the last button ends at
            ' 100.
            mButtons(i).SetBounds(CInt(i * w), 0, CInt((i + 1) * w) - CInt(i * w), ClientSize.Height)
        Next
    End Sub
End Class
