<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg_R4_ICFレベル
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl次の判定_タイトル = New System.Windows.Forms.Label()
        Me.lbl次の判定_内容 = New System.Windows.Forms.Label()
        Me.lbl次のレベル_OK = New System.Windows.Forms.Label()
        Me.lblレベル = New System.Windows.Forms.Label()
        Me.lblレベル説明 = New System.Windows.Forms.Label()
        Me.lbl次のレベル_NG = New System.Windows.Forms.Label()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.lbl前のレベル_NG = New System.Windows.Forms.Label()
        Me.lbl前の判定_内容 = New System.Windows.Forms.Label()
        Me.lbl前の判定_タイトル = New System.Windows.Forms.Label()
        Me.lbl前のレベル_OK = New System.Windows.Forms.Label()
        Me.lbl前のレベル = New System.Windows.Forms.Label()
        Me.lbl次のレベル = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.pnl絵の背景1 = New System.Windows.Forms.Panel()
        Me.pnl絵の背景2 = New System.Windows.Forms.Panel()
        Me.pnl絵の背景3 = New System.Windows.Forms.Panel()
        Me.pnl絵の背景4 = New System.Windows.Forms.Panel()
        Me.pnl絵の背景5 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl絵の背景1.SuspendLayout()
        Me.pnl絵の背景2.SuspendLayout()
        Me.pnl絵の背景3.SuspendLayout()
        Me.pnl絵の背景4.SuspendLayout()
        Me.pnl絵の背景5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl次の判定_タイトル
        '
        Me.lbl次の判定_タイトル.BackColor = System.Drawing.Color.White
        Me.lbl次の判定_タイトル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl次の判定_タイトル.Location = New System.Drawing.Point(24, 280)
        Me.lbl次の判定_タイトル.Name = "lbl次の判定_タイトル"
        Me.lbl次の判定_タイトル.Size = New System.Drawing.Size(100, 80)
        Me.lbl次の判定_タイトル.TabIndex = 33
        Me.lbl次の判定_タイトル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl次の判定_内容
        '
        Me.lbl次の判定_内容.BackColor = System.Drawing.Color.White
        Me.lbl次の判定_内容.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl次の判定_内容.Location = New System.Drawing.Point(123, 280)
        Me.lbl次の判定_内容.Name = "lbl次の判定_内容"
        Me.lbl次の判定_内容.Size = New System.Drawing.Size(168, 80)
        Me.lbl次の判定_内容.TabIndex = 32
        Me.lbl次の判定_内容.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl次のレベル_OK
        '
        Me.lbl次のレベル_OK.BackColor = System.Drawing.Color.White
        Me.lbl次のレベル_OK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl次のレベル_OK.Location = New System.Drawing.Point(290, 299)
        Me.lbl次のレベル_OK.Name = "lbl次のレベル_OK"
        Me.lbl次のレベル_OK.Size = New System.Drawing.Size(302, 21)
        Me.lbl次のレベル_OK.TabIndex = 31
        Me.lbl次のレベル_OK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblレベル
        '
        Me.lblレベル.BackColor = System.Drawing.Color.White
        Me.lblレベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblレベル.Font = New System.Drawing.Font("ＭＳ ゴシック", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレベル.Location = New System.Drawing.Point(325, 220)
        Me.lblレベル.Name = "lblレベル"
        Me.lblレベル.Size = New System.Drawing.Size(83, 80)
        Me.lblレベル.TabIndex = 28
        Me.lblレベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblレベル説明
        '
        Me.lblレベル説明.BackColor = System.Drawing.Color.White
        Me.lblレベル説明.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblレベル説明.Location = New System.Drawing.Point(407, 220)
        Me.lblレベル説明.Name = "lblレベル説明"
        Me.lblレベル説明.Size = New System.Drawing.Size(185, 80)
        Me.lblレベル説明.TabIndex = 27
        Me.lblレベル説明.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl次のレベル_NG
        '
        Me.lbl次のレベル_NG.BackColor = System.Drawing.Color.White
        Me.lbl次のレベル_NG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl次のレベル_NG.Location = New System.Drawing.Point(290, 319)
        Me.lbl次のレベル_NG.Name = "lbl次のレベル_NG"
        Me.lbl次のレベル_NG.Size = New System.Drawing.Size(302, 21)
        Me.lbl次のレベル_NG.TabIndex = 34
        Me.lbl次のレベル_NG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル
        '
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.Location = New System.Drawing.Point(17, 17)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Size = New System.Drawing.Size(53, 12)
        Me.lblタイトル.TabIndex = 36
        Me.lblタイトル.Text = "タイトル"
        '
        'lbl前のレベル_NG
        '
        Me.lbl前のレベル_NG.BackColor = System.Drawing.Color.White
        Me.lbl前のレベル_NG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl前のレベル_NG.Location = New System.Drawing.Point(290, 200)
        Me.lbl前のレベル_NG.Name = "lbl前のレベル_NG"
        Me.lbl前のレベル_NG.Size = New System.Drawing.Size(302, 21)
        Me.lbl前のレベル_NG.TabIndex = 26
        Me.lbl前のレベル_NG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl前の判定_内容
        '
        Me.lbl前の判定_内容.BackColor = System.Drawing.Color.White
        Me.lbl前の判定_内容.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl前の判定_内容.Location = New System.Drawing.Point(123, 160)
        Me.lbl前の判定_内容.Name = "lbl前の判定_内容"
        Me.lbl前の判定_内容.Size = New System.Drawing.Size(168, 80)
        Me.lbl前の判定_内容.TabIndex = 29
        Me.lbl前の判定_内容.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl前の判定_タイトル
        '
        Me.lbl前の判定_タイトル.BackColor = System.Drawing.Color.White
        Me.lbl前の判定_タイトル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl前の判定_タイトル.Location = New System.Drawing.Point(24, 160)
        Me.lbl前の判定_タイトル.Name = "lbl前の判定_タイトル"
        Me.lbl前の判定_タイトル.Size = New System.Drawing.Size(100, 80)
        Me.lbl前の判定_タイトル.TabIndex = 30
        Me.lbl前の判定_タイトル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl前のレベル_OK
        '
        Me.lbl前のレベル_OK.BackColor = System.Drawing.Color.White
        Me.lbl前のレベル_OK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl前のレベル_OK.Location = New System.Drawing.Point(290, 180)
        Me.lbl前のレベル_OK.Name = "lbl前のレベル_OK"
        Me.lbl前のレベル_OK.Size = New System.Drawing.Size(302, 21)
        Me.lbl前のレベル_OK.TabIndex = 35
        Me.lbl前のレベル_OK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl前のレベル
        '
        Me.lbl前のレベル.BackColor = System.Drawing.Color.White
        Me.lbl前のレベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl前のレベル.Location = New System.Drawing.Point(325, 160)
        Me.lbl前のレベル.Name = "lbl前のレベル"
        Me.lbl前のレベル.Size = New System.Drawing.Size(267, 21)
        Me.lbl前のレベル.TabIndex = 41
        Me.lbl前のレベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl次のレベル
        '
        Me.lbl次のレベル.BackColor = System.Drawing.Color.White
        Me.lbl次のレベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl次のレベル.Location = New System.Drawing.Point(325, 339)
        Me.lbl次のレベル.Name = "lbl次のレベル"
        Me.lbl次のレベル.Size = New System.Drawing.Size(267, 21)
        Me.lbl次のレベル.TabIndex = 42
        Me.lbl次のレベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.R4_2_5
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.R4_2_4
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox2.TabIndex = 49
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Image = My.Resources.Resources.R4_2_3
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox3.TabIndex = 50
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Image = My.Resources.Resources.R4_2_2
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox4.TabIndex = 51
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Image = My.Resources.Resources.R4_2_1
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox5.TabIndex = 52
        Me.PictureBox5.TabStop = False
        '
        'pnl絵の背景1
        '
        Me.pnl絵の背景1.BackColor = System.Drawing.SystemColors.Control
        Me.pnl絵の背景1.Controls.Add(Me.PictureBox1)
        Me.pnl絵の背景1.Location = New System.Drawing.Point(24, 44)
        Me.pnl絵の背景1.Name = "pnl絵の背景1"
        Me.pnl絵の背景1.Size = New System.Drawing.Size(106, 106)
        Me.pnl絵の背景1.TabIndex = 53
        '
        'pnl絵の背景2
        '
        Me.pnl絵の背景2.BackColor = System.Drawing.SystemColors.Control
        Me.pnl絵の背景2.Controls.Add(Me.PictureBox2)
        Me.pnl絵の背景2.Location = New System.Drawing.Point(140, 44)
        Me.pnl絵の背景2.Name = "pnl絵の背景2"
        Me.pnl絵の背景2.Size = New System.Drawing.Size(106, 106)
        Me.pnl絵の背景2.TabIndex = 54
        '
        'pnl絵の背景3
        '
        Me.pnl絵の背景3.BackColor = System.Drawing.SystemColors.Control
        Me.pnl絵の背景3.Controls.Add(Me.PictureBox3)
        Me.pnl絵の背景3.Location = New System.Drawing.Point(256, 44)
        Me.pnl絵の背景3.Name = "pnl絵の背景3"
        Me.pnl絵の背景3.Size = New System.Drawing.Size(106, 106)
        Me.pnl絵の背景3.TabIndex = 55
        '
        'pnl絵の背景4
        '
        Me.pnl絵の背景4.BackColor = System.Drawing.SystemColors.Control
        Me.pnl絵の背景4.Controls.Add(Me.PictureBox4)
        Me.pnl絵の背景4.Location = New System.Drawing.Point(372, 44)
        Me.pnl絵の背景4.Name = "pnl絵の背景4"
        Me.pnl絵の背景4.Size = New System.Drawing.Size(106, 106)
        Me.pnl絵の背景4.TabIndex = 56
        '
        'pnl絵の背景5
        '
        Me.pnl絵の背景5.BackColor = System.Drawing.SystemColors.Control
        Me.pnl絵の背景5.Controls.Add(Me.PictureBox5)
        Me.pnl絵の背景5.Location = New System.Drawing.Point(488, 44)
        Me.pnl絵の背景5.Name = "pnl絵の背景5"
        Me.pnl絵の背景5.Size = New System.Drawing.Size(106, 106)
        Me.pnl絵の背景5.TabIndex = 57
        '
        'Dlg_R4_ICFレベル
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(608, 378)
        Me.Controls.Add(Me.pnl絵の背景5)
        Me.Controls.Add(Me.pnl絵の背景4)
        Me.Controls.Add(Me.pnl絵の背景3)
        Me.Controls.Add(Me.pnl絵の背景2)
        Me.Controls.Add(Me.pnl絵の背景1)
        Me.Controls.Add(Me.lbl次のレベル)
        Me.Controls.Add(Me.lbl前のレベル)
        Me.Controls.Add(Me.lblタイトル)
        Me.Controls.Add(Me.lbl前のレベル_OK)
        Me.Controls.Add(Me.lbl次のレベル_NG)
        Me.Controls.Add(Me.lbl次の判定_タイトル)
        Me.Controls.Add(Me.lbl次の判定_内容)
        Me.Controls.Add(Me.lbl次のレベル_OK)
        Me.Controls.Add(Me.lbl前の判定_タイトル)
        Me.Controls.Add(Me.lbl前の判定_内容)
        Me.Controls.Add(Me.lblレベル)
        Me.Controls.Add(Me.lblレベル説明)
        Me.Controls.Add(Me.lbl前のレベル_NG)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg_R4_ICFレベル"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dlg_R4_ICFレベル"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl絵の背景1.ResumeLayout(False)
        Me.pnl絵の背景2.ResumeLayout(False)
        Me.pnl絵の背景3.ResumeLayout(False)
        Me.pnl絵の背景4.ResumeLayout(False)
        Me.pnl絵の背景5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl次の判定_タイトル As System.Windows.Forms.Label
    Friend WithEvents lbl次の判定_内容 As System.Windows.Forms.Label
    Friend WithEvents lbl次のレベル_OK As System.Windows.Forms.Label
    Friend WithEvents lblレベル As System.Windows.Forms.Label
    Friend WithEvents lblレベル説明 As System.Windows.Forms.Label
    Friend WithEvents lbl次のレベル_NG As System.Windows.Forms.Label
    Friend WithEvents lblタイトル As System.Windows.Forms.Label
    Friend WithEvents lbl前のレベル_NG As System.Windows.Forms.Label
    Friend WithEvents lbl前の判定_内容 As System.Windows.Forms.Label
    Friend WithEvents lbl前の判定_タイトル As System.Windows.Forms.Label
    Friend WithEvents lbl前のレベル_OK As System.Windows.Forms.Label
    Friend WithEvents lbl前のレベル As System.Windows.Forms.Label
    Friend WithEvents lbl次のレベル As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents pnl絵の背景1 As Panel
    Friend WithEvents pnl絵の背景2 As Panel
    Friend WithEvents pnl絵の背景3 As Panel
    Friend WithEvents pnl絵の背景4 As Panel
    Friend WithEvents pnl絵の背景5 As Panel
End Class
