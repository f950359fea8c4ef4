''' <summary>
''' Declares a class whose only event handler, for Label3 clicks, does nothing.
''' </summary>
Public Class f施設管理_申込み状況_一覧

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub
End Class
