<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LantaTecForm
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
		Me.Button1 = New System.Windows.Forms.Button()
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.richTextBox1 = New System.Windows.Forms.RichTextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.CheckBox1 = New System.Windows.Forms.CheckBox()
		Me.CheckBox2 = New System.Windows.Forms.CheckBox()
		Me.CheckBox3 = New System.Windows.Forms.CheckBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.PictureBox2 = New System.Windows.Forms.PictureBox()
		Me.ValderiaWeb_LinkLabel = New System.Windows.Forms.LinkLabel()
		Me.CheckBox4 = New System.Windows.Forms.CheckBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Button1
		'
		Me.Button1.Enabled = False
		Me.Button1.Location = New System.Drawing.Point(798, 617)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(132, 23)
		Me.Button1.TabIndex = 6
		Me.Button1.Text = "次に進む"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = My.Resources.Resources.背景_9_維持
		Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
		Me.PictureBox1.TabIndex = 1
		Me.PictureBox1.TabStop = False
		'
		'richTextBox1
		'
		Me.richTextBox1.Location = New System.Drawing.Point(62, 99)
		Me.richTextBox1.Margin = New System.Windows.Forms.Padding(8)
		Me.richTextBox1.Name = "richTextBox1"
		Me.richTextBox1.ReadOnly = True
		Me.richTextBox1.Size = New System.Drawing.Size(868, 436)
		Me.richTextBox1.TabIndex = 1
		Me.richTextBox1.Text = ""
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.Location = New System.Drawing.Point(240, 52)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(202, 33)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "申込みフォーム"
		'
		'CheckBox1
		'
		Me.CheckBox1.AutoSize = True
		Me.CheckBox1.Location = New System.Drawing.Point(65, 601)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.Size = New System.Drawing.Size(162, 16)
		Me.CheckBox1.TabIndex = 4
		Me.CheckBox1.Text = "クラウドコードを確認しました。"
		Me.CheckBox1.UseVisualStyleBackColor = True
		'
		'CheckBox2
		'
		Me.CheckBox2.AutoSize = True
		Me.CheckBox2.Location = New System.Drawing.Point(65, 544)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.Size = New System.Drawing.Size(320, 28)
		Me.CheckBox2.TabIndex = 2
		Me.CheckBox2.Text = "国保連への手続を完了しました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「電子請求結果に関するお知らせ」をコピーして手元にあります。"
		Me.CheckBox2.UseVisualStyleBackColor = True
		'
		'CheckBox3
		'
		Me.CheckBox3.AutoSize = True
		Me.CheckBox3.Location = New System.Drawing.Point(65, 577)
		Me.CheckBox3.Name = "CheckBox3"
		Me.CheckBox3.Size = New System.Drawing.Size(172, 16)
		Me.CheckBox3.TabIndex = 3
		Me.CheckBox3.Text = "委任状の準備が完了しました。"
		Me.CheckBox3.UseVisualStyleBackColor = True
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(650, 53)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(260, 12)
		Me.Label3.TabIndex = 9
		Me.Label3.Text = "スマート伝送は、インターネットによる伝送サービスです。"
		'
		'PictureBox2
		'
		Me.PictureBox2.Image = My.Resources.Resources.SDLargeIcon
		Me.PictureBox2.Location = New System.Drawing.Point(62, 45)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(173, 50)
		Me.PictureBox2.TabIndex = 10
		Me.PictureBox2.TabStop = False
		'
		'ValderiaWeb_LinkLabel
		'
		Me.ValderiaWeb_LinkLabel.AutoSize = True
		Me.ValderiaWeb_LinkLabel.Location = New System.Drawing.Point(736, 74)
		Me.ValderiaWeb_LinkLabel.Name = "ValderiaWeb_LinkLabel"
		Me.ValderiaWeb_LinkLabel.Size = New System.Drawing.Size(30, 12)
		Me.ValderiaWeb_LinkLabel.TabIndex = 0
		Me.ValderiaWeb_LinkLabel.TabStop = True
		Me.ValderiaWeb_LinkLabel.Text = "こちら"
		'
		'CheckBox4
		'
		Me.CheckBox4.AutoSize = True
		Me.CheckBox4.Location = New System.Drawing.Point(65, 624)
		Me.CheckBox4.Name = "CheckBox4"
		Me.CheckBox4.Size = New System.Drawing.Size(411, 16)
		Me.CheckBox4.TabIndex = 5
		Me.CheckBox4.Text = "こちらのお申込みは自社情報に登録済のサービスのみの受付です。ご注意ください。"
		Me.CheckBox4.UseVisualStyleBackColor = True
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(650, 74)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(86, 12)
		Me.Label2.TabIndex = 12
		Me.Label2.Text = "サービスの詳細は"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(769, 74)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(76, 12)
		Me.Label4.TabIndex = 13
		Me.Label4.Text = "もご覧ください。"
		'
		'LantaTecForm
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(1020, 667)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.CheckBox4)
		Me.Controls.Add(Me.ValderiaWeb_LinkLabel)
		Me.Controls.Add(Me.PictureBox2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.CheckBox3)
		Me.Controls.Add(Me.CheckBox2)
		Me.Controls.Add(Me.CheckBox1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.richTextBox1)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.PictureBox1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "LantaTecForm"
		Me.Text = "LantaTecForm"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	Friend WithEvents Button1 As Button
	Friend WithEvents PictureBox1 As PictureBox
	Private WithEvents richTextBox1 As RichTextBox
	Friend WithEvents Label1 As Label
	Friend WithEvents CheckBox1 As CheckBox
	Friend WithEvents CheckBox2 As CheckBox
	Friend WithEvents CheckBox3 As CheckBox
	Friend WithEvents Label3 As Label
	Friend WithEvents PictureBox2 As PictureBox
	Friend WithEvents ValderiaWeb_LinkLabel As LinkLabel
	Friend WithEvents CheckBox4 As CheckBox
	Friend WithEvents Label2 As Label
	Friend WithEvents Label4 As Label
End Class
