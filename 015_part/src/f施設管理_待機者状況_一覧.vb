''' <summary>
''' Declares the class, whose one method takes sender and event arguments and does nothing.
''' </summary>
Public Class f施設管理_待機者状況_一覧


    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub
End Class
