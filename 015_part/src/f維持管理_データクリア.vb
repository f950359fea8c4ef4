''' <summary>
''' Clears all data after a forced backup: the logged-in user's password (PanelUser) confirms it; c維持管理_データクリア
''' runs it and shows the progress.
''' </summary>
Public Class f維持管理_データクリア
    Inherits Form

    ''' <summary>
    ''' PanelUser's position (12,40) offsets this box, so on the form it lies at (102,48), below
    ''' lbl注釈 at y 12.
    ''' </summary>
    Friend PasswordTextBox As New TextBox With {.Location = New Point(90, 8), .Size = New Size(180, 20)}
    Friend chkパスワード表示 As New CheckBox With {.Text = "パスワードを表示", .Location = New Point(90, 34), .AutoSize = True}
    Friend PanelUser As New Panel With {.Location = New Point(12, 40), .Size = New Size(300, 60)}
    Friend lbl注釈 As New Label With {.Text = "ログイン中のユーザーのパスワードを入力してください。", .Location = New Point(12, 12), .AutoSize = True}
    Friend lblMsg As New Label With {.Location = New Point(12, 108), .AutoSize = True}
    ''' <summary>
    ''' The progress bar sits under lblMsg and above the two buttons at y 160.
    ''' </summary>
    Friend pbar進行状況 As New ProgressBar With {.Location = New Point(12, 130), .Size = New Size(300, 18)}
    Friend btn初期化 As New Button With {.Text = "初期化", .Location = New Point(120, 160), .Size = New Size(90, 28)}
    Friend btnキャンセル As New Button With {.Text = "キャンセル", .Location = New Point(220, 160), .Size = New Size(90, 28)}

    ''' <summary>
    ''' The password label and its two controls go inside PanelUser, so moving or hiding the panel
    ''' moves or hides all three together.
    ''' </summary>
    Public Sub New()
        PanelUser.Controls.AddRange(New Control() {New Label With {.Text = "パスワード", .Location = New Point(0, 12), .AutoSize = True}, PasswordTextBox, chkパスワード表示})
        Controls.AddRange(New Control() {lbl注釈, PanelUser, lblMsg, pbar進行状況, btn初期化, btnキャンセル})
        ClientSize = New Size(326, 200)
        ' Fixed border, no maximize or minimize, and no taskbar entry. CenterParent takes effect
        ' when the form is opened with ShowDialog.
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "データクリア"
    End Sub
End Class
