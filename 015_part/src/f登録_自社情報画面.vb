''' <summary>
''' Holds only an empty Label15 click handler, so clicking that label does nothing.
''' </summary>
Public Class f登録_自社情報画面

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click

    End Sub
End Class
