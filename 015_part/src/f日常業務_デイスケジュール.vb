''' <summary>
''' Handles each Tick event of Timer1, taking no action when it fires.
''' </summary>
Public Class f日常業務_デイスケジュール
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

End Class
