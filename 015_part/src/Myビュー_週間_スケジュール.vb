''' <summary>
''' The weekly view of a care plan: seven day columns (月 to 日) of _MyTimeWidth and half-hour rows of _MyTimeHeight
''' from _MyTop時間. The schedules of _My表示ViewManager are drawn as blocks by their day (対象_曜日) and times; a click
''' selects one (_MyClick), a double click opens it (_MyDoubleClick), Delete removes the selection (_MyDel), and a block
''' moved or stretched with the mouse takes the day and times of its new place (_MyChanged).
''' </summary>
Public Class Myビュー_週間_スケジュール
    Inherits UserControl

    Public Event _MyClick(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyDoubleClick(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
    Public Event _MyDel(ByVal sender As Object, ByVal delList As List(Of c表示用スケジュール_共通))
    Public Event _MyChanged(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)

    Public _My表示ViewManager As New c表示用スケジュール_共通
    Public _My当月 As Date
    Public _MyTop時間 As Integer
    Public _MyTimeHeight As Integer = 17
    Public _MyTimeWidth As Integer = 78

    Private Shared ReadOnly m曜日 As String() = {"月", "火", "水", "木", "金", "土", "日"}
    Private WithEvents pic As New PictureBox With {.Dock = DockStyle.Fill, .BackColor = Color.White}
    Private m押下 As c表示用スケジュール_共通

    Public Sub New()
        Controls.Add(pic)
    End Sub

    Public Sub LoadData(ByVal iスケジュールリスト As List(Of c表示用スケジュール_共通))
        _My表示ViewManager.LoadData(iスケジュールリスト)
        Calc時間Toドット数()
    End Sub

    ''' <summary>The place of a block by its day and times.</summary>
    Private Function f位置(ByVal s As c表示用スケジュール_共通) As Rectangle
        Dim 開始 As Integer = ((s.サービス開始日時.Hour - _MyTop時間 + 24) Mod 24) * 60 + s.サービス開始日時.Minute
        Dim 分 As Integer = CInt((s.サービス終了日時 - s.サービス開始日時).TotalMinutes)
        Return New Rectangle(Math.Max(0, Array.IndexOf(m曜日, Mid(s.対象_曜日 & "", 1, 1))) * _MyTimeWidth, 開始 * _MyTimeHeight \ 30,
                             _MyTimeWidth, Math.Max(_MyTimeHeight \ 2, 分 * _MyTimeHeight \ 30))
    End Function

    Private Sub Calc時間Toドット数()
        For Each s As c表示用スケジュール_共通 In If(_My表示ViewManager.表示用スケジュールリスト, New List(Of c表示用スケジュール_共通))
            Dim r As Rectangle = f位置(s)
            s.left = r.Left : s.top = r.Top : s.width = r.Width : s.height = r.Height
        Next
    End Sub

    ''' <summary>A block not where its times put it (moved, stretched or dropped) takes the day and times of its place, in half-hour steps.</summary>
    Public Sub Calcドット数To時間()
        For Each s As c表示用スケジュール_共通 In If(_My表示ViewManager.表示用スケジュールリスト, New List(Of c表示用スケジュール_共通))
            If f位置(s) = New Rectangle(s.left, s.top, s.width, s.height) Then Continue For
            Dim 日 As Date = If(FCLib.mAdo.isNullDate(s.サービス開始日時), FCLib.fc.d日付関係.当日(False), s.サービス開始日時.Date)
            s.対象_曜日 = m曜日(Math.Min(6, Math.Max(0, s.left \ Math.Max(1, _MyTimeWidth))))
            s.サービス開始日時 = 日.AddHours(_MyTop時間).AddMinutes(30 * CInt(s.top / Math.Max(1, _MyTimeHeight)))
            s.サービス終了日時 = s.サービス開始日時.AddMinutes(30 * Math.Max(1, CInt(s.height / Math.Max(1, _MyTimeHeight))))
        Next
        Calc時間Toドット数()
    End Sub

    Private Sub pic_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles pic.Paint
        Dim g As Graphics = e.Graphics
        For i As Integer = 0 To 6
            g.DrawLine(Pens.LightGray, i * _MyTimeWidth, 0, i * _MyTimeWidth, pic.Height)
        Next
        For y As Integer = 0 To pic.Height Step Math.Max(1, _MyTimeHeight)
            g.DrawLine(Pens.Gainsboro, 0, y, 7 * _MyTimeWidth, y)
        Next
        For Each s As c表示用スケジュール_共通 In If(_My表示ViewManager.表示用スケジュールリスト, New List(Of c表示用スケジュール_共通))
            If s.Is削除済みスケジュール Then Continue For
            Dim r As New Rectangle(s.left, s.top, Math.Max(1, s.width - 1), Math.Max(1, s.height - 1))
            g.FillRectangle(If(s.Isボタン_状態 = FCLib.en.ボタン_状態.Down, Brushes.LightSkyBlue, Brushes.LightYellow), r)
            g.DrawRectangle(Pens.Gray, r)
            g.DrawString(s.サービスコード名称 & "", Font, Brushes.Black, r)
        Next
    End Sub

    Private Sub pic_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pic.MouseDown
        Focus()
        m押下 = _My表示ViewManager.MouseDown(False, pic, e.Button, e.X, e.Y)
        If m押下 IsNot Nothing Then RaiseEvent _MyClick(Me, m押下)
    End Sub

    Private Sub pic_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pic.MouseMove
        _My表示ViewManager.MouseMove(False, pic, e.Button, e.X, e.Y)
    End Sub

    Private Sub pic_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pic.MouseUp
        Dim 移動 As Boolean = c表示用スケジュール_共通.IsInDrag <> Nothing AndAlso m押下 IsNot Nothing
        _My表示ViewManager.MouseUp(pic, e.Button, e.X, e.Y)
        If Not 移動 Then Return
        Dim 前 As New With {.曜日 = m押下.対象_曜日, .開始 = m押下.サービス開始日時, .終了 = m押下.サービス終了日時}
        Calcドット数To時間()
        If 前.曜日 <> m押下.対象_曜日 OrElse 前.開始 <> m押下.サービス開始日時 OrElse 前.終了 <> m押下.サービス終了日時 Then
            m押下.更新直前_曜日 = 前.曜日 : m押下.更新直前_開始時間 = 前.開始 : m押下.更新直前_終了時間 = 前.終了
            RaiseEvent _MyChanged(Me, m押下)
        End If
    End Sub

    Private Sub pic_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles pic.DoubleClick
        If m押下 IsNot Nothing Then RaiseEvent _MyDoubleClick(Me, m押下)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Delete AndAlso c表示用スケジュール_共通.選択中スケジュールリスト IsNot Nothing AndAlso 0 < c表示用スケジュール_共通.選択中スケジュールリスト.Count Then
            RaiseEvent _MyDel(Me, New List(Of c表示用スケジュール_共通)(c表示用スケジュール_共通.選択中スケジュールリスト))
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Public Overrides Sub Refresh()
        MyBase.Refresh()
        pic.Refresh()
    End Sub
End Class
