''' <summary>A date entry: TextBox1 shows the era date (令和 06年04月01日), PictureBox1 drops a MyCalendar.
''' _My日付 is the value: an empty box is New Date (Date.MinValue); text that is no date is refused
''' when the box is left, and the last good value comes back. Era dates (R06/04/01, 令和6年4月1日), yyyy/MM/dd and
''' digits alone (20240401, 240401) are read too.</summary>
Partial Public Class MyDate
    Inherits UserControl

    Public Event _MyTextChanged(sender As Object, e As EventArgs)
    ''' <summary>Before the calendar opens: a handler may change the month it opens on and whether the date is preselected.</summary>
    Public Event _MyCalendarButtonClick(入力日付 As Date, ByRef 初期表示日付 As Date, ByRef is始めから日付を選択する As Boolean)

    Public WithEvents TextBox1 As New TextBox With {.Dock = DockStyle.Fill, .ImeMode = ImeMode.Disable}
    Public WithEvents PictureBox1 As New PictureBox With {.Dock = DockStyle.Right, .Width = 18, .Cursor = Cursors.Hand}
    Public Property _MyIsカレンダー_翌月翌年_前月前年ボタン非表示 As Boolean
    Public Property _Myデフォルト年月 As Date
    ''' <summary>True while the value is set by code: TextBox1's changes then are no user edits.</summary>
    Public Property NotChanging As Boolean
    Private m日付 As Date

    Public Sub New()
        Controls.Add(TextBox1) : Controls.Add(PictureBox1)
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
            TextBox1.Text = fc.d日付関係.__和暦YMD_MyDate内部用(value)
            NotChanging = was
        End Set
    End Property

    Public Property _MyIsボタン表示 As Boolean
        Get
            Return PictureBox1.Visible
        End Get
        Set(value As Boolean)
            PictureBox1.Visible = value
        End Set
    End Property

    Public Property _MyIsReadOnly As Boolean
        Get
            Return TextBox1.ReadOnly
        End Get
        Set(value As Boolean)
            TextBox1.ReadOnly = value : PictureBox1.Enabled = Not value
        End Set
    End Property

    ''' <summary>The date the text gives, or Nothing.</summary>
    Public Shared Function ParseDate(s As String) As Date?
        Dim d As Date
        s = StrConv(Trim(s), VbStrConv.Narrow)
        If Date.TryParseExact(s, {"yyyyMMdd", "yyMMdd"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        If s.Length >= 6 AndAlso DateJp.TryParse(s, d) Then Return d.Date
        Return Nothing
    End Function

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim d As Date? = ParseDate(TextBox1.Text)
        If TextBox1.Text = "" Then m日付 = New Date Else If d.HasValue Then m日付 = d.Value
        RaiseEvent _MyTextChanged(Me, e)
    End Sub

    Private Sub TextBox1_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        If TextBox1.Text = "" Then Return
        Dim d As Date? = ParseDate(TextBox1.Text)
        _My日付 = If(d.HasValue, d.Value, m日付)
    End Sub

    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        ControlPaint.DrawComboButton(e.Graphics, PictureBox1.ClientRectangle, If(PictureBox1.Enabled, ButtonState.Normal, ButtonState.Inactive))
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim 初期表示日付 As Date = If(m日付 <> New Date, m日付, If(_Myデフォルト年月 <> New Date, _Myデフォルト年月, Date.Today))
        Dim isSelect As Boolean = m日付 <> New Date
        RaiseEvent _MyCalendarButtonClick(m日付, 初期表示日付, isSelect)
        Dim cal As New MyCalendar With {.Size = New Drawing.Size(185, 150), ._Myデフォルト年月 = 初期表示日付, ._Myデフォルト日付 = If(isSelect, 初期表示日付.Day, 0),
            ._MyIs前月_前年ボタン表示 = Not _MyIsカレンダー_翌月翌年_前月前年ボタン非表示, ._MyIs次月_翌年ボタン表示 = Not _MyIsカレンダー_翌月翌年_前月前年ボタン非表示}
        Dim dd As New ToolStripDropDown
        dd.Items.Add(New ToolStripControlHost(cal))
        AddHandler cal._MyClick, Sub(c, d, l)
                                     _My日付 = d : dd.Close()
                                 End Sub
        dd.Show(Me, 0, Height)
    End Sub
End Class
