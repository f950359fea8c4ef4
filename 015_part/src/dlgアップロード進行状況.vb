''' <summary>
''' The upload's progress window: a message, a progress bar and a close button. While the caller keeps
''' the button disabled (the upload is running) the window does not close.
''' </summary>
Public Class dlgアップロード進行状況
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label As New Label With {.Location = New Point(12, 12), .Size = New Size(360, 40)}
    Friend WithEvents ProgressBar As New ProgressBar With {.Location = New Point(12, 56), .Size = New Size(360, 20)}
    Friend WithEvents btn閉じる As New Button With {.Text = "閉じる", .Location = New Point(292, 86), .Width = 80}

    Public Sub New()
        Text = "アップロード" : ClientSize = New Size(384, 120) : FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterParent
        Controls.AddRange({Label, ProgressBar, btn閉じる})
    End Sub

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        Close()
    End Sub

    Private Sub dlgアップロード進行状況_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not btn閉じる.Enabled Then e.Cancel = True
    End Sub
End Class
