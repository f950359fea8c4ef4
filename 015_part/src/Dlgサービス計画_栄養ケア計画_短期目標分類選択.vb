''' <summary>
''' Dialog whose OK and Cancel buttons each set the matching DialogResult and close the form, so a
''' caller using ShowDialog can tell which was pressed.
''' </summary>
Public Class Dlgサービス計画_栄養ケア計画_短期目標分類選択

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
