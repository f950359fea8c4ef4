' Partial Windows Forms class adding one event handler whose body does nothing.
Partial Class f施設利用管理_利用申込み管理
    Inherits System.Windows.Forms.Form

    Private Sub My家族図_画面用1_Load(sender As Object, e As EventArgs)

    End Sub

End Class
