''' <summary>The choice combo: a MyHistoryCombo whose entry can be held to numbers.</summary>
Partial Public Class MySentakuCombo
    Inherits MyHistoryCombo

    Public Property _is数値以外入力不許可 As Boolean

    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        If _is数値以外入力不許可 AndAlso Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "."c) Then e.Handled = True
    End Sub
End Class
