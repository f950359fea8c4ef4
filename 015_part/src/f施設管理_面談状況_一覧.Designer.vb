<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設管理_面談状況_一覧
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
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.My一覧SelectList1 = New 施設版.My一覧SelectList()
        Me.grp絞込み条件 = New System.Windows.Forms.GroupBox()
        Me.chk施設系サービス = New System.Windows.Forms.CheckBox()
        Me.chk短期系サービス = New System.Windows.Forms.CheckBox()
        Me.chk通所系サービス = New System.Windows.Forms.CheckBox()
        Me.MySelectYomi1 = New 施設版.MySelectYomi()
        Me.btn待機者優先一覧 = New 施設版.MyButton()
        Me.btn申込み状況一覧 = New 施設版.MyButton()
        Me.btn待機者状況一覧 = New 施設版.MyButton()
        Me.btn入所判定状況一覧 = New 施設版.MyButton()
        Me.btn面談状況一覧 = New 施設版.MyButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grp絞込み条件.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(340, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 431
        Me.Label35.Text = "要介護度"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(771, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 428
        Me.Label14.Text = "受付日時"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(656, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 12)
        Me.Label15.TabIndex = 427
        Me.Label15.Text = "申込み状態"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(251, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 426
        Me.Label16.Text = "利用希望者名"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(47, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 425
        Me.Label17.Text = "面談日時"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(460, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 421
        Me.Label21.Text = "申込者名"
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
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Location = New System.Drawing.Point(26, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 458
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(176, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 464
        Me.Label4.Text = "場所"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(524, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(71, 12)
        Me.Label52.TabIndex = 463
        Me.Label52.Text = "本人との関係"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(858, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 462
        Me.Label2.Text = "面談担当"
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
        Me.grp絞込み条件.TabIndex = 476
        Me.grp絞込み条件.TabStop = False
        '
        'chk施設系サービス
        '
        Me.chk施設系サービス.AutoSize = True
        Me.chk施設系サービス.Location = New System.Drawing.Point(110, 16)
        Me.chk施設系サービス.Name = "chk施設系サービス"
        Me.chk施設系サービス.Size = New System.Drawing.Size(48, 16)
        Me.chk施設系サービス.TabIndex = 375
        Me.chk施設系サービス.Text = "入所"
        Me.chk施設系サービス.UseVisualStyleBackColor = True
        '
        'chk短期系サービス
        '
        Me.chk短期系サービス.AutoSize = True
        Me.chk短期系サービス.Location = New System.Drawing.Point(12, 16)
        Me.chk短期系サービス.Name = "chk短期系サービス"
        Me.chk短期系サービス.Size = New System.Drawing.Size(85, 16)
        Me.chk短期系サービス.TabIndex = 374
        Me.chk短期系サービス.Text = "ショートステイ"
        Me.chk短期系サービス.UseVisualStyleBackColor = True
        '
        'chk通所系サービス
        '
        Me.chk通所系サービス.AutoSize = True
        Me.chk通所系サービス.Location = New System.Drawing.Point(183, 16)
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
        'btn待機者優先一覧
        '
        Me.btn待機者優先一覧._MyIs選択状態 = False
        Me.btn待機者優先一覧._Myツールチップ = ""
        Me.btn待機者優先一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn待機者優先一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者優先一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn待機者優先一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn待機者優先一覧._Myボタンタイプ = FCLib.en.ButtonType.戻る
        Me.btn待機者優先一覧._My文字列 = "待機者優先一覧"
        Me.btn待機者優先一覧._My文字列フォント = Nothing
        Me.btn待機者優先一覧._My文字表示位置 = FCLib.en.文字列表示位置.左端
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
        Me.btn待機者優先一覧.TabIndex = 512
        '
        'btn申込み状況一覧
        '
        Me.btn申込み状況一覧._MyIs選択状態 = False
        Me.btn申込み状況一覧._Myツールチップ = ""
        Me.btn申込み状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn申込み状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn申込み状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn申込み状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn申込み状況一覧._Myボタンタイプ = FCLib.en.ButtonType.戻る
        Me.btn申込み状況一覧._My文字列 = "申込み受付一覧"
        Me.btn申込み状況一覧._My文字列フォント = Nothing
        Me.btn申込み状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左端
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
        Me.btn申込み状況一覧.TabIndex = 511
        '
        'btn待機者状況一覧
        '
        Me.btn待機者状況一覧._MyIs選択状態 = False
        Me.btn待機者状況一覧._Myツールチップ = ""
        Me.btn待機者状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn待機者状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn待機者状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn待機者状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn待機者状況一覧._Myボタンタイプ = FCLib.en.ButtonType.戻る
        Me.btn待機者状況一覧._My文字列 = "入所待ち一覧"
        Me.btn待機者状況一覧._My文字列フォント = Nothing
        Me.btn待機者状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左端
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
        Me.btn待機者状況一覧.TabIndex = 510
        '
        'btn入所判定状況一覧
        '
        Me.btn入所判定状況一覧._MyIs選択状態 = False
        Me.btn入所判定状況一覧._Myツールチップ = ""
        Me.btn入所判定状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn入所判定状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn入所判定状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn入所判定状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn入所判定状況一覧._Myボタンタイプ = FCLib.en.ButtonType.戻る
        Me.btn入所判定状況一覧._My文字列 = "判定会待ち一覧"
        Me.btn入所判定状況一覧._My文字列フォント = Nothing
        Me.btn入所判定状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左端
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
        Me.btn入所判定状況一覧.TabIndex = 509
        '
        'btn面談状況一覧
        '
        Me.btn面談状況一覧._MyIs選択状態 = False
        Me.btn面談状況一覧._Myツールチップ = ""
        Me.btn面談状況一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn面談状況一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn面談状況一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn面談状況一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn面談状況一覧._Myボタンタイプ = FCLib.en.ButtonType.戻る
        Me.btn面談状況一覧._My文字列 = "面談待ち一覧"
        Me.btn面談状況一覧._My文字列フォント = Nothing
        Me.btn面談状況一覧._My文字表示位置 = FCLib.en.文字列表示位置.左端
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
        Me.btn面談状況一覧.TabIndex = 508
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.S2_一覧表示タイトル_施設利用管理_面談待ち一覧
        Me.PictureBox2.Location = New System.Drawing.Point(39, 68)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(400, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 514
        Me.PictureBox2.TabStop = False
        '
        'f施設管理_面談状況_一覧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn待機者優先一覧)
        Me.Controls.Add(Me.btn申込み状況一覧)
        Me.Controls.Add(Me.btn待機者状況一覧)
        Me.Controls.Add(Me.btn入所判定状況一覧)
        Me.Controls.Add(Me.btn面談状況一覧)
        Me.Controls.Add(Me.grp絞込み条件)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設管理_面談状況_一覧"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_利用者_事業者別_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.grp絞込み条件.ResumeLayout(False)
        Me.grp絞込み条件.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl表示件数 As Label
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents grp絞込み条件 As GroupBox
    Friend WithEvents chk施設系サービス As CheckBox
    Friend WithEvents chk短期系サービス As CheckBox
    Friend WithEvents chk通所系サービス As CheckBox
    Friend WithEvents MySelectYomi1 As MySelectYomi
    Friend WithEvents btn待機者優先一覧 As MyButton
    Friend WithEvents btn申込み状況一覧 As MyButton
    Friend WithEvents btn待機者状況一覧 As MyButton
    Friend WithEvents btn入所判定状況一覧 As MyButton
    Friend WithEvents btn面談状況一覧 As MyButton
    Friend WithEvents PictureBox2 As PictureBox
End Class
