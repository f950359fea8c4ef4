''' <summary>A date entry: TextBox1 shows yyyy/MM/dd, a button drops a calendar.
''' _My日付 is the value; an empty box is New Date (Date.MinValue); input that is no date is refused
''' when the box is left and the last good value comes back.</summary>
Partial Public Class MyDate
    Inherits UserControl

    Public Event _MyTextChanged(sender As Object, e As EventArgs)
    Public Event _MyCalendarButtonClick(sender As Object, e As EventArgs)

    Public WithEvents TextBox1 As New TextBox With {.Dock = DockStyle.Fill, .ImeMode = ImeMode.Disable}
    Public WithEvents Button1 As New Button With {.Dock = DockStyle.Right, .Width = 20, .Text = "▼", .TabStop = False}
    Public Property _MyIsカレンダー_翌月翌年_前月前年ボタン非表示 As Boolean
    Public Property _Myデフォルト年月 As Date
    ''' <summary>True while the value is set by code: TextBox1's changes then are no user edits.</summary>
    Public Property NotChanging As Boolean
    Private m日付 As Date

    Public Sub New()
        Controls.Add(TextBox1) : Controls.Add(Button1)
        Height = TextBox1.Height
    End Sub

    Public Property _My日付 As Date
        Get
            Return m日付
        End Get
        Set(value As Date)
            m日付 = value
            Dim was As Boolean = NotChanging
            NotChanging = True
            TextBox1.Text = If(value = New Date, "", value.ToString("yyyy/MM/dd"))
            NotChanging = was
        End Set
    End Property

    Public Property _MyIsボタン表示 As Boolean
        Get
            Return Button1.Visible
        End Get
        Set(value As Boolean)
            Button1.Visible = value
        End Set
    End Property

    Public Property _MyIsReadOnly As Boolean
        Get
            Return TextBox1.ReadOnly
        End Get
        Set(value As Boolean)
            TextBox1.ReadOnly = value : Button1.Enabled = Not value
        End Set
    End Property

    ''' <summary>yyyy/MM/dd, yyyy-MM-dd, yyyyMMdd or yyMMdd; Nothing when the text is no date.</summary>
    Public Shared Function ParseDate(s As String) As Date?
        Dim d As Date
        s = StrConv(Trim(s), VbStrConv.Narrow)
        If Date.TryParseExact(s, {"yyyy/M/d", "yyyy-M-d", "yyyyMMdd", "yyMMdd", "yyyy.M.d"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" Then m日付 = New Date
        Dim d As Date? = If(TextBox1.Text.Length >= 6, ParseDate(TextBox1.Text), Nothing)
        If d.HasValue Then m日付 = d.Value
        RaiseEvent _MyTextChanged(Me, e)
    End Sub

    Private Sub TextBox1_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        If TextBox1.Text = "" Then m日付 = New Date : Return
        Dim d As Date? = ParseDate(TextBox1.Text)
        _My日付 = If(d.HasValue, d.Value, m日付)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RaiseEvent _MyCalendarButtonClick(Me, e)
        Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
        cal.SetDate(If(m日付 <> New Date, m日付, If(_Myデフォルト年月 <> New Date, _Myデフォルト年月, Date.Today)))
        Dim dd As New ToolStripDropDown
        dd.Items.Add(New ToolStripControlHost(cal))
        AddHandler cal.DateSelected, Sub(s, ev)
                                         _My日付 = ev.Start : dd.Close()
                                     End Sub
        dd.Show(Me, 0, Height)
    End Sub
End Class
