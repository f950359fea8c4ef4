Partial Public Class dlg職員情報_登録更新
    Friend WithEvents txtMsg As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .Dock = System.Windows.Forms.DockStyle.Top, .Height = 60}
    Friend WithEvents prg As New System.Windows.Forms.ProgressBar With {.Dock = System.Windows.Forms.DockStyle.Top}
    Friend WithEvents lblProgress As New System.Windows.Forms.Label With {.Dock = System.Windows.Forms.DockStyle.Top}
    Friend WithEvents btnClose As New System.Windows.Forms.Button With {.Text = "閉じる", .Dock = System.Windows.Forms.DockStyle.Bottom, .DialogResult = System.Windows.Forms.DialogResult.Cancel}
    Friend WithEvents bw As New System.ComponentModel.BackgroundWorker
    Private mCLOUD_CODE As String
    Private mCLOUD_ID As String
    Private mUPDATE_USER As String
    Private mLOG_INFO As String

    Public Sub New()
        Me.Text = "職員情報の取り込み"
        Me.Controls.AddRange({btnClose, lblProgress, prg, txtMsg})
    End Sub

    ''' <summary>Ends the import: shows the message (an error one in red) and the close button.</summary>
    Private Sub Terminate(ByVal msg As String, ByVal isError As Boolean)
        txtMsg.ForeColor = If(isError, System.Drawing.Color.Red, System.Drawing.SystemColors.WindowText)
        txtMsg.Text = msg
        btnClose.Visible = True
    End Sub
End Class
