''' <summary>Asks for agreement to the terms of the cloud service: 同意する answers Yes, 同意しない answers No.</summary>
Public Class dFCC利用規約に同意
    Inherits Form

    Public Sub New()
        Dim lbl As New Label With {.Text = "クラウドサービスを利用するには、利用規約への同意が必要です。" & vbCrLf & "利用規約に同意しますか？", .AutoSize = True, .Location = New Point(20, 20)}
        Dim btnYes As New Button With {.Text = "同意する", .DialogResult = DialogResult.Yes, .Location = New Point(90, 70), .Size = New Size(90, 28)}
        Dim btnNo As New Button With {.Text = "同意しない", .DialogResult = DialogResult.No, .Location = New Point(190, 70), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {lbl, btnYes, btnNo})
        AcceptButton = btnYes
        ' Enter answers 同意する and Esc answers 同意しない. Closing with the title bar's box returns
        ' Cancel, not No.
        CancelButton = btnNo
        ClientSize = New Size(380, 114)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "利用規約"
    End Sub
End Class
