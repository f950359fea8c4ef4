''' <summary>A postal code entry (nnn-nnnn) in TextBox1; _My郵便番号 is the code. When the text becomes a code
''' the postal dictionary (fc_.dll郵便番号辞書) knows, Searched gives its address.</summary>
Partial Public Class MyYubin
    Inherits UserControl

    Public Class Yubin_Address
        Public PrefectureKanji, CityKanji, AreaKanji As String
    End Class

    Public Event Searched(sender As MyYubin, addr As Yubin_Address)

    Public WithEvents TextBox1 As New TextBox With {.Dock = DockStyle.Fill, .ImeMode = ImeMode.Disable, .MaxLength = 8}

    Public Sub New()
        Controls.Add(TextBox1)
        Height = TextBox1.Height
    End Sub

    Public Property _My郵便番号 As String
        Get
            Return TextBox1.Text
        End Get
        Set(value As String)
            TextBox1.Text = value
        End Set
    End Property

    ''' <summary>The code too (copying a code sets Text).</summary>
    Public Overrides Property Text As String
        Get
            Return TextBox1.Text
        End Get
        Set(value As String)
            TextBox1.Text = value
        End Set
    End Property

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.TextLength <> 8 OrElse fc_.dll郵便番号辞書 Is Nothing Then Return
        Dim a As String() = Split(fc_.dll郵便番号辞書.GetJusyo(TextBox1.Text), vbTab)
        If a.Length = 3 Then RaiseEvent Searched(Me, New Yubin_Address With {.PrefectureKanji = a(0), .CityKanji = a(1), .AreaKanji = a(2)})
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c) Then e.Handled = True
    End Sub

    ''' <summary>Seven digits get their hyphen: 1234567 → 123-4567.</summary>
    Private Sub TextBox1_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        Dim s As String = TextBox1.Text.Replace("-", "")
        If s.Length = 7 AndAlso IsNumeric(s) Then TextBox1.Text = s.Insert(3, "-")
    End Sub
End Class
