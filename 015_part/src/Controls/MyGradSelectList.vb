' Shows a window of List through a set of row buttons: MakeRows makes as many as the height takes,
' and row r shows the entry m行頭Index + r. The scroll bar and _My行頭Index track each other: the
' setter moves the bar and the bar's Scroll event calls the setter. Changes to List show only
' after Refresh or EndUpadte, which resets the scroll range and brings m行頭Index back into range.
' Row_Painting draws each row from its entry and state; Row_Click selects through ListIndex, which
' scrolls the entry into sight and raises _MyListClick.
Imports System.Drawing

''' <summary>A list drawn as rows of MyButtons (MyButton1..MyButton<_My行数>) on a gradient face, with a
''' scroll bar. List holds the cComboData entries, each shown as its texts at their positions;
''' _My行頭Index is the entry in the first row (-1: none), ListIndex the one selected.
''' A click raises _MyListClicking (which may cancel), then _MyListClick; _MyPainting lets a handler draw a row.</summary>
Partial Public Class MyGradSelectList
    Inherits UserControl

    Public Event _MyListClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
    Public Event _MyListClick(Index As Integer, ByRef obj As cComboData)
    Public Event _MyListDoubleClick(Index As Integer, ByRef obj As cComboData)
    Public Event _MyPainting(sender As MyButton, g As Graphics, Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)

    Public Property _MyIs有効_ホイール As Boolean
    Public Property _My行表示_無変化 As Boolean
    Public Property _Isマウスオーバー時の強制フォーカス禁止 As Boolean
    Public Property _My通常_表面明色 As Color = Color.White
    Public Property _My通常_表面暗色 As Color = Color.Gainsboro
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
    ''' <summary>The entry under the last click, taken before the selection moves.</summary>
    Public Property BeforeClick_SelectedIndex As Integer = -1
    ''' <summary>
    ''' ListClear, ListAdd and ListDel edit it without redrawing.
    ''' </summary>
    Public ReadOnly Property List As New List(Of cComboData)

    ''' <summary>A flat face: both gradient colours.</summary>
    Public Property _My通常_表面色 As Color
        Get
            Return _My通常_表面明色
        End Get
        Set(value As Color)
            _My通常_表面明色 = value : _My通常_表面暗色 = value
        End Set
    End Property

    Private ReadOnly mScroll As New VScrollBar With {.Dock = DockStyle.Right}
    Private mRows As New List(Of MyButton)
    ''' <summary>
    ''' Row height 17 and gap 0 by default; -1 marks no first row and no selection.
    ''' </summary>
    Private m行の高さ As Integer = 17, m行間 As Integer, m行頭Index As Integer = -1, mListIndex As Integer = -1

    Public Sub New()
        Controls.Add(mScroll)
        ' User scrolling of the bar runs through the setter, which repaints the rows.
        AddHandler mScroll.Scroll, Sub(s, e) _My行頭Index = mScroll.Value
        MakeRows()
    End Sub

    Public ReadOnly Property _My行数 As Integer
        Get
            Return mRows.Count
        End Get
    End Property

    Public Property _My行の高さ As Integer
        Get
            Return m行の高さ
        End Get
        Set(value As Integer)
            ' At least 1, so MakeRows never divides by zero when the gap is 0.
            m行の高さ = Math.Max(value, 1) : MakeRows()
        End Set
    End Property

    Public Property _My行間 As Integer
        Get
            Return m行間
        End Get
        Set(value As Integer)
            m行間 = value : MakeRows()
        End Set
    End Property

    Public Property _Isスクロールバー非表示 As Boolean
        Get
            Return Not mScroll.Visible
        End Get
        Set(value As Boolean)
            mScroll.Visible = Not value : MakeRows()
        End Set
    End Property

    Public Property _My行頭Index As Integer
        Get
            Return m行頭Index
        End Get
        Set(value As Integer)
            ' The value is kept even outside the bar's range; the bar moves only for 0..Maximum.
            m行頭Index = value
            If value >= 0 AndAlso value <= mScroll.Maximum Then mScroll.Value = value
            Invalidate(True)
        End Set
    End Property

    ''' <summary>Selects an entry (-1: none); an entry selected by code raises _MyListClick too.</summary>
    Public Property ListIndex As Integer
        Get
            Return mListIndex
        End Get
        Set(value As Integer)
            ListIndexWithNoEvent = value
            ' Raised only for an entry in the list; -1 selects none without an event.
            If value >= 0 AndAlso value < List.Count Then RaiseEvent _MyListClick(value, List(value))
        End Set
    End Property

    ''' <summary>Selects an entry without an event, scrolling it into sight.</summary>
    Public Property ListIndexWithNoEvent As Integer
        Get
            Return mListIndex
        End Get
        Set(value As Integer)
            mListIndex = value
            ' Scrolls just enough: with 5 rows and the first row at 0, selecting 7 makes the first
            ' row 3 (rows show 3..7); selecting 1 while it is 3 makes it 1.
            If value >= 0 AndAlso value < m行頭Index Then m行頭Index = value
            If value >= 0 AndAlso value >= m行頭Index + mRows.Count Then m行頭Index = value - mRows.Count + 1
            _My行頭Index = m行頭Index
        End Set
    End Property

    Public Sub ListClear()
        List.Clear()
    End Sub

    Public Sub ListAdd(cd As cComboData)
        List.Add(cd)
    End Sub

    Public Sub BeginUpdate()
        SuspendLayout()
    End Sub

    ''' <summary>Ends a change of List: the first row shows the first entry when none did.</summary>
    Public Sub EndUpadte()
        ResumeLayout()
        Refresh()
    End Sub

    ''' <summary>Shows List as it is now (the callers end a change of List with EndUpadte or Refresh).</summary>
    Public Overrides Sub Refresh()
        ' With LargeChange equal to the row count, the bar stops when the last entry reaches the
        ' last row: 20 entries and 5 rows give Maximum 19 and a top value of 15.
        mScroll.Maximum = Math.Max(List.Count - 1, 0)
        mScroll.LargeChange = Math.Max(mRows.Count, 1)
        ' An empty list gets -1; a first row outside the list goes back to 0; one inside is kept.
        If List.Count = 0 Then m行頭Index = -1 Else If m行頭Index < 0 OrElse m行頭Index >= List.Count Then m行頭Index = 0
        _My行頭Index = m行頭Index
        MyBase.Refresh()
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e) : MakeRows()
    End Sub

    ''' <summary>As many rows as the height takes.</summary>
    Private Sub MakeRows()
        If mRows Is Nothing Then Return
        ' Height 100, row 17 and gap 3 make 5 rows; the rows stop short of a visible scroll bar.
        Dim n As Integer = Math.Max(1, ClientSize.Height \ (m行の高さ + m行間)), w As Integer = ClientSize.Width - If(mScroll.Visible, mScroll.Width, 0)
        Do While mRows.Count < n
            Dim b As New MyButton With {.Name = "MyButton" & (mRows.Count + 1), .TabStop = False}
            AddHandler b._MyPainting, AddressOf Row_Painting
            AddHandler b.Click, AddressOf Row_Click
            AddHandler b.DoubleClick, AddressOf Row_DoubleClick
            AddHandler b.MouseEnter, Sub(s, e) If Not _Isマウスオーバー時の強制フォーカス禁止 Then Focus()
            mRows.Add(b) : Controls.Add(b)
        Loop
        Do While mRows.Count > n
            ' Surplus rows are disposed from the end.
            mRows(n).Dispose() : mRows.RemoveAt(n)
        Loop
        For i As Integer = 0 To n - 1
            mRows(i).SetBounds(0, i * (m行の高さ + m行間), w, m行の高さ)
        Next
        mScroll.LargeChange = n
    End Sub

    Private Function IndexOf(row As Object) As Integer
        ' Row 2 with the first row at 3 is entry 5; with no first row, every row maps to -1.
        Return If(m行頭Index < 0, -1, m行頭Index + mRows.IndexOf(CType(row, MyButton)))
    End Function

    Private Sub Row_Painting(sender As MyButton, g As Graphics, Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
        IsNoDisp = True
        Dim i As Integer = IndexOf(sender)
        ' The gradient face from 表面明色 to 表面暗色 serves blank rows and any row the branches below do
        ' not restyle.
        Dim d As New g3D_Data With {.Isグラデーション = True, .開始_暗影色 = _My通常_表面明色, .終了_明影色 = _My通常_表面暗色, .明影色 = _My通常_左上枠色, .暗影色 = _My通常_右下枠色}
        If i < 0 OrElse i >= List.Count Then Draw3D(g, sender.ClientRectangle, d) : Return
        Dim cd As cComboData = List(i), drawn As Boolean = False, fore As Color = _My通常_文字色
        ' The selected entry is drawn selected whatever the mouse is doing.
        If i = mListIndex Then Status = en.ボタン_表示状態.選択状態
        ' A handler that sets drawn to True has drawn the row itself, and nothing more is drawn.
        RaiseEvent _MyPainting(sender, g, Status, cd, drawn, g3dList)
        If drawn Then Return
        ' Disabled wins over selected and hovered.
        If Not Enabled Then
            d = Face(_My無効_表面色, _My無効_左上枠色, _My無効_右下枠色, "", _My無効_文字色, 0) : fore = _My無効_文字色
        ElseIf Status = en.ボタン_表示状態.選択状態 Then
            d = Face(_My選択中_表面色, _My選択中_左上枠色, _My選択中_右下枠色, "", _My選択中_文字色, 0) : fore = _My選択中_文字色
        ElseIf Status = en.ボタン_表示状態.マウスが上にある Then
            d = Face(_Myフォーカス_表面色, _Myフォーカス_左上枠色, _Myフォーカス_右下枠色, "", _Myフォーカス_文字色, 0) : fore = _Myフォーカス_文字色
        End If
        Draw3D(g, sender.ClientRectangle, d)
        For Each t As cComboData.ComboTextItem In cd.表示テキスト情報
            ' Each text starts 2 pixels right of its position; in the normal state it keeps its
            ' own colour, and in any other state it takes fore.
            TextRenderer.DrawText(g, t.表示テキスト, sender.Font, New Rectangle(t.表示位置 + 2, 0, sender.Width - t.表示位置 - 2, sender.Height), If(Status = en.ボタン_表示状態.通常, t.表示色, fore), TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        Next
    End Sub

    Private Sub Row_Click(sender As Object, e As EventArgs)
        Dim i As Integer = IndexOf(sender)
        If i < 0 OrElse i >= List.Count Then Return
        BeforeClick_SelectedIndex = i
        Dim isCancel As Boolean = False
        RaiseEvent _MyListClicking(CType(sender, MyButton), isCancel, List(i))
        ' ListIndex scrolls the entry into sight and raises _MyListClick.
        If Not isCancel Then ListIndex = i
    End Sub

    Private Sub Row_DoubleClick(sender As Object, e As EventArgs)
        Dim i As Integer = IndexOf(sender)
        If i >= 0 AndAlso i < List.Count Then RaiseEvent _MyListDoubleClick(i, List(i))
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        MyBase.OnMouseWheel(e)
        If Not _MyIs有効_ホイール OrElse List.Count = 0 Then Return
        ' Three entries per notch, with up moving back: first row 10 goes to 7 on one notch up.
        ' The result is clamped to 0..Count-1, so the wheel can bring the last entry to the top
        ' row, past where the bar stops.
        _My行頭Index = Math.Max(0, Math.Min(List.Count - 1, m行頭Index - Math.Sign(e.Delta) * 3))
    End Sub
End Class
