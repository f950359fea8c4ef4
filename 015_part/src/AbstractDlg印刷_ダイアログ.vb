''' <summary>
''' Base of the print dialogs: 印刷 (OK) and キャンセル under a separator line (GroupBox6); the
''' controller reads the choices after ShowDialog returns OK.
''' </summary>
Public Class AbstractDlg印刷_ダイアログ
    Inherits Form
    Friend WithEvents btnOK, btnCancel As Button
    Friend WithEvents GroupBox6 As GroupBox

    Public Sub New()
        btnOK = New Button With {.Text = "印刷", .Size = New Size(90, 30), .DialogResult = DialogResult.OK}
        btnCancel = New Button With {.Text = "キャンセル", .Size = New Size(90, 30), .DialogResult = DialogResult.Cancel}
        GroupBox6 = New GroupBox With {.Size = New Size(492, 5)}
        Controls.AddRange({GroupBox6, btnOK, btnCancel})
        AcceptButton = btnOK : CancelButton = btnCancel
        FormBorderStyle = FormBorderStyle.FixedDialog : MaximizeBox = False : MinimizeBox = False : StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
