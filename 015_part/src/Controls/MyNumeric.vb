''' <summary>A number entry in TextBox1: digits, and a period or a leading minus where allowed.</summary>
Partial Public Class MyNumeric
    Inherits UserControl

    Public Event _MyTextChanged(sender As Object, e As EventArgs)
    Public WithEvents TextBox1 As New TextBox With {.Dock = DockStyle.Fill, .ImeMode = ImeMode.Disable, .TextAlign = HorizontalAlignment.Right}
    Public Property Isピリオドを許可する As Boolean
    Public Property Isマイナスを許可する As Boolean

    Public Sub New()
        Controls.Add(TextBox1)
        Height = TextBox1.Height
    End Sub

    Public Property _MyToolTip As String
        Get
            Return Tip.GetToolTip(TextBox1)
        End Get
        Set(value As String)
            Tip.SetToolTip(TextBox1, value)
        End Set
    End Property

    <ComponentModel.Browsable(True)>
    Public Overrides Property Text As String
        Get
            Return TextBox1.Text
        End Get
        Set(value As String)
            TextBox1.Text = value
        End Set
    End Property

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        OnTextChanged(e)
        RaiseEvent _MyTextChanged(Me, e)
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim c As Char = e.KeyChar
        ' Control characters such as backspace, and digits, always pass, so editing keys keep
        ' working.
        If Char.IsControl(c) OrElse Char.IsDigit(c) Then Return
        ' A period passes only once: if the text already holds one, another is refused even when
        ' that period is selected for replacement.
        If c = "."c AndAlso Isピリオドを許可する AndAlso Not TextBox1.Text.Contains(".") Then Return
        ' A minus passes only with the caret at the start and none in the text yet, so it can only
        ' lead.
        If c = "-"c AndAlso Isマイナスを許可する AndAlso TextBox1.SelectionStart = 0 AndAlso Not TextBox1.Text.Contains("-") Then Return
        ' Any other character is swallowed and never reaches the box.
        e.Handled = True
    End Sub
End Class
