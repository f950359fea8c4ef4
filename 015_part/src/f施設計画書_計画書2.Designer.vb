<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設計画書_計画書2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.lbl合計 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.My施設_計画書PageButton1 = New 施設版.My施設_計画書PageButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Pnl行 = New System.Windows.Forms.Panel()
        Me.btn下移動 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.btn上移動 = New System.Windows.Forms.Button()
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(728, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "計画作成(変更)日"
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(829, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(155, 20)
        Me.cmb計画作成日.TabIndex = 4
        '
        'lbl合計
        '
        Me.lbl合計.AutoSize = True
        Me.lbl合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計.Location = New System.Drawing.Point(912, 577)
        Me.lbl合計.Name = "lbl合計"
        Me.lbl合計.Size = New System.Drawing.Size(0, 12)
        Me.lbl合計.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn削除
        '
        Me.btn削除.Enabled = False
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(930, 44)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(48, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = ""
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Visible = False
        '
        'btn新規
        '
        Me.btn新規.Enabled = False
        Me.btn新規.ForeColor = System.Drawing.Color.Black
        Me.btn新規.Location = New System.Drawing.Point(738, 44)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(58, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = ""
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        Me.btn新規.Visible = False
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(866, 44)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(58, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(802, 44)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(58, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.居宅サービス計画
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 8
        '
        'My施設_計画書PageButton1
        '
        Me.My施設_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My施設_計画書PageButton1.Location = New System.Drawing.Point(23, 101)
        Me.My施設_計画書PageButton1.Name = "My施設_計画書PageButton1"
        Me.My施設_計画書PageButton1.Size = New System.Drawing.Size(700, 42)
        Me.My施設_計画書PageButton1.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Pnl行)
        Me.Panel3.Location = New System.Drawing.Point(15, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(973, 403)
        Me.Panel3.TabIndex = 332
        '
        'Pnl行
        '
        Me.Pnl行.AutoSize = True
        Me.Pnl行.Location = New System.Drawing.Point(3, 3)
        Me.Pnl行.Name = "Pnl行"
        Me.Pnl行.Size = New System.Drawing.Size(200, 100)
        Me.Pnl行.TabIndex = 0
        '
        'btn下移動
        '
        Me.btn下移動.Location = New System.Drawing.Point(722, 616)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.TabIndex = 334
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Location = New System.Drawing.Point(897, 601)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn行削除.TabIndex = 336
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'btn上移動
        '
        Me.btn上移動.Location = New System.Drawing.Point(722, 588)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.TabIndex = 333
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = True
        '
        'btn行追加
        '
        Me.btn行追加.Location = New System.Drawing.Point(817, 601)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(74, 22)
        Me.btn行追加.TabIndex = 335
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(917, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 344
        Me.Label14.Text = "【期間】"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(870, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 343
        Me.Label13.Text = "【頻度】"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(737, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 341
        Me.Label11.Text = "【担当者】"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(498, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 340
        Me.Label10.Text = "【サービス内容】"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(346, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 339
        Me.Label9.Text = "【短期目標】"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(193, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 338
        Me.Label8.Text = "【長期目標】"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(173, 12)
        Me.Label7.TabIndex = 337
        Me.Label7.Text = "【生活全般の解決すべき課題】"
        '
        'f施設計画書_計画書2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn下移動)
        Me.Controls.Add(Me.btn行削除)
        Me.Controls.Add(Me.btn上移動)
        Me.Controls.Add(Me.btn行追加)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.My施設_計画書PageButton1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.lbl合計)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設計画書_計画書2"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label34 As Label
    Friend WithEvents cmb計画作成日 As ComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lbl合計 As Label
    Friend WithEvents btn削除 As Button
    Friend WithEvents btn新規 As Button
    Friend WithEvents btn印刷 As Button
    Friend WithEvents btn保存 As Button
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents My施設_計画書PageButton1 As My施設_計画書PageButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Pnl行 As Panel
    Friend WithEvents btn下移動 As Button
    Friend WithEvents btn行削除 As Button
    Friend WithEvents btn上移動 As Button
    Friend WithEvents btn行追加 As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
End Class
