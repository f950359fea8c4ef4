''' <summary>Tells that the online activation of the monthly plan failed; OK closes.</summary>
Public Class d月額利用_3_認証不可
    Inherits Form

    ''' <summary>
    ''' Shows a two-line message and one OK button laid out in code.
    ''' </summary>
    Public Sub New()
        Dim lbl As New Label With {.Text = "認証できませんでした。" & vbCrLf & "事業所番号とインターネットへの接続をご確認ください。", .AutoSize = True, .Location = New Point(20, 20)}
        ' DialogResult.OK closes the form without a Click handler, and AcceptButton lets Enter do
        ' the same.
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(140, 70), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {lbl, btnOK})
        AcceptButton = btnOK
        ClientSize = New Size(370, 114)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "月額利用の認証"
    End Sub
End Class
