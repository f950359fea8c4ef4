' Closes the 残高総括表 print dialog with OK from btn次へ or Cancel from btnキャンセル; the result is set
' before Close so that ShowDialog returns it to the caller.
Imports System.Windows.Forms

Public Class d印刷dlg_残高総括表

    Sub btn次へ_Click(sender As Object, e As EventArgs) Handles btn次へ.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
