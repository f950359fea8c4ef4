<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dダイアログ_バックアップと復旧
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dダイアログ_バックアップと復旧))
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.pbar進行状況 = New System.Windows.Forms.ProgressBar()
        Me.lbl強制終了 = New System.Windows.Forms.Label()
        Me.Btn強制終了 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(42, 10)
        Me.lblMsg.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(35, 11)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.Text = "Label1"
        '
        'pbar進行状況
        '
        Me.pbar進行状況.Location = New System.Drawing.Point(42, 31)
        Me.pbar進行状況.Name = "pbar進行状況"
        Me.pbar進行状況.Size = New System.Drawing.Size(246, 16)
        Me.pbar進行状況.TabIndex = 1
        '
        'lbl強制終了
        '
        Me.lbl強制終了.AutoSize = True
        Me.lbl強制終了.Location = New System.Drawing.Point(9, 54)
        Me.lbl強制終了.Name = "lbl強制終了"
        Me.lbl強制終了.Size = New System.Drawing.Size(332, 12)
        Me.lbl強制終了.TabIndex = 9
        Me.lbl強制終了.Text = "中止後は、パソコンを再起動するまで自動バックアップは行われません。"
        '
        'Btn強制終了
        '
        Me.Btn強制終了.BackColor = System.Drawing.SystemColors.Control
        Me.Btn強制終了.Location = New System.Drawing.Point(292, 28)
        Me.Btn強制終了.Name = "Btn強制終了"
        Me.Btn強制終了.Size = New System.Drawing.Size(100, 22)
        Me.Btn強制終了.TabIndex = 8
        Me.Btn強制終了.Text = "バックアップの中止"
        Me.Btn強制終了.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.back_img
        Me.Panel2.Controls.Add(Me.lblMsg)
        Me.Panel2.Controls.Add(Me.lbl強制終了)
        Me.Panel2.Controls.Add(Me.pbar進行状況)
        Me.Panel2.Controls.Add(Me.Btn強制終了)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(398, 77)
        Me.Panel2.TabIndex = 11
        '
        'dダイアログ_バックアップと復旧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Green
        Me.ClientSize = New System.Drawing.Size(398, 77)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dダイアログ_バックアップと復旧"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "バックアップ・復旧"
        Me.TransparencyKey = System.Drawing.Color.Green
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents lbl強制終了 As System.Windows.Forms.Label
    Friend WithEvents pbar進行状況 As System.Windows.Forms.ProgressBar
    Friend WithEvents Btn強制終了 As System.Windows.Forms.Button
End Class
