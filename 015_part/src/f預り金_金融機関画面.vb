' Keeps the bank code, branch code and account number boxes to digits: each box's KeyPress handler
' hands its event to one shared filter.
Imports FCLib

Public Class f預り金_金融機関画面
    Private Sub 数字のみ_KeyPress(ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)

        ' Backspace passes so typed digits can still be erased; a letter or hyphen is marked
        ' handled and never reaches the box.
        If (e.KeyChar < "0"c OrElse e.KeyChar > "9"c) AndAlso e.KeyChar <> ControlChars.Back Then
            '押されたキーが 0～9でない場合は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub

    ''' <summary>The code boxes take digits only: their inner ComboBox, which a Handles clause can't name.</summary>
    Private Sub f預り金_金融機関画面_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler hist金融機関コード.ComboBox1.KeyPress, AddressOf hist金融機関コード_KeyPress
        AddHandler hist支店コード.ComboBox1.KeyPress, AddressOf hist支店コード_KeyPress
    End Sub

    Private Sub hist金融機関コード_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Call 数字のみ_KeyPress(sender, e)


    End Sub

    Private Sub hist支店コード_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Call 数字のみ_KeyPress(sender, e)
    End Sub

    Private Sub txt口座番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt口座番号.KeyPress
        ' The 7-character cap is set on each key press, so it holds from the first key typed.
        txt口座番号.MaxLength = 7

        Call 数字のみ_KeyPress(sender, e)
    End Sub
End Class
