''' <summary>
''' New record: RadioButton1 starts from an empty screen, RadioButton2 copies the record shown; OK goes on.
''' </summary>
Public Class d新規作成
    Inherits Form

    ''' <summary>
    ''' Both options are Friend, so the caller reads their Checked values after the dialog closes;
    ''' neither is checked at the start.
    ''' </summary>
    Friend RadioButton1 As New RadioButton With {.Text = "空白から作成する", .AutoSize = True, .Location = New Point(20, 16)}
    Friend RadioButton2 As New RadioButton With {.Text = "表示中の内容を複写して作成する", .AutoSize = True, .Location = New Point(20, 42)}

    Public Sub New()
        ' Each button's DialogResult closes the form with that result without a Click handler.
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(60, 80), .Size = New Size(90, 28)}
        Dim btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Location = New Point(160, 80), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {RadioButton1, RadioButton2, btnOK, btnCancel})
        ' Enter acts as OK and Esc acts as Cancel.
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(300, 124)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "新規作成"
    End Sub
End Class
