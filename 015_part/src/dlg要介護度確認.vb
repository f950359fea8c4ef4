''' <summary>
''' Confirmation dialog whose OK closes it with DialogResult.OK, letting the caller see that the
''' user confirmed; it holds no data of its own.
''' </summary>
Public Class dlg要介護度確認

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
