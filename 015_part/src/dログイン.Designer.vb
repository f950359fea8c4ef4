<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dログイン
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
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dログイン))
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.cmbユーザ名 = New System.Windows.Forms.ComboBox()
        Me.cmbサーバー名 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnサーバー名取得 = New System.Windows.Forms.Button()
        Me.lblバージョン = New System.Windows.Forms.Label()
        Me.btn終了 = New System.Windows.Forms.Button()
        Me.btnリモート保守 = New System.Windows.Forms.Button()
        Me.line = New System.Windows.Forms.Panel()
        Me.line_gray = New System.Windows.Forms.PictureBox()
        Me.line_white = New System.Windows.Forms.PictureBox()
        Me.btnメンテナンス = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkログイン名を記憶 = New System.Windows.Forms.CheckBox()
        Me.chkパスワード表示 = New System.Windows.Forms.CheckBox()
        Me.btnユーザー名取得 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbデータベース名 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblインスタンス名 = New System.Windows.Forms.Label()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Location = New System.Drawing.Point(24, 26)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(80, 23)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = "ユーザー名："
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(24, 52)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(71, 23)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "パスワード："
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(89, 53)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(86, 19)
        Me.PasswordTextBox.TabIndex = 3
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(124, 163)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(94, 23)
        Me.OK.TabIndex = 4
        Me.OK.Text = "ログイン"
        Me.OK.UseVisualStyleBackColor = True
        '
        'cmbユーザ名
        '
        Me.cmbユーザ名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbユーザ名.FormattingEnabled = True
        Me.cmbユーザ名.Location = New System.Drawing.Point(89, 28)
        Me.cmbユーザ名.Name = "cmbユーザ名"
        Me.cmbユーザ名.Size = New System.Drawing.Size(140, 20)
        Me.cmbユーザ名.TabIndex = 6
        '
        'cmbサーバー名
        '
        Me.cmbサーバー名.FormattingEnabled = True
        Me.cmbサーバー名.Location = New System.Drawing.Point(86, 111)
        Me.cmbサーバー名.Name = "cmbサーバー名"
        Me.cmbサーバー名.Size = New System.Drawing.Size(133, 20)
        Me.cmbサーバー名.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(21, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "サーバー名："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnサーバー名取得
        '
        Me.btnサーバー名取得.Location = New System.Drawing.Point(225, 109)
        Me.btnサーバー名取得.Name = "btnサーバー名取得"
        Me.btnサーバー名取得.Size = New System.Drawing.Size(75, 23)
        Me.btnサーバー名取得.TabIndex = 9
        Me.btnサーバー名取得.Text = "再取得"
        Me.btnサーバー名取得.UseVisualStyleBackColor = True
        '
        'lblバージョン
        '
        Me.lblバージョン.AutoSize = True
        Me.lblバージョン.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblバージョン.Location = New System.Drawing.Point(301, 3)
        Me.lblバージョン.Name = "lblバージョン"
        Me.lblバージョン.Size = New System.Drawing.Size(68, 11)
        Me.lblバージョン.TabIndex = 13
        Me.lblバージョン.Text = "バージョン情報"
        Me.lblバージョン.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn終了
        '
        Me.btn終了.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn終了.Location = New System.Drawing.Point(225, 163)
        Me.btn終了.Name = "btn終了"
        Me.btn終了.Size = New System.Drawing.Size(94, 23)
        Me.btn終了.TabIndex = 14
        Me.btn終了.Text = "終了"
        Me.btn終了.UseVisualStyleBackColor = True
        '
        'btnリモート保守
        '
        Me.btnリモート保守.BackColor = System.Drawing.Color.Lavender
        Me.btnリモート保守.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnリモート保守.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnリモート保守.Location = New System.Drawing.Point(12, 165)
        Me.btnリモート保守.Name = "btnリモート保守"
        Me.btnリモート保守.Size = New System.Drawing.Size(66, 21)
        Me.btnリモート保守.TabIndex = 15
        Me.btnリモート保守.Text = "リモート保守"
        Me.btnリモート保守.UseVisualStyleBackColor = False
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(12, 192)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(300, 2)
        Me.line.TabIndex = 334
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, -6)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(300, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'btnメンテナンス
        '
        Me.btnメンテナンス.Location = New System.Drawing.Point(306, 109)
        Me.btnメンテナンス.Name = "btnメンテナンス"
        Me.btnメンテナンス.Size = New System.Drawing.Size(94, 23)
        Me.btnメンテナンス.TabIndex = 335
        Me.btnメンテナンス.Text = "ログイン数クリア実行"
        Me.btnメンテナンス.UseVisualStyleBackColor = True
        Me.btnメンテナンス.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(332, 134)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 52)
        Me.PictureBox1.TabIndex = 337
        Me.PictureBox1.TabStop = False
        '
        'chkログイン名を記憶
        '
        Me.chkログイン名を記憶.AutoSize = True
        Me.chkログイン名を記憶.Location = New System.Drawing.Point(236, 60)
        Me.chkログイン名を記憶.Name = "chkログイン名を記憶"
        Me.chkログイン名を記憶.Size = New System.Drawing.Size(156, 16)
        Me.chkログイン名を記憶.TabIndex = 12
        Me.chkログイン名を記憶.Text = "このログイン名を次回も表示"
        Me.chkログイン名を記憶.UseVisualStyleBackColor = True
        '
        'chkパスワード表示
        '
        Me.chkパスワード表示.AutoSize = True
        Me.chkパスワード表示.Location = New System.Drawing.Point(236, 38)
        Me.chkパスワード表示.Name = "chkパスワード表示"
        Me.chkパスワード表示.Size = New System.Drawing.Size(144, 16)
        Me.chkパスワード表示.TabIndex = 11
        Me.chkパスワード表示.Text = "パスワードを見ながら入力"
        Me.chkパスワード表示.UseVisualStyleBackColor = True
        '
        'btnユーザー名取得
        '
        Me.btnユーザー名取得.Location = New System.Drawing.Point(230, 9)
        Me.btnユーザー名取得.Name = "btnユーザー名取得"
        Me.btnユーザー名取得.Size = New System.Drawing.Size(75, 23)
        Me.btnユーザー名取得.TabIndex = 10
        Me.btnユーザー名取得.Text = "再取得"
        Me.btnユーザー名取得.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnユーザー名取得)
        Me.Panel1.Controls.Add(Me.chkパスワード表示)
        Me.Panel1.Controls.Add(Me.chkログイン名を記憶)
        Me.Panel1.Location = New System.Drawing.Point(12, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(399, 83)
        Me.Panel1.TabIndex = 336
        '
        'cmbデータベース名
        '
        Me.cmbデータベース名.DropDownWidth = 250
        Me.cmbデータベース名.FormattingEnabled = True
        Me.cmbデータベース名.Location = New System.Drawing.Point(86, 135)
        Me.cmbデータベース名.Name = "cmbデータベース名"
        Me.cmbデータベース名.Size = New System.Drawing.Size(133, 20)
        Me.cmbデータベース名.TabIndex = 338
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(44, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 23)
        Me.Label2.TabIndex = 339
        Me.Label2.Text = "DB名："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblインスタンス名
        '
        Me.lblインスタンス名.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblインスタンス名.Location = New System.Drawing.Point(225, 135)
        Me.lblインスタンス名.Name = "lblインスタンス名"
        Me.lblインスタンス名.Size = New System.Drawing.Size(110, 23)
        Me.lblインスタンス名.TabIndex = 340
        Me.lblインスタンス名.Text = "(DBインスタンス名)"
        Me.lblインスタンス名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dログイン
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.btn終了
        Me.ClientSize = New System.Drawing.Size(423, 192)
        Me.Controls.Add(Me.cmbデータベース名)
        Me.Controls.Add(Me.btnメンテナンス)
        Me.Controls.Add(Me.line)
        Me.Controls.Add(Me.btnリモート保守)
        Me.Controls.Add(Me.btn終了)
        Me.Controls.Add(Me.lblバージョン)
        Me.Controls.Add(Me.btnサーバー名取得)
        Me.Controls.Add(Me.cmbサーバー名)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbユーザ名)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblインスタンス名)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dログイン"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ログイン"
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbユーザ名 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbサーバー名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnサーバー名取得 As System.Windows.Forms.Button
    Friend WithEvents lblバージョン As System.Windows.Forms.Label
    Friend WithEvents btn終了 As System.Windows.Forms.Button
    Friend WithEvents btnリモート保守 As System.Windows.Forms.Button
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents btnメンテナンス As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkログイン名を記憶 As System.Windows.Forms.CheckBox
    Friend WithEvents chkパスワード表示 As System.Windows.Forms.CheckBox
    Friend WithEvents btnユーザー名取得 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbデータベース名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblインスタンス名 As System.Windows.Forms.Label
End Class
