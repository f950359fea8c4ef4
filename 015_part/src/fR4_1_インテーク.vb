' Partial form piece holding only an empty Enter handler for gb本人目標, so this part adds no behavior
' when that control gains focus.
Partial Public Class fR4_1_インテーク
    Inherits System.Windows.Forms.Form

    Private Sub gb本人目標_Enter(sender As Object, e As EventArgs) Handles gb本人目標.Enter

    End Sub
End Class
