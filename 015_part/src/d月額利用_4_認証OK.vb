''' <summary>Tells that the online activation of the monthly plan succeeded; OK closes and the new key is registered.</summary>
Public Class d月額利用_4_認証OK
    Inherits Form

    Public Sub New()
        Dim lbl As New Label With {.Text = "認証に成功しました。" & vbCrLf & "新しい認証番号を登録します。", .AutoSize = True, .Location = New Point(20, 20)}
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(110, 70), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {lbl, btnOK})
        AcceptButton = btnOK
        ClientSize = New Size(310, 114)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "月額利用の認証"
    End Sub
End Class
