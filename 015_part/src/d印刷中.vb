''' <summary>Progress window of a print run: the routine writes to lblMsg and pbar進行状況 and polls Isキャンセル.</summary>
Public Class d印刷中
    Inherits Form
    Public Isキャンセル As Boolean
    Friend lblMsg As New Label With {.Location = New Point(12, 12), .Size = New Size(360, 20)}
    Friend pbar進行状況 As New ProgressBar With {.Location = New Point(12, 38), .Size = New Size(360, 20)}
    Friend WithEvents btnキャンセル As New Button With {.Text = "キャンセル", .Location = New Point(282, 66), .Size = New Size(90, 28)}

    Public Sub New()
        ClientSize = New Size(384, 104)
        FormBorderStyle = FormBorderStyle.FixedDialog : ControlBox = False : StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({lblMsg, pbar進行状況, btnキャンセル})
    End Sub

    Public Sub InitContols(ByVal iタイトル As String, ByVal iメッセージ As String)
        Text = iタイトル : lblMsg.Text = iメッセージ : Isキャンセル = False
    End Sub

    Private Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click
        ' Read by the routine between records; the message loop runs while it updates the progress.
        If MsgBox("キャンセルしますか?", vbYesNo) = vbYes Then Isキャンセル = True
    End Sub
End Class
