''' <summary>
''' Shown when a screen with unsaved edits is left: 画面に戻る (OK) keeps the screen open, 保存せずに終了
''' (Cancel) leaves it without saving.
''' </summary>
Public Class d終了時の確認
    Inherits Form

    Public Sub New()
        Dim lbl As New Label With {.Text = "変更内容が保存されていません。", .AutoSize = True, .Location = New Point(20, 20)}
        Dim btnOK As New Button With {.Text = "画面に戻る", .DialogResult = DialogResult.OK, .Location = New Point(30, 60), .Size = New Size(100, 28)}
        Dim btnCancel As New Button With {.Text = "保存せずに終了", .DialogResult = DialogResult.Cancel, .Location = New Point(140, 60), .Size = New Size(110, 28)}
        Controls.AddRange(New Control() {lbl, btnOK, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(280, 104)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "終了時の確認"
    End Sub
End Class
