''' <summary>
''' Adds no behavior of its own; its single handler has an empty body.
''' </summary>
Public Class f施設管理_待機者優先_一覧

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
