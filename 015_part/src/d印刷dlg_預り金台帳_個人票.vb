''' <summary>
''' Closes the 預り金台帳_個人票 print dialog with OK from btn次へ or Cancel from btnキャンセル, so ShowDialog
''' tells its caller whether to go on.
''' </summary>
Public Class d印刷dlg_預り金台帳_個人票

    Sub btn次へ_Click(sender As Object, e As EventArgs) Handles btn次へ.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
