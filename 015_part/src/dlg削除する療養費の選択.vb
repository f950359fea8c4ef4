''' <summary>
''' Closes with an OK result only when one of three radio buttons is checked; the cancel button
''' always closes the dialog.
''' </summary>
Public Class dlg削除する療養費の選択

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If RadioButton1.Checked OrElse RadioButton2.Checked OrElse RadioButton3.Checked Then
        Else
            ' With no button checked, a warning is shown and the dialog stays open without setting
            ' a result.
            MsgBox("いずれかを選択してください。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
