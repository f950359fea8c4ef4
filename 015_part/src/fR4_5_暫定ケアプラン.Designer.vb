<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_5_暫定ケアプラン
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
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gbケアプラン = New System.Windows.Forms.GroupBox()
        Me.My詳細行パネル_R4_暫定ケアプラン_内容1 = New 施設版.My詳細行パネル_R4_暫定ケアプラン_内容()
        Me.gbサービスの提供 = New System.Windows.Forms.GroupBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbケアプラン.SuspendLayout()
        Me.gbサービスの提供.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        Me.btn新規.Visible = False
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Items.AddRange(New Object() {"ID000001"})
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(766, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(218, 20)
        Me.cmbアセスメント作成日.TabIndex = 5
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.施設版.My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(214, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 526)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.gbケアプラン)
        Me.Panel2.Controls.Add(Me.gbサービスの提供)
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 412)
        Me.Panel2.TabIndex = 0
        '
        'gbケアプラン
        '
        Me.gbケアプラン.Controls.Add(Me.My詳細行パネル_R4_暫定ケアプラン_内容1)
        Me.gbケアプラン.Location = New System.Drawing.Point(9, 12)
        Me.gbケアプラン.Name = "gbケアプラン"
        Me.gbケアプラン.Size = New System.Drawing.Size(721, 227)
        Me.gbケアプラン.TabIndex = 1
        Me.gbケアプラン.TabStop = False
        Me.gbケアプラン.Text = "暫定ケアプラン（リスク・リハビリテーション等）"
        '
        'My詳細行パネル_R4_暫定ケアプラン_内容1
        '
        Me.My詳細行パネル_R4_暫定ケアプラン_内容1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My詳細行パネル_R4_暫定ケアプラン_内容1.Location = New System.Drawing.Point(20, 18)
        Me.My詳細行パネル_R4_暫定ケアプラン_内容1.Name = "My詳細行パネル_R4_暫定ケアプラン_内容1"
        Me.My詳細行パネル_R4_暫定ケアプラン_内容1.Selected = False
        Me.My詳細行パネル_R4_暫定ケアプラン_内容1.Size = New System.Drawing.Size(687, 200)
        Me.My詳細行パネル_R4_暫定ケアプラン_内容1.TabIndex = 0
        '
        'gbサービスの提供
        '
        Me.gbサービスの提供.Controls.Add(Me.CheckBox8)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox7)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox6)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox5)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox4)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox3)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox2)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox1)
        Me.gbサービスの提供.Controls.Add(Me.Panel3)
        Me.gbサービスの提供.Controls.Add(Me.Label4)
        Me.gbサービスの提供.Controls.Add(Me.Label3)
        Me.gbサービスの提供.Controls.Add(Me.Label1)
        Me.gbサービスの提供.Location = New System.Drawing.Point(9, 255)
        Me.gbサービスの提供.Name = "gbサービスの提供"
        Me.gbサービスの提供.Size = New System.Drawing.Size(721, 145)
        Me.gbサービスの提供.TabIndex = 0
        Me.gbサービスの提供.TabStop = False
        Me.gbサービスの提供.Text = "サービスの提供"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(20, 114)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(192, 16)
        Me.CheckBox8.TabIndex = 18
        Me.CheckBox8.Tag = "通リハ計画作成,varchar"
        Me.CheckBox8.Text = "通所リハビリ計画作成、見直し"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(252, 83)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(228, 16)
        Me.CheckBox7.TabIndex = 17
        Me.CheckBox7.Tag = "リハマネ実施,varchar"
        Me.CheckBox7.Text = "リハビリマネジメントの実施（通所）"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(20, 83)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox6.TabIndex = 16
        Me.CheckBox6.Tag = "入所後早期訪問実施,varchar"
        Me.CheckBox6.Text = "入所後の早期訪問の実施"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(252, 56)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox5.TabIndex = 15
        Me.CheckBox5.Tag = "経口移行加算,varchar"
        Me.CheckBox5.Text = "経口移行加算"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(20, 55)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox4.TabIndex = 14
        Me.CheckBox4.Tag = "栄養ケアマネジメント実施,varchar"
        Me.CheckBox4.Text = "栄養ケアマネジメントの実施"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(504, 27)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox3.TabIndex = 13
        Me.CheckBox3.Tag = "個別リハビリ実施,varchar"
        Me.CheckBox3.Text = "個別リハビリの実施"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(252, 27)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(192, 16)
        Me.CheckBox2.TabIndex = 12
        Me.CheckBox2.Tag = "認知症短期集中リハビリ実施,varchar"
        Me.CheckBox2.Text = "認知症短期集中リハビリの実施"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(20, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Tag = "短期集中リハビリ実施,varchar"
        Me.CheckBox1.Text = "短期集中リハビリの実施"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Controls.Add(Me.RadioButton3)
        Me.Panel3.Controls.Add(Me.RadioButton2)
        Me.Panel3.Location = New System.Drawing.Point(583, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(132, 20)
        Me.Panel3.TabIndex = 10
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 7
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "経口維持加算,varchar,50,1"
        Me.RadioButton1.Text = "Ⅰ"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(84, 1)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 9
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "経口維持加算,varchar,50,なし"
        Me.RadioButton3.Text = "なし"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(44, 1)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 8
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "経口維持加算,varchar,50,2"
        Me.RadioButton2.Text = "Ⅱ"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(502, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "経口維持加算"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(502, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 12)
        Me.Label3.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 12)
        Me.Label1.TabIndex = 0
        '
        'MyR4_verticalPageButtion1
        '
        Me.MyR4_verticalPageButtion1._ボタン状態 = 施設版.MyR4_verticalPageButtion.enIsボタン状態.インテーク
        Me.MyR4_verticalPageButtion1.AutoScroll = True
        Me.MyR4_verticalPageButtion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.MyR4_verticalPageButtion1.Location = New System.Drawing.Point(24, 114)
        Me.MyR4_verticalPageButtion1.Name = "MyR4_verticalPageButtion1"
        Me.MyR4_verticalPageButtion1.Size = New System.Drawing.Size(180, 527)
        Me.MyR4_verticalPageButtion1.TabIndex = 0
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.アセスメント
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(0L)
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(0L)
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(0L)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 10
        '
        'fR4_5_暫定ケアプラン
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.MyR4_verticalPageButtion1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fR4_5_暫定ケアプラン"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.gbケアプラン.ResumeLayout(False)
        Me.gbサービスの提供.ResumeLayout(False)
        Me.gbサービスの提供.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn保存 As Button
    Friend WithEvents btn新規 As Button
    Friend WithEvents cmbアセスメント作成日 As ComboBox
    Friend WithEvents btn印刷 As Button
    Friend WithEvents btn削除 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents MyR4_verticalPageButtion1 As MyR4_verticalPageButtion
    Friend WithEvents gbサービスの提供 As GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents gbケアプラン As GroupBox
    Friend WithEvents My詳細行パネル_R4_暫定ケアプラン_内容1 As My詳細行パネル_R4_暫定ケアプラン_内容
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
End Class
