<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常業務_報告連絡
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f日常業務_報告連絡))
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rb昇順 = New System.Windows.Forms.RadioButton()
        Me.rb降順 = New System.Windows.Forms.RadioButton()
        Me.lbl登録件数 = New System.Windows.Forms.Label()
        Me.Panel追加行 = New System.Windows.Forms.Panel()
        Me.Panel追加行ベース = New System.Windows.Forms.Panel()
        Me.lbl元号 = New System.Windows.Forms.Label()
        Me.lbl年月_日 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl年月_月 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl年月_曜日 = New System.Windows.Forms.Label()
        Me.lbl年月_年 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn先頭 = New System.Windows.Forms.Button()
        Me.btn前10件 = New System.Windows.Forms.Button()
        Me.btn次10件 = New System.Windows.Forms.Button()
        Me.btn末尾 = New System.Windows.Forms.Button()
        Me.lbl現在表示件数 = New System.Windows.Forms.Label()
        Me.My日常業務_検索パネル1 = New 施設版.My記録系_検索パネル()
        Me.Date対象年月日 = New 施設版.MyDate()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.My日常業務_報告連絡PageButton1 = New 施設版.My日常業務_報告連絡PageButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel追加行ベース.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 75
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 75
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(464, 619)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "表示順："
        '
        'rb昇順
        '
        Me.rb昇順.AutoSize = True
        Me.rb昇順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb昇順.Location = New System.Drawing.Point(599, 617)
        Me.rb昇順.Name = "rb昇順"
        Me.rb昇順.Size = New System.Drawing.Size(71, 16)
        Me.rb昇順.TabIndex = 287
        Me.rb昇順.TabStop = True
        Me.rb昇順.Tag = ""
        Me.rb昇順.Text = "時刻昇順"
        Me.rb昇順.UseVisualStyleBackColor = True
        '
        'rb降順
        '
        Me.rb降順.AutoSize = True
        Me.rb降順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb降順.Location = New System.Drawing.Point(520, 617)
        Me.rb降順.Name = "rb降順"
        Me.rb降順.Size = New System.Drawing.Size(71, 16)
        Me.rb降順.TabIndex = 286
        Me.rb降順.TabStop = True
        Me.rb降順.Tag = ""
        Me.rb降順.Text = "時刻降順"
        Me.rb降順.UseVisualStyleBackColor = True
        '
        'lbl登録件数
        '
        Me.lbl登録件数.AutoSize = True
        Me.lbl登録件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録件数.Location = New System.Drawing.Point(878, 620)
        Me.lbl登録件数.Name = "lbl登録件数"
        Me.lbl登録件数.Size = New System.Drawing.Size(41, 12)
        Me.lbl登録件数.TabIndex = 285
        Me.lbl登録件数.Tag = ""
        Me.lbl登録件数.Text = "Label1"
        '
        'Panel追加行
        '
        Me.Panel追加行.AutoSize = True
        Me.Panel追加行.Location = New System.Drawing.Point(0, 0)
        Me.Panel追加行.Name = "Panel追加行"
        Me.Panel追加行.Size = New System.Drawing.Size(496, 189)
        Me.Panel追加行.TabIndex = 0
        Me.Panel追加行.Tag = ""
        '
        'Panel追加行ベース
        '
        Me.Panel追加行ベース.AutoScroll = True
        Me.Panel追加行ベース.Controls.Add(Me.Panel追加行)
        Me.Panel追加行ベース.Location = New System.Drawing.Point(462, 152)
        Me.Panel追加行ベース.Name = "Panel追加行ベース"
        Me.Panel追加行ベース.Size = New System.Drawing.Size(517, 456)
        Me.Panel追加行ベース.TabIndex = 280
        Me.Panel追加行ベース.Tag = ""
        '
        'lbl元号
        '
        Me.lbl元号.AutoSize = True
        Me.lbl元号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl元号.ForeColor = System.Drawing.Color.Gray
        Me.lbl元号.Location = New System.Drawing.Point(31, 67)
        Me.lbl元号.Name = "lbl元号"
        Me.lbl元号.Size = New System.Drawing.Size(41, 15)
        Me.lbl元号.TabIndex = 325
        Me.lbl元号.Text = "平成"
        '
        'lbl年月_日
        '
        Me.lbl年月_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_日.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_日.Location = New System.Drawing.Point(169, 62)
        Me.lbl年月_日.Name = "lbl年月_日"
        Me.lbl年月_日.Size = New System.Drawing.Size(28, 25)
        Me.lbl年月_日.TabIndex = 321
        Me.lbl年月_日.Text = "24"
        Me.lbl年月_日.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(197, 68)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 15)
        Me.Label20.TabIndex = 320
        Me.Label20.Text = "日"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(149, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 15)
        Me.Label19.TabIndex = 319
        Me.Label19.Text = "月"
        '
        'lbl年月_月
        '
        Me.lbl年月_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_月.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_月.Location = New System.Drawing.Point(122, 62)
        Me.lbl年月_月.Name = "lbl年月_月"
        Me.lbl年月_月.Size = New System.Drawing.Size(34, 25)
        Me.lbl年月_月.TabIndex = 318
        Me.lbl年月_月.Text = "11"
        Me.lbl年月_月.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(102, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 15)
        Me.Label17.TabIndex = 317
        Me.Label17.Text = "年"
        '
        'lbl年月_曜日
        '
        Me.lbl年月_曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_曜日.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月_曜日.Location = New System.Drawing.Point(222, 69)
        Me.lbl年月_曜日.Name = "lbl年月_曜日"
        Me.lbl年月_曜日.Size = New System.Drawing.Size(52, 17)
        Me.lbl年月_曜日.TabIndex = 316
        Me.lbl年月_曜日.Text = "土曜日"
        '
        'lbl年月_年
        '
        Me.lbl年月_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_年.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_年.Location = New System.Drawing.Point(70, 62)
        Me.lbl年月_年.Name = "lbl年月_年"
        Me.lbl年月_年.Size = New System.Drawing.Size(34, 25)
        Me.lbl年月_年.TabIndex = 313
        Me.lbl年月_年.Text = "19"
        Me.lbl年月_年.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(23, 50)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(392, 38)
        Me.PictureBox7.TabIndex = 312
        Me.PictureBox7.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(18, 45)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(712, 57)
        Me.PictureBox4.TabIndex = 311
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(786, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 327
        Me.Label7.Text = "対象日"
        '
        'btn行追加
        '
        Me.btn行追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行追加.Location = New System.Drawing.Point(736, 47)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(60, 22)
        Me.btn行追加.TabIndex = 282
        Me.btn行追加.Tag = ""
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行削除.Location = New System.Drawing.Point(925, 47)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(59, 22)
        Me.btn行削除.TabIndex = 284
        Me.btn行削除.Tag = ""
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn先頭)
        Me.GroupBox1.Controls.Add(Me.btn前10件)
        Me.GroupBox1.Controls.Add(Me.btn次10件)
        Me.GroupBox1.Controls.Add(Me.btn末尾)
        Me.GroupBox1.Controls.Add(Me.lbl現在表示件数)
        Me.GroupBox1.Location = New System.Drawing.Point(462, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 43)
        Me.GroupBox1.TabIndex = 340
        Me.GroupBox1.TabStop = False
        '
        'btn先頭
        '
        Me.btn先頭.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn先頭.Location = New System.Drawing.Point(6, 14)
        Me.btn先頭.Name = "btn先頭"
        Me.btn先頭.Size = New System.Drawing.Size(41, 22)
        Me.btn先頭.TabIndex = 293
        Me.btn先頭.Tag = ""
        Me.btn先頭.Text = "先頭"
        Me.btn先頭.UseVisualStyleBackColor = True
        '
        'btn前10件
        '
        Me.btn前10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn前10件.Location = New System.Drawing.Point(49, 14)
        Me.btn前10件.Name = "btn前10件"
        Me.btn前10件.Size = New System.Drawing.Size(62, 22)
        Me.btn前10件.TabIndex = 291
        Me.btn前10件.Tag = ""
        Me.btn前10件.Text = "前の30件"
        Me.btn前10件.UseVisualStyleBackColor = True
        '
        'btn次10件
        '
        Me.btn次10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn次10件.Location = New System.Drawing.Point(114, 14)
        Me.btn次10件.Name = "btn次10件"
        Me.btn次10件.Size = New System.Drawing.Size(62, 22)
        Me.btn次10件.TabIndex = 292
        Me.btn次10件.Tag = ""
        Me.btn次10件.Text = "次の30件"
        Me.btn次10件.UseVisualStyleBackColor = True
        '
        'btn末尾
        '
        Me.btn末尾.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn末尾.Location = New System.Drawing.Point(178, 14)
        Me.btn末尾.Name = "btn末尾"
        Me.btn末尾.Size = New System.Drawing.Size(41, 22)
        Me.btn末尾.TabIndex = 294
        Me.btn末尾.Tag = ""
        Me.btn末尾.Text = "末尾"
        Me.btn末尾.UseVisualStyleBackColor = True
        '
        'lbl現在表示件数
        '
        Me.lbl現在表示件数.AutoSize = True
        Me.lbl現在表示件数.Location = New System.Drawing.Point(233, 20)
        Me.lbl現在表示件数.Name = "lbl現在表示件数"
        Me.lbl現在表示件数.Size = New System.Drawing.Size(53, 12)
        Me.lbl現在表示件数.TabIndex = 296
        Me.lbl現在表示件数.Text = "000～000"
        '
        'My日常業務_検索パネル1
        '
        Me.My日常業務_検索パネル1.Location = New System.Drawing.Point(25, 104)
        Me.My日常業務_検索パネル1.Name = "My日常業務_検索パネル1"
        Me.My日常業務_検索パネル1.Size = New System.Drawing.Size(424, 537)
        Me.My日常業務_検索パネル1.TabIndex = 328
        Me.My日常業務_検索パネル1.パネル種類 = 施設版.My記録系_検索パネル.eパネル種類.報告連絡
        '
        'Date対象年月日
        '
        Me.Date対象年月日._MyIsReadOnly = False
        Me.Date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date対象年月日._MyIsボタン表示 = True
        Me.Date対象年月日._My日付 = New Date(0L)
        Me.Date対象年月日.BackColor = System.Drawing.Color.White
        Me.Date対象年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date対象年月日.Location = New System.Drawing.Point(832, 78)
        Me.Date対象年月日.Name = "Date対象年月日"
        Me.Date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.Date対象年月日.TabIndex = 326
        Me.Date対象年月日.Tag = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(465, 149)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(486, 1)
        Me.Panel1.TabIndex = 361
        '
        'My日常業務_報告連絡PageButton1
        '
        Me.My日常業務_報告連絡PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.My日常業務_報告連絡PageButton1.Location = New System.Drawing.Point(431, 50)
        Me.My日常業務_報告連絡PageButton1.Name = "My日常業務_報告連絡PageButton1"
        Me.My日常業務_報告連絡PageButton1.Size = New System.Drawing.Size(261, 37)
        Me.My日常業務_報告連絡PageButton1.TabIndex = 362
        '
        'f日常業務_報告連絡
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My日常業務_報告連絡PageButton1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn行削除)
        Me.Controls.Add(Me.btn行追加)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.My日常業務_検索パネル1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Date対象年月日)
        Me.Controls.Add(Me.lbl元号)
        Me.Controls.Add(Me.lbl年月_日)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lbl年月_月)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lbl年月_曜日)
        Me.Controls.Add(Me.lbl年月_年)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rb昇順)
        Me.Controls.Add(Me.rb降順)
        Me.Controls.Add(Me.lbl登録件数)
        Me.Controls.Add(Me.Panel追加行ベース)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常業務_報告連絡"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel追加行ベース.ResumeLayout(False)
        Me.Panel追加行ベース.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb昇順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb降順 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl登録件数 As System.Windows.Forms.Label
    Friend WithEvents Panel追加行 As System.Windows.Forms.Panel
    Friend WithEvents Panel追加行ベース As System.Windows.Forms.Panel
    Friend WithEvents lbl元号 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_日 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_月 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_曜日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_年 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Date対象年月日 As 施設版.MyDate
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents My日常業務_検索パネル1 As 施設版.My記録系_検索パネル
    Friend WithEvents btn行追加 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn先頭 As System.Windows.Forms.Button
    Friend WithEvents btn前10件 As System.Windows.Forms.Button
    Friend WithEvents btn次10件 As System.Windows.Forms.Button
    Friend WithEvents btn末尾 As System.Windows.Forms.Button
    Friend WithEvents lbl現在表示件数 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents My日常業務_報告連絡PageButton1 As 施設版.My日常業務_報告連絡PageButton
End Class
