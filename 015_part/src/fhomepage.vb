Public Class dホームページのご案内

    ' OK ボタンをクリックすると、フォームの DialogResult プロパティが
    ' OK に設定され、フォームが閉じられます
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ' Cancel ボタンをクリックすると、フォームの DialogResult プロパティが
    ' Cancel に設定され、フォームが閉じられます
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
