<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_一覧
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f利用者_一覧))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.chk本日 = New System.Windows.Forms.CheckBox()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.lbl基準年月 = New System.Windows.Forms.Label()
        Me.cmb入所区分 = New System.Windows.Forms.ComboBox()
        Me.lbl入所区分 = New System.Windows.Forms.Label()
        Me.chk無効 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.MySelectYomi1 = New 施設版.MySelectYomi()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.住所 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn利用者台帳 = New System.Windows.Forms.Button()
        Me.btn被保険者証一覧印刷 = New System.Windows.Forms.Button()
        Me.btn利用者一覧 = New System.Windows.Forms.Button()
        Me.btn利用者CSV出力 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.被保険者証有効期限 = New System.Windows.Forms.Label()
        Me.被保険者番号 = New System.Windows.Forms.Label()
        Me.申請区分 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn注意事項印刷 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btn統計情報 = New System.Windows.Forms.Button()
        Me.My一覧SelectList1 = New 施設版.My一覧SelectList()
        Me.btn宛名ラベル印刷 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(39, 61)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(188, 38)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 319
        Me.PictureBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(8, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 362
        Me.Label8.Text = "利用者名"
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox21.Controls.Add(Me.chk本日)
        Me.GroupBox21.Controls.Add(Me.cmb基準年月)
        Me.GroupBox21.Controls.Add(Me.lbl基準年月)
        Me.GroupBox21.Controls.Add(Me.cmb入所区分)
        Me.GroupBox21.Controls.Add(Me.lbl入所区分)
        Me.GroupBox21.Controls.Add(Me.chk無効)
        Me.GroupBox21.Controls.Add(Me.CheckBox9)
        Me.GroupBox21.Controls.Add(Me.CheckBox7)
        Me.GroupBox21.Controls.Add(Me.CheckBox6)
        Me.GroupBox21.Controls.Add(Me.CheckBox5)
        Me.GroupBox21.Controls.Add(Me.CheckBox3)
        Me.GroupBox21.Controls.Add(Me.CheckBox4)
        Me.GroupBox21.Controls.Add(Me.Label21)
        Me.GroupBox21.Controls.Add(Me.CheckBox2)
        Me.GroupBox21.Controls.Add(Me.CheckBox1)
        Me.GroupBox21.Controls.Add(Me.Label20)
        Me.GroupBox21.Controls.Add(Me.MySelectYomi1)
        Me.GroupBox21.Controls.Add(Me.Label3)
        Me.GroupBox21.Controls.Add(Me.cmb担当者)
        Me.GroupBox21.Location = New System.Drawing.Point(20, 100)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(949, 63)
        Me.GroupBox21.TabIndex = 361
        Me.GroupBox21.TabStop = False
        '
        'chk本日
        '
        Me.chk本日.AutoSize = True
        Me.chk本日.Location = New System.Drawing.Point(378, 40)
        Me.chk本日.Name = "chk本日"
        Me.chk本日.Size = New System.Drawing.Size(48, 16)
        Me.chk本日.TabIndex = 493
        Me.chk本日.Text = "本日"
        Me.chk本日.UseVisualStyleBackColor = True
        '
        'cmb基準年月
        '
        Me.cmb基準年月.DropDownHeight = 74
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.IntegralHeight = False
        Me.cmb基準年月.Location = New System.Drawing.Point(266, 37)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(95, 20)
        Me.cmb基準年月.TabIndex = 495
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.Location = New System.Drawing.Point(207, 41)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(53, 12)
        Me.lbl基準年月.TabIndex = 494
        Me.lbl基準年月.Text = "基準年月"
        '
        'cmb入所区分
        '
        Me.cmb入所区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb入所区分.FormattingEnabled = True
        Me.cmb入所区分.Location = New System.Drawing.Point(63, 37)
        Me.cmb入所区分.Name = "cmb入所区分"
        Me.cmb入所区分.Size = New System.Drawing.Size(126, 20)
        Me.cmb入所区分.TabIndex = 492
        '
        'lbl入所区分
        '
        Me.lbl入所区分.AutoSize = True
        Me.lbl入所区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl入所区分.Location = New System.Drawing.Point(6, 41)
        Me.lbl入所区分.Name = "lbl入所区分"
        Me.lbl入所区分.Size = New System.Drawing.Size(53, 12)
        Me.lbl入所区分.TabIndex = 491
        Me.lbl入所区分.Text = "入所区分"
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(872, 16)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 358
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(794, 16)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox9.TabIndex = 357
        Me.CheckBox9.Text = "要確認者"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(670, 16)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox7.TabIndex = 355
        Me.CheckBox7.Text = "５"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(638, 16)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox6.TabIndex = 354
        Me.CheckBox6.Text = "４"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(606, 16)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox5.TabIndex = 353
        Me.CheckBox5.Text = "３"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(574, 16)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox3.TabIndex = 352
        Me.CheckBox3.Text = "２"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(545, 16)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox4.TabIndex = 351
        Me.CheckBox4.Text = "１"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(497, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 12)
        Me.Label21.TabIndex = 350
        Me.Label21.Text = "要介護："
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(462, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox2.TabIndex = 349
        Me.CheckBox2.Text = "２"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(427, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox1.TabIndex = 347
        Me.CheckBox1.Text = "１"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(379, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 12)
        Me.Label20.TabIndex = 348
        Me.Label20.Text = "要支援："
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(167, 13)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(203, 19)
        Me.MySelectYomi1.TabIndex = 287
        Me.MySelectYomi1.Tag = "五十音"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "担当者指定"
        '
        'cmb担当者
        '
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(75, 12)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(86, 20)
        Me.cmb担当者.TabIndex = 278
        Me.cmb担当者.Tag = "担当者指定"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(849, 4)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 283
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(157, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 368
        Me.Label13.Text = "年齢"
        Me.Label13.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(445, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 12)
        Me.Label10.TabIndex = 367
        Me.Label10.Text = "公費・減額　　　担当者"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(250, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 366
        Me.Label9.Text = "要介護度"
        '
        '住所
        '
        Me.住所.AutoSize = True
        Me.住所.BackColor = System.Drawing.Color.Transparent
        Me.住所.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.住所.Location = New System.Drawing.Point(747, 4)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(29, 12)
        Me.住所.TabIndex = 364
        Me.住所.Text = "住所"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(577, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 12)
        Me.Label1.TabIndex = 363
        Me.Label1.Text = "中止日付　　　　　中止理由"
        '
        'btn利用者台帳
        '
        Me.btn利用者台帳.Location = New System.Drawing.Point(618, 576)
        Me.btn利用者台帳.Name = "btn利用者台帳"
        Me.btn利用者台帳.Size = New System.Drawing.Size(163, 33)
        Me.btn利用者台帳.TabIndex = 370
        Me.btn利用者台帳.Text = "利用者台帳"
        Me.btn利用者台帳.UseVisualStyleBackColor = True
        '
        'btn被保険者証一覧印刷
        '
        Me.btn被保険者証一覧印刷.Location = New System.Drawing.Point(790, 576)
        Me.btn被保険者証一覧印刷.Name = "btn被保険者証一覧印刷"
        Me.btn被保険者証一覧印刷.Size = New System.Drawing.Size(163, 33)
        Me.btn被保険者証一覧印刷.TabIndex = 371
        Me.btn被保険者証一覧印刷.Text = "被保険者証一覧印刷"
        Me.btn被保険者証一覧印刷.UseVisualStyleBackColor = True
        '
        'btn利用者一覧
        '
        Me.btn利用者一覧.Location = New System.Drawing.Point(618, 612)
        Me.btn利用者一覧.Name = "btn利用者一覧"
        Me.btn利用者一覧.Size = New System.Drawing.Size(163, 33)
        Me.btn利用者一覧.TabIndex = 372
        Me.btn利用者一覧.Text = "利用者一覧"
        Me.btn利用者一覧.UseVisualStyleBackColor = True
        '
        'btn利用者CSV出力
        '
        Me.btn利用者CSV出力.Location = New System.Drawing.Point(790, 612)
        Me.btn利用者CSV出力.Name = "btn利用者CSV出力"
        Me.btn利用者CSV出力.Size = New System.Drawing.Size(163, 33)
        Me.btn利用者CSV出力.TabIndex = 373
        Me.btn利用者CSV出力.Text = "利用者ＣＳＶ出力"
        Me.btn利用者CSV出力.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl表示件数)
        Me.Panel1.Location = New System.Drawing.Point(26, 548)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 22)
        Me.Panel1.TabIndex = 459
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.被保険者証有効期限)
        Me.Panel2.Controls.Add(Me.被保険者番号)
        Me.Panel2.Controls.Add(Me.申請区分)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.住所)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(26, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 460
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(304, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 469
        Me.Label2.Text = "割"
        '
        '被保険者証有効期限
        '
        Me.被保険者証有効期限.AutoSize = True
        Me.被保険者証有効期限.BackColor = System.Drawing.Color.Transparent
        Me.被保険者証有効期限.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.被保険者証有効期限.Location = New System.Drawing.Point(323, 4)
        Me.被保険者証有効期限.Name = "被保険者証有効期限"
        Me.被保険者証有効期限.Size = New System.Drawing.Size(113, 12)
        Me.被保険者証有効期限.TabIndex = 467
        Me.被保険者証有効期限.Text = "被保険者証有効期限"
        '
        '被保険者番号
        '
        Me.被保険者番号.AutoSize = True
        Me.被保険者番号.BackColor = System.Drawing.Color.Transparent
        Me.被保険者番号.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.被保険者番号.Location = New System.Drawing.Point(116, 4)
        Me.被保険者番号.Name = "被保険者番号"
        Me.被保険者番号.Size = New System.Drawing.Size(77, 12)
        Me.被保険者番号.TabIndex = 468
        Me.被保険者番号.Text = "被保険者番号"
        '
        '申請区分
        '
        Me.申請区分.AutoSize = True
        Me.申請区分.BackColor = System.Drawing.Color.Transparent
        Me.申請区分.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.申請区分.Location = New System.Drawing.Point(195, 4)
        Me.申請区分.Name = "申請区分"
        Me.申請区分.Size = New System.Drawing.Size(53, 12)
        Me.申請区分.TabIndex = 462
        Me.申請区分.Text = "申請区分"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(29, 576)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(303, 12)
        Me.Label4.TabIndex = 465
        Me.Label4.Text = "※色付きのタイトルをクリックすると、昇順・降順で並び替えます。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(42, 593)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(317, 12)
        Me.Label5.TabIndex = 466
        Me.Label5.Text = "被保険者証有効期限右横の「．」は期限切れ残月数を表します。"
        '
        'btn注意事項印刷
        '
        Me.btn注意事項印刷.Location = New System.Drawing.Point(446, 576)
        Me.btn注意事項印刷.Name = "btn注意事項印刷"
        Me.btn注意事項印刷.Size = New System.Drawing.Size(163, 33)
        Me.btn注意事項印刷.TabIndex = 486
        Me.btn注意事項印刷.Text = "注意事項一覧"
        Me.btn注意事項印刷.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btn統計情報
        '
        Me.btn統計情報.Location = New System.Drawing.Point(446, 612)
        Me.btn統計情報.Name = "btn統計情報"
        Me.btn統計情報.Size = New System.Drawing.Size(163, 33)
        Me.btn統計情報.TabIndex = 487
        Me.btn統計情報.Text = "統計情報"
        Me.btn統計情報.UseVisualStyleBackColor = True
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._Myチェックボックスを非表示にする = False
        Me.My一覧SelectList1._My行の高さ = 17
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1._Text1_X = 0
        Me.My一覧SelectList1._Text1_幅 = 0
        Me.My一覧SelectList1._Text2_X = 0
        Me.My一覧SelectList1._Text2_幅 = 0
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(27, 192)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(949, 357)
        Me.My一覧SelectList1.TabIndex = 369
        '
        'btn宛名ラベル印刷
        '
        Me.btn宛名ラベル印刷.Location = New System.Drawing.Point(277, 612)
        Me.btn宛名ラベル印刷.Name = "btn宛名ラベル印刷"
        Me.btn宛名ラベル印刷.Size = New System.Drawing.Size(163, 33)
        Me.btn宛名ラベル印刷.TabIndex = 488
        Me.btn宛名ラベル印刷.Text = "宛名ラベル印刷"
        Me.btn宛名ラベル印刷.UseVisualStyleBackColor = True
        '
        'f利用者_一覧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn宛名ラベル印刷)
        Me.Controls.Add(Me.btn統計情報)
        Me.Controls.Add(Me.btn注意事項印刷)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn利用者CSV出力)
        Me.Controls.Add(Me.btn利用者一覧)
        Me.Controls.Add(Me.btn被保険者証一覧印刷)
        Me.Controls.Add(Me.btn利用者台帳)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用者_一覧"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "f利用者_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents MySelectYomi1 As 施設版.MySelectYomi
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 住所 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents My一覧SelectList1 As 施設版.My一覧SelectList
    Friend WithEvents btn利用者台帳 As System.Windows.Forms.Button
    Friend WithEvents btn被保険者証一覧印刷 As System.Windows.Forms.Button
    Friend WithEvents btn利用者一覧 As System.Windows.Forms.Button
    Friend WithEvents btn利用者CSV出力 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents 申請区分 As System.Windows.Forms.Label
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 被保険者証有効期限 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn注意事項印刷 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmb入所区分 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl入所区分 As System.Windows.Forms.Label
    Friend WithEvents chk本日 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents 被保険者番号 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn統計情報 As System.Windows.Forms.Button
    Friend WithEvents btn宛名ラベル印刷 As System.Windows.Forms.Button
End Class
