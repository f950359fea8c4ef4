''' <summary>
''' Wires an empty handler to Timer1's Tick event, so each tick runs no code.
''' </summary>
Public Class f施設利用管理_空床管理

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

End Class
