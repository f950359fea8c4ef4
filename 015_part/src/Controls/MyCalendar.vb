' Lays out 42 day buttons in seven columns under a title row of five buttons and a weekday header,
' all driven by m年月 (the month shown), m日付 (the picked day) and _My選択日リスト. Relayout places every
' button from the client size and labels each cell from DayOf, which counts from the Sunday on or
' before the 1st. Each day button's paint and click come back here. Day_Painting picks one face by
' state and lets handlers add to it. Day_Click filters the click and updates the selection through
' _Myデフォルト日付 before raising _MyClick. Nav_Click moves the month through _Myデフォルト年月, whose setter
' relays out.
Imports System.Drawing

''' <summary>A month calendar of MyButtons (MyButton1..MyButton42, days of the months next to it
''' included) under a title row with 前年, 前月, 翌月, 翌年 and close buttons. _Myデフォルト年月 is the month
''' shown; _My選択日リスト(day) the days selected (one, _Myデフォルト日付, unless _MyIs日付複数選択可);
''' with _My無効日付リスト set, only its days marked True can be picked (the 99 bubble's valid days). A click on a day raises _MyClick.
''' _MyPaint直前のリスト may change what a day is drawn with, _MyPainted draws over it.</summary>
Partial Public Class MyCalendar
    Inherits UserControl

    ''' <summary>
    ''' dayList is the _My選択日リスト array itself, so a handler that writes to it changes the selection.
    ''' </summary>
    Public Event _MyClick(sender As MyCalendar, clickDate As Date, dayList As Boolean())
    Public Event _MyPaint直前のリスト(sender As MyButton, status As en.ボタン_表示状態, ByRef g3dList As Collection)
    Public Event _MyPainted(sender As MyButton, g As Graphics, status As en.ボタン_表示状態, dayValue As Date)
    Public Event _My前年ボタン_Click(sender As Object, e As EventArgs)
    Public Event _My前月ボタン_Click(sender As Object, e As EventArgs)
    Public Event _My翌月ボタン_Click(sender As Object, e As EventArgs)
    Public Event _My翌年ボタン_Click(sender As Object, e As EventArgs)

    Public Property _MyIsExtraデータ表示 As Boolean
    Public Property _MyIs日付複数選択可 As Boolean
    Public Property _MyIs月固定 As Boolean
    Public Property _MyIs月移動時にクリックイベントを発生させる As Boolean
    Public Property Is選択済みの日付の再クリックを無視 As Boolean
    ''' <summary>The day clicked; before any click, the picked day of the month shown (Nothing without one).</summary>
    Public Property _Myクリック年月日 As Date
        Get
            ' Before any click, the date comes from the month shown and m日付: m年月 2024-04-01 with
            ' m日付 15 gives 2024-04-15, while m日付 31 in April fails the range check and Nothing is
            ' returned. Once a date is stored, it wins even after the month moves.
            If mクリック年月日 = Nothing AndAlso m日付 >= 1 AndAlso m日付 <= Date.DaysInMonth(m年月.Year, m年月.Month) Then Return New Date(m年月.Year, m年月.Month, m日付)
            Return mクリック年月日
        End Get
        Set(value As Date)
            mクリック年月日 = value
        End Set
    End Property
    Private mクリック年月日 As Date
    Public Property _My文字フォント As Font
    Public Property _My無効日付リスト As Boolean()
    ''' <summary>
    ''' 32 slots, so a day number indexes it directly; slot 0 is unused.
    ''' </summary>
    Public Property _My選択日リスト As Boolean() = New Boolean(31) {}
    Public Property _My通常_表面色 As Color = Color.White
    Public Property _My通常_文字色 As Color = Color.Black
    Public Property _My通常_左上枠色 As Color = Color.White
    Public Property _My通常_右下枠色 As Color = Color.White
    Public Property _Myフォーカス_表面色 As Color = Color.Gainsboro
    Public Property _Myフォーカス_文字色 As Color = Color.Black
    Public Property _Myフォーカス_左上枠色 As Color = Color.White
    Public Property _Myフォーカス_右下枠色 As Color = Color.Gray
    Public Property _My選択中_表面色 As Color = Color.Gray
    Public Property _My選択中_文字色 As Color = Color.White
    Public Property _My選択中_左上枠色 As Color = Color.Gray
    Public Property _My選択中_右下枠色 As Color = Color.White
    Public Property _My無効_表面色 As Color = Color.White
    Public Property _My無効_文字色 As Color = Color.Silver
    Public Property _My無効_左上枠色 As Color = Color.White
    Public Property _My無効_右下枠色 As Color = Color.White
    Public Property _My当日_表面色 As Color = Color.MistyRose
    Public Property _My当日_文字色 As Color = Color.Black
    Public Property _My当日_左上枠色 As Color
    Public Property _My当日_右下枠色 As Color

    ''' <summary>
    ''' mDays runs row by row, six weeks of seven; mNav's index (0 前年, 1 前月, 2 翌月, 3 翌年, 4 close) is
    ''' also its Tag, which Nav_Click reads back.
    ''' </summary>
    Private ReadOnly mDays(41) As MyButton, mNav(4) As MyButton
    Private ReadOnly mTitle As New Label With {.TextAlign = ContentAlignment.MiddleCenter}
    Private m年月 As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
    Private m日付 As Integer

    Public Sub New()
        For i As Integer = 0 To 41
            mDays(i) = New MyButton With {.Name = "MyButton" & (i + 1), .TabStop = False}
            AddHandler mDays(i)._MyPainting, AddressOf Day_Painting
            AddHandler mDays(i)._MyClick, AddressOf Day_Click
        Next
        Dim caps As String() = {"«", "‹", "›", "»", "×"}
        For i As Integer = 0 To 4
            mNav(i) = New MyButton With {._My文字列 = caps(i), .Tag = i, .TabStop = False}
            AddHandler mNav(i)._MyClick, AddressOf Nav_Click
        Next
        Controls.AddRange(mDays) : Controls.AddRange(mNav) : Controls.Add(mTitle)
        Relayout()
    End Sub

    ''' <summary>The month shown (its first day).</summary>
    Public Property _Myデフォルト年月 As Date
        Get
            Return m年月
        End Get
        Set(value As Date)
            ' The day is set to 1; m日付 and the selection are kept, and Relayout relabels the cells
            ' and the title.
            m年月 = New Date(Math.Max(value.Year, 1), value.Month, 1) : Relayout()
        End Set
    End Property

    ''' <summary>The day picked when one day is picked (0: none).</summary>
    Public Property _Myデフォルト日付 As Integer
        Get
            Return m日付
        End Get
        Set(value As Integer)
            m日付 = value
            ' Only single selection rebuilds the array; with multiple selection the toggled array
            ' stays and m日付 just records the day. The array is replaced, so one kept from a
            ' _MyClick handler stops tracking the selection.
            If Not _MyIs日付複数選択可 Then
                _My選択日リスト = New Boolean(31) {}
                ' 0 or a value past 31 leaves nothing selected.
                If value > 0 AndAlso value <= 31 Then _My選択日リスト(value) = True
            End If
            Invalidate(True)
        End Set
    End Property

    Public Property _MyIs前月_前年ボタン表示 As Boolean
        Get
            Return mNav(0).Visible
        End Get
        Set(value As Boolean)
            mNav(0).Visible = value : mNav(1).Visible = value
        End Set
    End Property

    Public Property _MyIs次月_翌年ボタン表示 As Boolean
        Get
            Return mNav(2).Visible
        End Get
        Set(value As Boolean)
            mNav(2).Visible = value : mNav(3).Visible = value
        End Set
    End Property

    Public Property _MyIsクローズボタン As Boolean
        Get
            Return mNav(4).Visible
        End Get
        Set(value As Boolean)
            ' Relayout reads this visibility for the title-row widths, but the setter does not
            ' call it; the widths change at the next resize or month change.
            mNav(4).Visible = value
        End Set
    End Property

    ''' <summary>The date cell i shows (cells before the 1st and after the last day belong to the months next to it).</summary>
    Private Function DayOf(i As Integer) As Date
        ' April 2024 starts on a Monday (DayOfWeek 1), so cell 0 is 2024-03-31, cell 1 is April 1
        ' and cell 41 is May 11.
        Return m年月.AddDays(i - CInt(m年月.DayOfWeek))
    End Function

    ''' <summary>The first day selected (0: none); o選択日List, when given, gets every day selected.</summary>
    Public Function f_Get選択日Listまたは選択されている最初の日付(o選択日List As List(Of Integer)) As Integer
        Dim first As Integer = 0
        For d As Integer = 1 To Math.Min(31, _My選択日リスト.Length - 1)
            If Not _My選択日リスト(d) Then Continue For
            If first = 0 Then first = d
            If o選択日List IsNot Nothing Then o選択日List.Add(d)
        Next
        Return first
    End Function

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e) : Relayout()
    End Sub

    Private Sub Relayout()
        If mTitle Is Nothing Then Return
        ' Eight rows: the title, the weekday header and six weeks; both sizes are at least 1.
        Dim w As Integer = Math.Max(ClientSize.Width \ 7, 1), h As Integer = Math.Max(ClientSize.Height \ 8, 1)
        ' With the close button the title row's five buttons are narrower than a day, so that the title holds 「2026年12月」.
        Dim n As Integer = If(mNav(4).Visible, w * 3 \ 4, w), r As Integer = 7 * w - If(mNav(4).Visible, 3, 2) * n
        For i As Integer = 0 To 4
            mNav(i).SetBounds(If(i < 2, i * n, r + (i - 2) * n), 0, n, h)
        Next
        mTitle.SetBounds(2 * n, 0, r - 2 * n, h)
        mTitle.Text = m年月.ToString("yyyy年M月")
        For i As Integer = 0 To 41
            mDays(i).SetBounds((i Mod 7) * w, (i \ 7 + 2) * h, w, h)
            mDays(i)._My文字列 = DayOf(i).Day.ToString
        Next
        Invalidate(True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim w As Integer = Math.Max(ClientSize.Width \ 7, 1), h As Integer = Math.Max(ClientSize.Height \ 8, 1)
        For i As Integer = 0 To 6
            TextRenderer.DrawText(e.Graphics, "日月火水木金土".Substring(i, 1), If(_My文字フォント, Font), New Rectangle(i * w, h, w, h), If(i = 0, Color.Red, If(i = 6, Color.Blue, ForeColor)))
        Next
    End Sub

    Private Sub Day_Painting(sender As MyButton, g As Graphics, Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
        ' The Month test suffices: the cells reach at most one month either side, and December and
        ' January still differ.
        Dim d As Date = DayOf(Array.IndexOf(mDays, sender)), inMonth As Boolean = d.Month = m年月.Month
        Dim f As g3D_Data
        ' Priority runs: outside the month or False in _My無効日付リスト, then selected, hovered, today,
        ' normal. Days at or past the invalid list's length count as valid, and a hovered selected
        ' day keeps its selected face.
        If Not inMonth OrElse (_My無効日付リスト IsNot Nothing AndAlso d.Day < _My無効日付リスト.Length AndAlso Not _My無効日付リスト(d.Day)) Then
            f = Face(_My無効_表面色, _My無効_左上枠色, _My無効_右下枠色, sender.Text, _My無効_文字色, 0)
        ElseIf _My選択日リスト IsNot Nothing AndAlso d.Day < _My選択日リスト.Length AndAlso _My選択日リスト(d.Day) Then
            f = Face(_My選択中_表面色, _My選択中_左上枠色, _My選択中_右下枠色, sender.Text, _My選択中_文字色, 0)
        ElseIf Status = en.ボタン_表示状態.マウスが上にある Then
            f = Face(_Myフォーカス_表面色, _Myフォーカス_左上枠色, _Myフォーカス_右下枠色, sender.Text, _Myフォーカス_文字色, 0)
        ElseIf d = Date.Today Then
            f = Face(_My当日_表面色, _My当日_左上枠色, _My当日_右下枠色, sender.Text, _My当日_文字色, 0)
        Else
            f = Face(_My通常_表面色, _My通常_左上枠色, _My通常_右下枠色, sender.Text, _My通常_文字色, 0)
        End If
        ' The chosen face goes in first, so faces a _MyPaint直前のリスト handler adds are drawn over it.
        g3dList.Add(f)
        RaiseEvent _MyPaint直前のリスト(sender, Status, g3dList)
        For Each x As g3D_Data In g3dList
            Draw3D(g, sender.ClientRectangle, x, If(_My文字フォント, Font))
        Next
        IsNoDisp = True
        ' Raised once every face is drawn, so a handler's drawing lands on top; dayValue may fall
        ' in an adjacent month.
        RaiseEvent _MyPainted(sender, g, Status, d)
    End Sub

    Private Sub Day_Click(sender As Object, e As EventArgs)
        Dim d As Date = DayOf(Array.IndexOf(mDays, sender))
        ' Cells of the adjacent months are ignored; a click on one does not move the month.
        If d.Month <> m年月.Month Then Return
        If _My無効日付リスト IsNot Nothing AndAlso d.Day < _My無効日付リスト.Length AndAlso Not _My無効日付リスト(d.Day) Then Return
        If _MyIs日付複数選択可 Then
            _My選択日リスト(d.Day) = Not _My選択日リスト(d.Day)
        ElseIf Is選択済みの日付の再クリックを無視 AndAlso m日付 = d.Day Then
            Return
        End If
        ' In single selection the array becomes this day alone; in multiple selection this only
        ' records the day and repaints.
        _Myデフォルト日付 = d.Day
        _Myクリック年月日 = d
        RaiseEvent _MyClick(Me, d, _My選択日リスト)
    End Sub

    Private Sub Nav_Click(sender As Object, e As EventArgs)
        Dim i As Integer = CInt(CType(sender, MyButton).Tag)
        If i = 4 Then Visible = False : Return
        If _MyIs月固定 Then Return
        ' Offsets follow the Tag order: 前月 from 2024-01-01 gives 2023-12-01, and the setter relays
        ' out before the event is raised.
        _Myデフォルト年月 = m年月.AddMonths({-12, -1, 1, 12}(i))
        Select Case i
            Case 0 : RaiseEvent _My前年ボタン_Click(Me, e)
            Case 1 : RaiseEvent _My前月ボタン_Click(Me, e)
            Case 2 : RaiseEvent _My翌月ボタン_Click(Me, e)
            Case 3 : RaiseEvent _My翌年ボタン_Click(Me, e)
        End Select
        ' clickDate is then the new month's 1st, and _Myクリック年月日 is left unchanged.
        If _MyIs月移動時にクリックイベントを発生させる Then RaiseEvent _MyClick(Me, m年月, _My選択日リスト)
    End Sub
End Class
