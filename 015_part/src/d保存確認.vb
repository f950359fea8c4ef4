''' <summary>
''' Asks before a save: 保存する answers Yes, 保存しない answers No (closing the box counts as No).
''' </summary>
Public Class d保存確認
    Inherits Form

    Public Sub New()
        Dim lbl As New Label With {.Text = "変更内容を保存しますか？", .AutoSize = True, .Location = New Point(20, 20)}
        Dim btnYes As New Button With {.Text = "保存する", .DialogResult = DialogResult.Yes, .Location = New Point(40, 60), .Size = New Size(90, 28)}
        Dim btnNo As New Button With {.Text = "保存しない", .DialogResult = DialogResult.No, .Location = New Point(140, 60), .Size = New Size(90, 28)}
        Controls.AddRange(New Control() {lbl, btnYes, btnNo})
        AcceptButton = btnYes
        CancelButton = btnNo
        ClientSize = New Size(270, 104)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "保存確認"
    End Sub
End Class
