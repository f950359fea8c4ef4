<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f預り金_金融機関画面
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f預り金_金融機関画面))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.lst金融機関 = New System.Windows.Forms.ListView()
        Me.ColHeader0 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.btn複写 = New System.Windows.Forms.Button()
        Me.txt備考 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb預金種類 = New System.Windows.Forms.ComboBox()
        Me.grpBox金融機関 = New System.Windows.Forms.GroupBox()
        Me.txt口座名義 = New System.Windows.Forms.TextBox()
        Me.txt口座番号 = New System.Windows.Forms.TextBox()
        Me.pnl金融機関コード = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.My預り金_PageButton1 = New 施設版.My預り金_PageButton()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.hist支店名 = New 施設版.MyHistoryCombo()
        Me.hist支店コード = New 施設版.MyHistoryCombo()
        Me.hist銀行名 = New 施設版.MyHistoryCombo()
        Me.hist金融機関コード = New 施設版.MyHistoryCombo()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBox金融機関.SuspendLayout()
        Me.pnl金融機関コード.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(744, 77)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 13
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(824, 77)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 14
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(904, 77)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 15
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'lst金融機関
        '
        Me.lst金融機関.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst金融機関.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColHeader0, Me.ColHeader1, Me.ColHeader2, Me.ColHeader3, Me.ColHeader4, Me.ColHeader5, Me.ColHeader6, Me.ColHeader7, Me.ColHeader8, Me.ColHeader9})
        Me.lst金融機関.FullRowSelect = True
        Me.lst金融機関.GridLines = True
        Me.lst金融機関.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lst金融機関.HideSelection = False
        Me.lst金融機関.Location = New System.Drawing.Point(29, 171)
        Me.lst金融機関.MultiSelect = False
        Me.lst金融機関.Name = "lst金融機関"
        Me.lst金融機関.Scrollable = False
        Me.lst金融機関.ShowItemToolTips = True
        Me.lst金融機関.Size = New System.Drawing.Size(949, 84)
        Me.lst金融機関.TabIndex = 18
        Me.lst金融機関.Tag = "更新キー,PK_金融機関,銀行コード,銀行名,支店コード,支店名,預金種類,口座番号,口座名義,備考"
        Me.lst金融機関.UseCompatibleStateImageBehavior = False
        Me.lst金融機関.View = System.Windows.Forms.View.Details
        '
        'ColHeader0
        '
        Me.ColHeader0.Tag = "更新キー"
        Me.ColHeader0.Text = "更新キー"
        Me.ColHeader0.Width = 0
        '
        'ColHeader1
        '
        Me.ColHeader1.Tag = "PK_金融機関"
        Me.ColHeader1.Text = "PK_金融機関"
        Me.ColHeader1.Width = 0
        '
        'ColHeader2
        '
        Me.ColHeader2.Tag = "銀行コード"
        Me.ColHeader2.Text = "金融機関コード"
        Me.ColHeader2.Width = 92
        '
        'ColHeader3
        '
        Me.ColHeader3.Tag = "銀行名"
        Me.ColHeader3.Text = "金融機関名"
        Me.ColHeader3.Width = 151
        '
        'ColHeader4
        '
        Me.ColHeader4.Tag = "支店コード"
        Me.ColHeader4.Text = "支店コード"
        Me.ColHeader4.Width = 80
        '
        'ColHeader5
        '
        Me.ColHeader5.Tag = "支店名"
        Me.ColHeader5.Text = "支店名"
        Me.ColHeader5.Width = 136
        '
        'ColHeader6
        '
        Me.ColHeader6.Tag = "預金種類"
        Me.ColHeader6.Text = "種類"
        Me.ColHeader6.Width = 94
        '
        'ColHeader7
        '
        Me.ColHeader7.Tag = "口座番号"
        Me.ColHeader7.Text = "口座番号"
        Me.ColHeader7.Width = 118
        '
        'ColHeader8
        '
        Me.ColHeader8.Tag = "口座名義"
        Me.ColHeader8.Text = "口座名義"
        Me.ColHeader8.Width = 143
        '
        'ColHeader9
        '
        Me.ColHeader9.Tag = "備考"
        Me.ColHeader9.Text = "備考"
        Me.ColHeader9.Width = 131
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(539, 478)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(53, 12)
        Me.Label88.TabIndex = 375
        Me.Label88.Text = "口座名義"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(523, 435)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 12)
        Me.Label2.TabIndex = 372
        Me.Label2.Text = "支店コード・名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(137, 435)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 12)
        Me.Label1.TabIndex = 371
        Me.Label1.Text = "金融機関コード・名"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(328, 477)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(53, 12)
        Me.Label87.TabIndex = 374
        Me.Label87.Text = "口座番号"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(138, 477)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(29, 12)
        Me.Label86.TabIndex = 373
        Me.Label86.Text = "種類"
        '
        'btn複写
        '
        Me.btn複写.Location = New System.Drawing.Point(35, 24)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(153, 22)
        Me.btn複写.TabIndex = 12
        Me.btn複写.Tag = "複写"
        Me.btn複写.Text = "利用者情報から複写"
        Me.btn複写.UseVisualStyleBackColor = True
        '
        'txt備考
        '
        Me.txt備考.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt備考.Location = New System.Drawing.Point(74, 182)
        Me.txt備考.MaxLength = 25
        Me.txt備考.Name = "txt備考"
        Me.txt備考.Size = New System.Drawing.Size(282, 19)
        Me.txt備考.TabIndex = 108
        Me.txt備考.Tag = "備考"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 376
        Me.Label3.Text = "備考"
        '
        'cmb預金種類
        '
        Me.cmb預金種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb預金種類.FormattingEnabled = True
        Me.cmb預金種類.Location = New System.Drawing.Point(72, 140)
        Me.cmb預金種類.Name = "cmb預金種類"
        Me.cmb預金種類.Size = New System.Drawing.Size(119, 20)
        Me.cmb預金種類.TabIndex = 105
        Me.cmb預金種類.Tag = "預金種類,varchar,50"
        '
        'grpBox金融機関
        '
        Me.grpBox金融機関.Controls.Add(Me.txt口座名義)
        Me.grpBox金融機関.Controls.Add(Me.txt口座番号)
        Me.grpBox金融機関.Controls.Add(Me.btn複写)
        Me.grpBox金融機関.Controls.Add(Me.cmb預金種類)
        Me.grpBox金融機関.Controls.Add(Me.hist支店名)
        Me.grpBox金融機関.Controls.Add(Me.hist支店コード)
        Me.grpBox金融機関.Controls.Add(Me.hist銀行名)
        Me.grpBox金融機関.Controls.Add(Me.hist金融機関コード)
        Me.grpBox金融機関.Controls.Add(Me.Label3)
        Me.grpBox金融機関.Controls.Add(Me.txt備考)
        Me.grpBox金融機関.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpBox金融機関.Location = New System.Drawing.Point(101, 334)
        Me.grpBox金融機関.Name = "grpBox金融機関"
        Me.grpBox金融機関.Size = New System.Drawing.Size(796, 218)
        Me.grpBox金融機関.TabIndex = 19
        Me.grpBox金融機関.TabStop = False
        '
        'txt口座名義
        '
        Me.txt口座名義.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt口座名義.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt口座名義.Location = New System.Drawing.Point(505, 140)
        Me.txt口座名義.MaxLength = 25
        Me.txt口座名義.Name = "txt口座名義"
        Me.txt口座名義.Size = New System.Drawing.Size(256, 19)
        Me.txt口座名義.TabIndex = 107
        Me.txt口座名義.Tag = "口座名義"
        '
        'txt口座番号
        '
        Me.txt口座番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt口座番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt口座番号.Location = New System.Drawing.Point(287, 139)
        Me.txt口座番号.MaxLength = 7
        Me.txt口座番号.Name = "txt口座番号"
        Me.txt口座番号.Size = New System.Drawing.Size(98, 19)
        Me.txt口座番号.TabIndex = 106
        Me.txt口座番号.Tag = "口座番号"
        '
        'pnl金融機関コード
        '
        Me.pnl金融機関コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.pnl金融機関コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl金融機関コード.Controls.Add(Me.Label4)
        Me.pnl金融機関コード.Location = New System.Drawing.Point(29, 146)
        Me.pnl金融機関コード.Name = "pnl金融機関コード"
        Me.pnl金融機関コード.Size = New System.Drawing.Size(95, 26)
        Me.pnl金融機関コード.TabIndex = 379
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(7, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 12)
        Me.Label4.TabIndex = 380
        Me.Label4.Text = "金融機関コード"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(43, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 380
        Me.Label5.Text = "金融機関名"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(123, 146)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 26)
        Me.Panel1.TabIndex = 381
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(12, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 12)
        Me.Label6.TabIndex = 380
        Me.Label6.Text = "支店コード"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(274, 146)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(81, 26)
        Me.Panel2.TabIndex = 382
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label7.Location = New System.Drawing.Point(48, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 380
        Me.Label7.Text = "支店名"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Location = New System.Drawing.Point(354, 146)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(137, 26)
        Me.Panel3.TabIndex = 383
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(32, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 380
        Me.Label8.Text = "種類"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(490, 146)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(95, 26)
        Me.Panel4.TabIndex = 384
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label9.Location = New System.Drawing.Point(33, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 380
        Me.Label9.Text = "口座番号"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Location = New System.Drawing.Point(584, 146)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(119, 26)
        Me.Panel5.TabIndex = 385
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label10.Location = New System.Drawing.Point(45, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 380
        Me.Label10.Text = "口座名義"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Location = New System.Drawing.Point(702, 146)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(144, 26)
        Me.Panel6.TabIndex = 386
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label11.Location = New System.Drawing.Point(52, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 380
        Me.Label11.Text = "備考"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Location = New System.Drawing.Point(845, 146)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(133, 26)
        Me.Panel7.TabIndex = 387
        '
        'My預り金_PageButton1
        '
        Me.My預り金_PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My預り金_PageButton1.Location = New System.Drawing.Point(37, 98)
        Me.My預り金_PageButton1.Name = "My預り金_PageButton1"
        Me.My預り金_PageButton1.Size = New System.Drawing.Size(263, 42)
        Me.My預り金_PageButton1.TabIndex = 376
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.利用者情報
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
        Me.My利用者パネル1.TabIndex = 0
        '
        'hist支店名
        '
        Me.hist支店名._MyMax漢字文字数 = 10
        Me.hist支店名._Myかな漢字モード = True
        Me.hist支店名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist支店名._Myツールチップ = Nothing
        Me.hist支店名._Myデータ取得または設定 = ""
        Me.hist支店名._Myヒストリ項目名 = "支店名"
        Me.hist支店名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist支店名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist支店名.Location = New System.Drawing.Point(592, 95)
        Me.hist支店名.Name = "hist支店名"
        Me.hist支店名.Size = New System.Drawing.Size(169, 20)
        Me.hist支店名.TabIndex = 104
        Me.hist支店名.Tag = "支店名,varchar,50"
        '
        'hist支店コード
        '
        Me.hist支店コード._MyMax漢字文字数 = 3
        Me.hist支店コード._Myかな漢字モード = False
        Me.hist支店コード._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist支店コード._Myツールチップ = Nothing
        Me.hist支店コード._Myデータ取得または設定 = ""
        Me.hist支店コード._Myヒストリ項目名 = "支店コード"
        Me.hist支店コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist支店コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.hist支店コード.Location = New System.Drawing.Point(502, 97)
        Me.hist支店コード.Name = "hist支店コード"
        Me.hist支店コード.Size = New System.Drawing.Size(70, 20)
        Me.hist支店コード.TabIndex = 103
        Me.hist支店コード.Tag = "支店コード,varchar,3"
        '
        'hist銀行名
        '
        Me.hist銀行名._MyMax漢字文字数 = 10
        Me.hist銀行名._Myかな漢字モード = True
        Me.hist銀行名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist銀行名._Myツールチップ = Nothing
        Me.hist銀行名._Myデータ取得または設定 = ""
        Me.hist銀行名._Myヒストリ項目名 = "銀行名"
        Me.hist銀行名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist銀行名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist銀行名.Location = New System.Drawing.Point(227, 96)
        Me.hist銀行名.Name = "hist銀行名"
        Me.hist銀行名.Size = New System.Drawing.Size(169, 20)
        Me.hist銀行名.TabIndex = 102
        Me.hist銀行名.Tag = "銀行名,varchar,50"
        '
        'hist金融機関コード
        '
        Me.hist金融機関コード._MyMax漢字文字数 = 4
        Me.hist金融機関コード._Myかな漢字モード = False
        Me.hist金融機関コード._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist金融機関コード._Myツールチップ = Nothing
        Me.hist金融機関コード._Myデータ取得または設定 = ""
        Me.hist金融機関コード._Myヒストリ項目名 = "銀行コード"
        Me.hist金融機関コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist金融機関コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.hist金融機関コード.Location = New System.Drawing.Point(140, 97)
        Me.hist金融機関コード.Name = "hist金融機関コード"
        Me.hist金融機関コード.Size = New System.Drawing.Size(72, 20)
        Me.hist金融機関コード.TabIndex = 101
        Me.hist金融機関コード.Tag = "銀行コード,varchar,4"
        '
        'f預り金_金融機関画面
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnl金融機関コード)
        Me.Controls.Add(Me.My預り金_PageButton1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.lst金融機関)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.grpBox金融機関)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f預り金_金融機関画面"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "f利用者_基本画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBox金融機関.ResumeLayout(False)
        Me.grpBox金融機関.PerformLayout()
        Me.pnl金融機関コード.ResumeLayout(False)
        Me.pnl金融機関コード.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As 施設版.My利用者パネル
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents lst金融機関 As System.Windows.Forms.ListView
    Friend WithEvents ColHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents ColHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn複写 As System.Windows.Forms.Button
    Friend WithEvents ColHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHeader0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents My預り金_PageButton1 As 施設版.My預り金_PageButton
    Friend WithEvents txt備考 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hist金融機関コード As 施設版.MyHistoryCombo
    Friend WithEvents hist銀行名 As 施設版.MyHistoryCombo
    Friend WithEvents hist支店コード As 施設版.MyHistoryCombo
    Friend WithEvents hist支店名 As 施設版.MyHistoryCombo
    Friend WithEvents cmb預金種類 As System.Windows.Forms.ComboBox
    Friend WithEvents grpBox金融機関 As System.Windows.Forms.GroupBox
    Friend WithEvents txt口座番号 As System.Windows.Forms.TextBox
    Friend WithEvents txt口座名義 As System.Windows.Forms.TextBox
    Friend WithEvents pnl金融機関コード As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
End Class
