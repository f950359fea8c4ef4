''' <summary>
''' Declares the class holding one empty handler that takes sender and event arguments.
''' </summary>
Public Class f施設管理_判定会事前評価_一覧
    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub
End Class
