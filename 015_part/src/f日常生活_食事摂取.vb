' Partial Windows Forms form whose picture box and label click handlers have empty bodies, so
' clicking either one does nothing here.
Partial Public Class f日常生活_食事摂取
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub lbl画面別_対象XX件数_Click(sender As System.Object, e As System.EventArgs) Handles lbl画面別_対象XX件数.Click

    End Sub

End Class
