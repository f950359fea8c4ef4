<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class f施設管理_判定会事前評価_一覧
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.grp絞込み条件 = New System.Windows.Forms.GroupBox()
        Me.chk施設系サービス = New System.Windows.Forms.CheckBox()
        Me.chk短期系サービス = New System.Windows.Forms.CheckBox()
        Me.chk通所系サービス = New System.Windows.Forms.CheckBox()
        Me.MySelectYomi1 = New 施設版.MySelectYomi()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl評価者職種_8 = New System.Windows.Forms.Label()
        Me.lbl評価者職種_7 = New System.Windows.Forms.Label()
        Me.lbl評価者職種_6 = New System.Windows.Forms.Label()
        Me.lbl評価者職種_5 = New System.Windows.Forms.Label()
        Me.lbl評価者職種_4 = New System.Windows.Forms.Label()
        Me.lbl評価者職種_3 = New System.Windows.Forms.Label()
        Me.lbl評価者職種_2 = New System.Windows.Forms.Label()
        Me.lbl評価者職種_1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.My一覧SelectList1 = New My一覧SelectList()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btn待機者優先一覧 = New 施設版.MyButton()
        Me.btn申込み状況一覧 = New 施設版.MyButton()
        Me.btn待機者状況一覧 = New 施設版.MyButton()
        Me.btn入所判定状況一覧 = New 施設版.MyButton()
        Me.btn面談状況一覧 = New 施設版.MyButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.grp絞込み条件.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grp絞込み条件
        '
        Me.grp絞込み条件.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp絞込み条件.Controls.Add(Me.chk施設系サービス)
        Me.grp絞込み条件.Controls.Add(Me.chk短期系サービス)
        Me.grp絞込み条件.Controls.Add(Me.chk通所系サービス)
        Me.grp絞込み条件.Controls.Add(Me.MySelectYomi1)
        Me.grp絞込み条件.Location = New System.Drawing.Point(23, 114)
        Me.grp絞込み条件.Name = "grp絞込み条件"
        Me.grp絞込み条件.Size = New System.Drawing.Size(949, 40)
        Me.grp絞込み条件.TabIndex = 401
        Me.grp絞込み条件.TabStop = False
        '
        'chk施設系サービス
        '
        Me.chk施設系サービス.AutoSize = True
        Me.chk施設系サービス.Location = New System.Drawing.Point(111, 14)
        Me.chk施設系サービス.Name = "chk施設系サービス"
        Me.chk施設系サービス.Size = New System.Drawing.Size(48, 16)
        Me.chk施設系サービス.TabIndex = 375
        Me.chk施設系サービス.Text = "入所"
        Me.chk施設系サービス.UseVisualStyleBackColor = True
        '
        'chk短期系サービス
        '
        Me.chk短期系サービス.AutoSize = True
        Me.chk短期系サービス.Location = New System.Drawing.Point(13, 14)
        Me.chk短期系サービス.Name = "chk短期系サービス"
        Me.chk短期系サービス.Size = New System.Drawing.Size(85, 16)
        Me.chk短期系サービス.TabIndex = 374
        Me.chk短期系サービス.Text = "ショートステイ"
        Me.chk短期系サービス.UseVisualStyleBackColor = True
        '
        'chk通所系サービス
        '
        Me.chk通所系サービス.AutoSize = True
        Me.chk通所系サービス.Location = New System.Drawing.Point(183, 14)
        Me.chk通所系サービス.Name = "chk通所系サービス"
        Me.chk通所系サービス.Size = New System.Drawing.Size(105, 16)
        Me.chk通所系サービス.TabIndex = 373
        Me.chk通所系サービス.Text = "デイケア(非表示)"
        Me.chk通所系サービス.UseVisualStyleBackColor = True
        Me.chk通所系サービス.Visible = False
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(714, 14)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 287
        Me.MySelectYomi1.Tag = "五十音"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(850, 4)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 283
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(85, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 12)
        Me.Label15.TabIndex = 427
        Me.Label15.Text = "申込み状態"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(15, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 426
        Me.Label16.Text = "利用者名"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 396
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl表示件数)
        Me.Panel1.Location = New System.Drawing.Point(26, 548)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 22)
        Me.Panel1.TabIndex = 457
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lbl評価者職種_8)
        Me.Panel2.Controls.Add(Me.lbl評価者職種_7)
        Me.Panel2.Controls.Add(Me.lbl評価者職種_6)
        Me.Panel2.Controls.Add(Me.lbl評価者職種_5)
        Me.Panel2.Controls.Add(Me.lbl評価者職種_4)
        Me.Panel2.Controls.Add(Me.lbl評価者職種_3)
        Me.Panel2.Controls.Add(Me.lbl評価者職種_2)
        Me.Panel2.Controls.Add(Me.lbl評価者職種_1)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Location = New System.Drawing.Point(26, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 458
        '
        'lbl評価者職種_8
        '
        Me.lbl評価者職種_8.AutoSize = True
        Me.lbl評価者職種_8.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_8.Location = New System.Drawing.Point(848, 4)
        Me.lbl評価者職種_8.Name = "lbl評価者職種_8"
        Me.lbl評価者職種_8.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_8.TabIndex = 440
        Me.lbl評価者職種_8.Text = "評価者職種_8"
        Me.lbl評価者職種_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価者職種_7
        '
        Me.lbl評価者職種_7.AutoSize = True
        Me.lbl評価者職種_7.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_7.Location = New System.Drawing.Point(758, 4)
        Me.lbl評価者職種_7.Name = "lbl評価者職種_7"
        Me.lbl評価者職種_7.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_7.TabIndex = 439
        Me.lbl評価者職種_7.Text = "評価者職種_7"
        Me.lbl評価者職種_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価者職種_6
        '
        Me.lbl評価者職種_6.AutoSize = True
        Me.lbl評価者職種_6.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_6.Location = New System.Drawing.Point(668, 4)
        Me.lbl評価者職種_6.Name = "lbl評価者職種_6"
        Me.lbl評価者職種_6.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_6.TabIndex = 438
        Me.lbl評価者職種_6.Text = "評価者職種_6"
        Me.lbl評価者職種_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価者職種_5
        '
        Me.lbl評価者職種_5.AutoSize = True
        Me.lbl評価者職種_5.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_5.Location = New System.Drawing.Point(578, 4)
        Me.lbl評価者職種_5.Name = "lbl評価者職種_5"
        Me.lbl評価者職種_5.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_5.TabIndex = 437
        Me.lbl評価者職種_5.Text = "評価者職種_5"
        Me.lbl評価者職種_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価者職種_4
        '
        Me.lbl評価者職種_4.AutoSize = True
        Me.lbl評価者職種_4.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_4.Location = New System.Drawing.Point(488, 4)
        Me.lbl評価者職種_4.Name = "lbl評価者職種_4"
        Me.lbl評価者職種_4.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_4.TabIndex = 436
        Me.lbl評価者職種_4.Text = "評価者職種_4"
        Me.lbl評価者職種_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価者職種_3
        '
        Me.lbl評価者職種_3.AutoSize = True
        Me.lbl評価者職種_3.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_3.Location = New System.Drawing.Point(398, 4)
        Me.lbl評価者職種_3.Name = "lbl評価者職種_3"
        Me.lbl評価者職種_3.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_3.TabIndex = 435
        Me.lbl評価者職種_3.Text = "評価者職種_3"
        Me.lbl評価者職種_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価者職種_2
        '
        Me.lbl評価者職種_2.AutoSize = True
        Me.lbl評価者職種_2.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_2.Location = New System.Drawing.Point(308, 4)
        Me.lbl評価者職種_2.Name = "lbl評価者職種_2"
        Me.lbl評価者職種_2.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_2.TabIndex = 434
        Me.lbl評価者職種_2.Text = "評価者職種_2"
        Me.lbl評価者職種_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価者職種_1
        '
        Me.lbl評価者職種_1.AutoSize = True
        Me.lbl評価者職種_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価者職種_1.Location = New System.Drawing.Point(218, 4)
        Me.lbl評価者職種_1.Name = "lbl評価者職種_1"
        Me.lbl評価者職種_1.Size = New System.Drawing.Size(75, 12)
        Me.lbl評価者職種_1.TabIndex = 433
        Me.lbl評価者職種_1.Text = "評価者職種_1"
        Me.lbl評価者職種_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(156, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 428
        Me.Label14.Text = "予定日"
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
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
        Me.My一覧SelectList1.TabIndex = 402
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(656, 211)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(0, 12)
        Me.Label38.TabIndex = 488
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(836, 211)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(0, 12)
        Me.Label40.TabIndex = 490
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Green
        Me.Label32.Location = New System.Drawing.Point(23, 31)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(83, 12)
        Me.Label32.TabIndex = 504
        Me.Label32.Text = "緑字：保留判定"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Location = New System.Drawing.Point(656, 246)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(0, 12)
        Me.Label56.TabIndex = 526
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(23, 46)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(83, 12)
        Me.Label58.TabIndex = 524
        Me.Label58.Text = "赤字：不可判定"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(23, 17)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(71, 12)
        Me.Label59.TabIndex = 523
        Me.Label59.Text = "黒字：可判定"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Location = New System.Drawing.Point(224, 581)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(151, 63)
        Me.GroupBox1.TabIndex = 527
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "日時欄の色説明"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(36, 581)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 63)
        Me.GroupBox2.TabIndex = 528
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "利用者名欄の色説明"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(23, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 12)
        Me.Label3.TabIndex = 523
        Me.Label3.Text = "黒字：事前評価済み"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(23, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 12)
        Me.Label18.TabIndex = 504
        Me.Label18.Text = "青字：事前評価残有り"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn待機者優先一覧
        '
        Me.btn待機者優先一覧._MyIs選択状態 = False
        Me.btn待機者優先一覧._Myツールチップ = ""
        Me.btn待機者優先一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn待機者優先一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者優先一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn待機者優先一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn待機者優先一覧._Myボタンタイプ = FCLib.en.ButtonType.開閉ボタン
        Me.btn待機者優先一覧._My文字列 = "待機者優先一覧"
        Me.btn待機者優先一覧._My文字列フォント = Nothing
        Me.btn待機者優先一覧._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn待機者優先一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn待機者優先一覧._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn待機者優先一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn待機者優先一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn待機者優先一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn待機者優先一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn待機者優先一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn待機者優先一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn待機者優先一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn待機者優先一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者優先一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn待機者優先一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn待機者優先一覧.Location = New System.Drawing.Point(821, 75)
        Me.btn待機者優先一覧.Name = "btn待機者優先一覧"
        Me.btn待機者優先一覧.Size = New System.Drawing.Size(120, 29)
        Me.btn待機者優先一覧.TabIndex = 538
        '
        'btn申込み状況一覧
        '
        Me.btn申込み状況一覧._MyIs選択状態 = False
        Me.btn申込み状況一覧._Myツールチップ = ""
        Me.btn申込み状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn申込み状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn申込み状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn申込み状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn申込み状況一覧._Myボタンタイプ = FCLib.en.ButtonType.開閉ボタン
        Me.btn申込み状況一覧._My文字列 = "申込み受付一覧"
        Me.btn申込み状況一覧._My文字列フォント = Nothing
        Me.btn申込み状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn申込み状況一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn申込み状況一覧._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn申込み状況一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn申込み状況一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn申込み状況一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn申込み状況一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn申込み状況一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn申込み状況一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn申込み状況一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn申込み状況一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn申込み状況一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn申込み状況一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn申込み状況一覧.Location = New System.Drawing.Point(310, 75)
        Me.btn申込み状況一覧.Name = "btn申込み状況一覧"
        Me.btn申込み状況一覧.Size = New System.Drawing.Size(120, 29)
        Me.btn申込み状況一覧.TabIndex = 537
        '
        'btn待機者状況一覧
        '
        Me.btn待機者状況一覧._MyIs選択状態 = False
        Me.btn待機者状況一覧._Myツールチップ = ""
        Me.btn待機者状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn待機者状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn待機者状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn待機者状況一覧._Myボタンタイプ = FCLib.en.ButtonType.開閉ボタン
        Me.btn待機者状況一覧._My文字列 = "入所待ち一覧"
        Me.btn待機者状況一覧._My文字列フォント = Nothing
        Me.btn待機者状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn待機者状況一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn待機者状況一覧._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn待機者状況一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn待機者状況一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn待機者状況一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn待機者状況一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn待機者状況一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn待機者状況一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn待機者状況一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn待機者状況一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者状況一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn待機者状況一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn待機者状況一覧.Location = New System.Drawing.Point(698, 75)
        Me.btn待機者状況一覧.Name = "btn待機者状況一覧"
        Me.btn待機者状況一覧.Size = New System.Drawing.Size(120, 29)
        Me.btn待機者状況一覧.TabIndex = 536
        '
        'btn入所判定状況一覧
        '
        Me.btn入所判定状況一覧._MyIs選択状態 = False
        Me.btn入所判定状況一覧._Myツールチップ = ""
        Me.btn入所判定状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn入所判定状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn入所判定状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn入所判定状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn入所判定状況一覧._Myボタンタイプ = FCLib.en.ButtonType.開閉ボタン
        Me.btn入所判定状況一覧._My文字列 = "判定会待ち一覧"
        Me.btn入所判定状況一覧._My文字列フォント = Nothing
        Me.btn入所判定状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn入所判定状況一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn入所判定状況一覧._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn入所判定状況一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn入所判定状況一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn入所判定状況一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn入所判定状況一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn入所判定状況一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn入所判定状況一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn入所判定状況一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn入所判定状況一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn入所判定状況一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn入所判定状況一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn入所判定状況一覧.Location = New System.Drawing.Point(556, 75)
        Me.btn入所判定状況一覧.Name = "btn入所判定状況一覧"
        Me.btn入所判定状況一覧.Size = New System.Drawing.Size(120, 29)
        Me.btn入所判定状況一覧.TabIndex = 535
        '
        'btn面談状況一覧
        '
        Me.btn面談状況一覧._MyIs選択状態 = False
        Me.btn面談状況一覧._Myツールチップ = ""
        Me.btn面談状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn面談状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn面談状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn面談状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn面談状況一覧._Myボタンタイプ = FCLib.en.ButtonType.開閉ボタン
        Me.btn面談状況一覧._My文字列 = "面談待ち一覧"
        Me.btn面談状況一覧._My文字列フォント = Nothing
        Me.btn面談状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn面談状況一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn面談状況一覧._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn面談状況一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn面談状況一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn面談状況一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn面談状況一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn面談状況一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn面談状況一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn面談状況一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn面談状況一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn面談状況一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn面談状況一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn面談状況一覧.Location = New System.Drawing.Point(433, 75)
        Me.btn面談状況一覧.Name = "btn面談状況一覧"
        Me.btn面談状況一覧.Size = New System.Drawing.Size(120, 29)
        Me.btn面談状況一覧.TabIndex = 534
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.S2_一覧表示タイトル_施設利用管理_判定会待ち一覧
        Me.PictureBox2.Location = New System.Drawing.Point(39, 68)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(400, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 539
        Me.PictureBox2.TabStop = False
        '
        'f施設管理_判定会事前評価_一覧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn待機者優先一覧)
        Me.Controls.Add(Me.btn申込み状況一覧)
        Me.Controls.Add(Me.btn待機者状況一覧)
        Me.Controls.Add(Me.btn入所判定状況一覧)
        Me.Controls.Add(Me.btn面談状況一覧)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.grp絞込み条件)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設管理_判定会事前評価_一覧"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_利用者_事業者別_一覧"
        Me.grp絞込み条件.ResumeLayout(False)
        Me.grp絞込み条件.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grp絞込み条件 As GroupBox
    Friend WithEvents MySelectYomi1 As MySelectYomi
    Friend WithEvents lbl表示件数 As Label
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lbl評価者職種_1 As Label
    Friend WithEvents lbl評価者職種_8 As Label
    Friend WithEvents lbl評価者職種_7 As Label
    Friend WithEvents lbl評価者職種_6 As Label
    Friend WithEvents lbl評価者職種_5 As Label
    Friend WithEvents lbl評価者職種_4 As Label
    Friend WithEvents lbl評価者職種_3 As Label
    Friend WithEvents lbl評価者職種_2 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents chk施設系サービス As CheckBox
    Friend WithEvents chk短期系サービス As CheckBox
    Friend WithEvents chk通所系サービス As CheckBox
    Friend WithEvents btn待機者優先一覧 As MyButton
    Friend WithEvents btn申込み状況一覧 As MyButton
    Friend WithEvents btn待機者状況一覧 As MyButton
    Friend WithEvents btn入所判定状況一覧 As MyButton
    Friend WithEvents btn面談状況一覧 As MyButton
    Friend WithEvents PictureBox2 As PictureBox
End Class
