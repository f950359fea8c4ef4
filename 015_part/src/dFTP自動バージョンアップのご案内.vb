''' <summary>
''' Tells about the automatic version-up by FTP: OK goes on to check the server; CheckBox1 ticked means
''' the automatic version-up is not to be done (saved by the caller either way).
''' </summary>
Public Class dFTP自動バージョンアップのご案内
    Inherits Form

    Friend CheckBox1 As New CheckBox With {.Text = "自動バージョンアップを行わない", .AutoSize = True, .Location = New Point(20, 70)}

    Public Sub New()
        Dim lbl As New Label With {.Text = "インターネット経由で最新のバージョンに自動でバージョンアップできます。" & vbCrLf & "サーバーに最新バージョンを確認しますか？", .AutoSize = True, .Location = New Point(20, 20)}
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(150, 104), .Size = New Size(90, 28)}
        Dim btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Location = New Point(250, 104), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {lbl, CheckBox1, btnOK, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(440, 146)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "自動バージョンアップのご案内"
    End Sub
End Class
