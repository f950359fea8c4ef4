''' <summary>
''' Confirmation dialog: OK sets DialogResult.OK and closes; the cancel handler sets Cancel and
''' closes; Load does nothing.
''' </summary>
Public Class d一括購入_1_直前警告

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d一括購入_1_直前警告_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
