''' <summary>
''' Confirms the application of LantaTecForm before the application form is started: OK goes on.
''' </summary>
Public Class LantaTecDialogForm
    Inherits Form

    Public Sub New()
        Dim lbl As New Label With {.Text = "選択した内容で申込みフォームを起動します。よろしいですか？", .AutoSize = True, .Location = New Point(20, 20)}
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(120, 60), .Size = New Size(90, 28)}
        Dim btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Location = New Point(220, 60), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {lbl, btnOK, btnCancel})
        ' Enter presses OK, which returns DialogResult.OK and so lets the application form start.
        AcceptButton = btnOK
        ' Esc returns Cancel, and the buttons' DialogResult values close the form without
        ' handlers.
        CancelButton = btnCancel
        ClientSize = New Size(420, 104)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ' CenterParent centres the form over its owner when it is shown with ShowDialog.
        StartPosition = FormStartPosition.CenterParent
        Text = "申込みの確認"
    End Sub
End Class
