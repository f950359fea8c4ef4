<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設管理_待機者優先_一覧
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp絞込み条件 = New System.Windows.Forms.GroupBox()
        Me.cmb点数_最高 = New System.Windows.Forms.ComboBox()
        Me.cmb点数_最低 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkその他 = New System.Windows.Forms.CheckBox()
        Me.chk入所待ち = New System.Windows.Forms.CheckBox()
        Me.chk判定会待ち = New System.Windows.Forms.CheckBox()
        Me.chk面談待ち = New System.Windows.Forms.CheckBox()
        Me.chk女性 = New System.Windows.Forms.CheckBox()
        Me.chk男性 = New System.Windows.Forms.CheckBox()
        Me.chk未入力有りの待機者は表示する = New System.Windows.Forms.CheckBox()
        Me.MySelectYomi1 = New 施設版.MySelectYomi()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnCSV出力 = New System.Windows.Forms.Button()
        Me.btn待機者優先一覧 = New 施設版.MyButton()
        Me.btn申込み状況一覧 = New 施設版.MyButton()
        Me.btn待機者状況一覧 = New 施設版.MyButton()
        Me.btn入所判定状況一覧 = New 施設版.MyButton()
        Me.btn面談状況一覧 = New 施設版.MyButton()
        Me.My一覧SelectList1 = New 施設版.My一覧SelectList()
        Me.grp絞込み条件.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grp絞込み条件
        '
        Me.grp絞込み条件.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp絞込み条件.Controls.Add(Me.cmb点数_最高)
        Me.grp絞込み条件.Controls.Add(Me.cmb点数_最低)
        Me.grp絞込み条件.Controls.Add(Me.Label1)
        Me.grp絞込み条件.Controls.Add(Me.chkその他)
        Me.grp絞込み条件.Controls.Add(Me.chk入所待ち)
        Me.grp絞込み条件.Controls.Add(Me.chk判定会待ち)
        Me.grp絞込み条件.Controls.Add(Me.chk面談待ち)
        Me.grp絞込み条件.Controls.Add(Me.chk女性)
        Me.grp絞込み条件.Controls.Add(Me.chk男性)
        Me.grp絞込み条件.Controls.Add(Me.chk未入力有りの待機者は表示する)
        Me.grp絞込み条件.Controls.Add(Me.MySelectYomi1)
        Me.grp絞込み条件.Controls.Add(Me.Label3)
        Me.grp絞込み条件.Location = New System.Drawing.Point(23, 114)
        Me.grp絞込み条件.Name = "grp絞込み条件"
        Me.grp絞込み条件.Size = New System.Drawing.Size(949, 40)
        Me.grp絞込み条件.TabIndex = 401
        Me.grp絞込み条件.TabStop = False
        '
        'cmb点数_最高
        '
        Me.cmb点数_最高.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb点数_最高.FormattingEnabled = True
        Me.cmb点数_最高.Location = New System.Drawing.Point(674, 13)
        Me.cmb点数_最高.Name = "cmb点数_最高"
        Me.cmb点数_最高.Size = New System.Drawing.Size(38, 20)
        Me.cmb点数_最高.TabIndex = 298
        '
        'cmb点数_最低
        '
        Me.cmb点数_最低.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb点数_最低.FormattingEnabled = True
        Me.cmb点数_最低.Location = New System.Drawing.Point(621, 13)
        Me.cmb点数_最低.Name = "cmb点数_最低"
        Me.cmb点数_最低.Size = New System.Drawing.Size(38, 20)
        Me.cmb点数_最低.TabIndex = 297
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(585, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 296
        Me.Label1.Text = "点数："
        '
        'chkその他
        '
        Me.chkその他.AutoSize = True
        Me.chkその他.Location = New System.Drawing.Point(521, 17)
        Me.chkその他.Name = "chkその他"
        Me.chkその他.Size = New System.Drawing.Size(55, 16)
        Me.chkその他.TabIndex = 295
        Me.chkその他.Text = "その他"
        Me.chkその他.UseVisualStyleBackColor = True
        '
        'chk入所待ち
        '
        Me.chk入所待ち.AutoSize = True
        Me.chk入所待ち.Location = New System.Drawing.Point(446, 17)
        Me.chk入所待ち.Name = "chk入所待ち"
        Me.chk入所待ち.Size = New System.Drawing.Size(69, 16)
        Me.chk入所待ち.TabIndex = 294
        Me.chk入所待ち.Text = "入所待ち"
        Me.chk入所待ち.UseVisualStyleBackColor = True
        '
        'chk判定会待ち
        '
        Me.chk判定会待ち.AutoSize = True
        Me.chk判定会待ち.Location = New System.Drawing.Point(362, 17)
        Me.chk判定会待ち.Name = "chk判定会待ち"
        Me.chk判定会待ち.Size = New System.Drawing.Size(81, 16)
        Me.chk判定会待ち.TabIndex = 293
        Me.chk判定会待ち.Text = "判定会待ち"
        Me.chk判定会待ち.UseVisualStyleBackColor = True
        '
        'chk面談待ち
        '
        Me.chk面談待ち.AutoSize = True
        Me.chk面談待ち.Location = New System.Drawing.Point(289, 17)
        Me.chk面談待ち.Name = "chk面談待ち"
        Me.chk面談待ち.Size = New System.Drawing.Size(69, 16)
        Me.chk面談待ち.TabIndex = 292
        Me.chk面談待ち.Text = "面談待ち"
        Me.chk面談待ち.UseVisualStyleBackColor = True
        '
        'chk女性
        '
        Me.chk女性.AutoSize = True
        Me.chk女性.Location = New System.Drawing.Point(229, 17)
        Me.chk女性.Name = "chk女性"
        Me.chk女性.Size = New System.Drawing.Size(48, 16)
        Me.chk女性.TabIndex = 291
        Me.chk女性.Text = "女性"
        Me.chk女性.UseVisualStyleBackColor = True
        '
        'chk男性
        '
        Me.chk男性.AutoSize = True
        Me.chk男性.Location = New System.Drawing.Point(175, 17)
        Me.chk男性.Name = "chk男性"
        Me.chk男性.Size = New System.Drawing.Size(48, 16)
        Me.chk男性.TabIndex = 290
        Me.chk男性.Text = "男性"
        Me.chk男性.UseVisualStyleBackColor = True
        '
        'chk未入力有りの待機者は表示する
        '
        Me.chk未入力有りの待機者は表示する.AutoSize = True
        Me.chk未入力有りの待機者は表示する.Location = New System.Drawing.Point(12, 17)
        Me.chk未入力有りの待機者は表示する.Name = "chk未入力有りの待機者は表示する"
        Me.chk未入力有りの待機者は表示する.Size = New System.Drawing.Size(159, 16)
        Me.chk未入力有りの待機者は表示する.TabIndex = 288
        Me.chk未入力有りの待機者は表示する.Text = "未入力有りの待機者を表示"
        Me.chk未入力有りの待機者は表示する.UseVisualStyleBackColor = True
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(720, 14)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 287
        Me.MySelectYomi1.Tag = "五十音"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(659, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 299
        Me.Label3.Text = "～"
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
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbl表示件数)
        Me.Panel1.Location = New System.Drawing.Point(26, 548)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 22)
        Me.Panel1.TabIndex = 457
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(322, 12)
        Me.Label2.TabIndex = 541
        Me.Label2.Text = "※ 「介護度」や「介護者年齢」が登録済みの情報と異なるとき緑色"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Location = New System.Drawing.Point(26, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 458
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(5, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 518
        Me.Label25.Text = "点数"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(54, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 477
        Me.Label16.Text = "利用者名"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(132, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 505
        Me.Label6.Text = "性別"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(167, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 504
        Me.Label5.Text = "介護度"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(214, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 506
        Me.Label7.Text = "不適応行動"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(285, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 507
        Me.Label8.Text = "利用率"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(344, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 508
        Me.Label9.Text = "介護者年齢"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(412, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 509
        Me.Label10.Text = "介護負担"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(471, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 510
        Me.Label12.Text = "障害・疾病"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(533, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 514
        Me.Label20.Text = "介護者就労"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(600, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 513
        Me.Label19.Text = "育児・病気"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(802, 4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 12)
        Me.Label23.TabIndex = 516
        Me.Label23.Text = "別居の補助"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(871, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 511
        Me.Label13.Text = "近隣協力"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(667, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 512
        Me.Label15.Text = "介護者意欲"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(737, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 12)
        Me.Label22.TabIndex = 515
        Me.Label22.Text = "同居の補助"
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(865, 46)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(76, 22)
        Me.btn印刷.TabIndex = 540
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.S2_一覧表示タイトル_施設利用管理_待機者優先一覧
        Me.PictureBox2.Location = New System.Drawing.Point(39, 68)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(400, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 541
        Me.PictureBox2.TabStop = False
        '
        'btnCSV出力
        '
        Me.btnCSV出力.Location = New System.Drawing.Point(832, 594)
        Me.btnCSV出力.Name = "btnCSV出力"
        Me.btnCSV出力.Size = New System.Drawing.Size(128, 22)
        Me.btnCSV出力.TabIndex = 542
        Me.btnCSV出力.Tag = ""
        Me.btnCSV出力.Text = "CSV出力"
        Me.btnCSV出力.UseVisualStyleBackColor = True
        '
        'btn待機者優先一覧
        '
        Me.btn待機者優先一覧._MyIs選択状態 = False
        Me.btn待機者優先一覧._Myツールチップ = ""
        Me.btn待機者優先一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn待機者優先一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者優先一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn待機者優先一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn待機者優先一覧._Myボタンタイプ = FCLib.en.ButtonType.ExecuteButton
        Me.btn待機者優先一覧._My文字列 = "待機者優先一覧"
        Me.btn待機者優先一覧._My文字列フォント = Nothing
        Me.btn待機者優先一覧._My文字表示位置 = FCLib.en.文字列表示位置.CENTER_MIDDLE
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
        Me.btn待機者優先一覧.TabIndex = 502
        '
        'btn申込み状況一覧
        '
        Me.btn申込み状況一覧._MyIs選択状態 = False
        Me.btn申込み状況一覧._Myツールチップ = ""
        Me.btn申込み状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn申込み状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn申込み状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn申込み状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn申込み状況一覧._Myボタンタイプ = FCLib.en.ButtonType.ExecuteButton
        Me.btn申込み状況一覧._My文字列 = "申込み受付一覧"
        Me.btn申込み状況一覧._My文字列フォント = Nothing
        Me.btn申込み状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.CENTER_MIDDLE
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
        Me.btn申込み状況一覧.TabIndex = 501
        '
        'btn待機者状況一覧
        '
        Me.btn待機者状況一覧._MyIs選択状態 = False
        Me.btn待機者状況一覧._Myツールチップ = ""
        Me.btn待機者状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn待機者状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn待機者状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn待機者状況一覧._Myボタンタイプ = FCLib.en.ButtonType.ExecuteButton
        Me.btn待機者状況一覧._My文字列 = "入所待ち一覧"
        Me.btn待機者状況一覧._My文字列フォント = Nothing
        Me.btn待機者状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.CENTER_MIDDLE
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
        Me.btn待機者状況一覧.TabIndex = 500
        '
        'btn入所判定状況一覧
        '
        Me.btn入所判定状況一覧._MyIs選択状態 = False
        Me.btn入所判定状況一覧._Myツールチップ = ""
        Me.btn入所判定状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn入所判定状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn入所判定状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn入所判定状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn入所判定状況一覧._Myボタンタイプ = FCLib.en.ButtonType.ExecuteButton
        Me.btn入所判定状況一覧._My文字列 = "判定会待ち一覧"
        Me.btn入所判定状況一覧._My文字列フォント = Nothing
        Me.btn入所判定状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.CENTER_MIDDLE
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
        Me.btn入所判定状況一覧.TabIndex = 499
        '
        'btn面談状況一覧
        '
        Me.btn面談状況一覧._MyIs選択状態 = False
        Me.btn面談状況一覧._Myツールチップ = ""
        Me.btn面談状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn面談状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn面談状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn面談状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn面談状況一覧._Myボタンタイプ = FCLib.en.ButtonType.ExecuteButton
        Me.btn面談状況一覧._My文字列 = "面談待ち一覧"
        Me.btn面談状況一覧._My文字列フォント = Nothing
        Me.btn面談状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.CENTER_MIDDLE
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
        Me.btn面談状況一覧.TabIndex = 498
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
        'f施設管理_待機者優先_一覧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btnCSV出力)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn待機者優先一覧)
        Me.Controls.Add(Me.btn申込み状況一覧)
        Me.Controls.Add(Me.btn待機者状況一覧)
        Me.Controls.Add(Me.btn入所判定状況一覧)
        Me.Controls.Add(Me.btn面談状況一覧)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.grp絞込み条件)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設管理_待機者優先_一覧"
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
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp絞込み条件 As System.Windows.Forms.GroupBox
    Friend WithEvents MySelectYomi1 As 施設版.MySelectYomi
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents My一覧SelectList1 As 施設版.My一覧SelectList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btn申込み状況一覧 As 施設版.MyButton
    Friend WithEvents btn待機者状況一覧 As 施設版.MyButton
    Friend WithEvents btn入所判定状況一覧 As 施設版.MyButton
    Friend WithEvents btn面談状況一覧 As 施設版.MyButton
    Friend WithEvents btn待機者優先一覧 As 施設版.MyButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chk女性 As System.Windows.Forms.CheckBox
    Friend WithEvents chk男性 As System.Windows.Forms.CheckBox
    Friend WithEvents chk未入力有りの待機者は表示する As System.Windows.Forms.CheckBox
    Friend WithEvents chk入所待ち As System.Windows.Forms.CheckBox
    Friend WithEvents chk判定会待ち As System.Windows.Forms.CheckBox
    Friend WithEvents chk面談待ち As System.Windows.Forms.CheckBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents chkその他 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnCSV出力 As System.Windows.Forms.Button
    Friend WithEvents cmb点数_最高 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb点数_最低 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
