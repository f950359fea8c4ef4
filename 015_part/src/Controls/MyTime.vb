''' <summary>A time entry (HH:mm) in TextBox1; Text is the time text, _MyChange tells of each change.</summary>
Partial Public Class MyTime
    Inherits UserControl

    Public Event _MyChange(sender As Object, e As EventArgs)
    Public WithEvents TextBox1 As New TextBox With {.Dock = DockStyle.Fill, .ImeMode = ImeMode.Disable, .MaxLength = 5}

    Public Sub New()
        Controls.Add(TextBox1)
        Height = TextBox1.Height
    End Sub

    <ComponentModel.Browsable(True)>
    Public Overrides Property Text As String
        Get
            Return TextBox1.Text
        End Get
        Set(value As String)
            ' A whole date and time (a datetime column as cItemData shows it) shows its time.
            Dim d As Date
            TextBox1.Text = If(Len(value) > 5 AndAlso Date.TryParse(value, d), d.ToString("HH:mm"), value)
        End Set
    End Property

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        OnTextChanged(e)
        RaiseEvent _MyChange(Me, e)
    End Sub

    ''' <summary>A blank time shown as its mask ("  :  ", 報告連絡's rows) gives way to what is typed.</summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If TextBox1.Text = "  :  " AndAlso Not Char.IsControl(e.KeyChar) Then TextBox1.Text = ""
    End Sub

    ''' <summary>Digits alone (930, 0930) become 09:30; a time that does not exist is cleared; a blank one stays.</summary>
    Private Sub TextBox1_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        Dim s As String = StrConv(Trim(TextBox1.Text), VbStrConv.Narrow)
        If s = "" OrElse s = ":" Then Return
        If IsNumeric(s) AndAlso s.Length <= 4 Then s = s.PadLeft(4, "0"c).Insert(2, ":")
        Dim t As Date
        TextBox1.Text = If(Date.TryParseExact(s, {"H:m", "HH:mm"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t), t.ToString("HH:mm"), "")
    End Sub
End Class
