''' <summary>A telephone number entry: digits, hyphens and brackets only; _My電話番号 is the number.</summary>
Partial Public Class MyTel
    Inherits UserControl

    ''' <summary>
    ''' MaxLength 20 caps the typed number, and the disabled IME keeps entry to plain keystrokes.
    ''' </summary>
    Public WithEvents TextBox1 As New TextBox With {.Dock = DockStyle.Fill, .ImeMode = ImeMode.Disable, .MaxLength = 20}

    Public Sub New()
        Controls.Add(TextBox1)
        ' The control takes the text box's height, so it sizes to a single line.
        Height = TextBox1.Height
    End Sub

    Public Property _My電話番号 As String
        Get
            Return TextBox1.Text
        End Get
        Set(value As String)
            TextBox1.Text = value
        End Set
    End Property

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Control characters such as Backspace and Ctrl shortcuts always pass; only printable
        ' keystrokes are checked.
        If Not (Char.IsControl(e.KeyChar) OrElse "0123456789-()".IndexOf(e.KeyChar) >= 0) Then e.Handled = True
    End Sub
End Class
