Partial Class f日常生活_食事摂取
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl開始時間 = New System.Windows.Forms.Label()
        Me.lbl介護保険サービス名称 = New System.Windows.Forms.Label()
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label()
        Me.zBase合計 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.lbl画面別_対象XX件数 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn一括設定6 = New System.Windows.Forms.Button()
        Me.btn一括設定5 = New System.Windows.Forms.Button()
        Me.btn一括設定4 = New System.Windows.Forms.Button()
        Me.btn一括設定3 = New System.Windows.Forms.Button()
        Me.btn一括設定2 = New System.Windows.Forms.Button()
        Me.btn一括設定1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb加減算6 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算5 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算4 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算3 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算2 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lbl年月_タイトル_年号 = New System.Windows.Forms.Label()
        Me.lbl年月_日 = New System.Windows.Forms.Label()
        Me.lbl年月_タイトル_日 = New System.Windows.Forms.Label()
        Me.lbl年月_タイトル_月 = New System.Windows.Forms.Label()
        Me.lbl年月_月 = New System.Windows.Forms.Label()
        Me.lbl年月_タイトル_年 = New System.Windows.Forms.Label()
        Me.lbl年月_曜日 = New System.Windows.Forms.Label()
        Me.lbl年月_年 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.zBase一括設定 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.radio一括解除 = New System.Windows.Forms.RadioButton()
        Me.radio一括設定 = New System.Windows.Forms.RadioButton()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.lbl対象日 = New System.Windows.Forms.Label()
        Me.zBase表示パネル = New System.Windows.Forms.Panel()
        Me.lbl名 = New System.Windows.Forms.Label()
        Me.lbl姓 = New System.Windows.Forms.Label()
        Me.lbl名_かな = New System.Windows.Forms.Label()
        Me.lbl姓_かな = New System.Windows.Forms.Label()
        Me.date対象年月日 = New 施設版.MyDate()
        Me.MyBtn居宅 = New 施設版.MyButton()
        Me.MyBtn予防 = New 施設版.MyButton()
        Me.lbl基準年月 = New System.Windows.Forms.Label()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn種類_99 = New 施設版.MyButton()
        Me.btn夜間訪問71 = New 施設版.MyButton()
        Me.btn療養管理31 = New 施設版.MyButton()
        Me.btn認知通所72 = New 施設版.MyButton()
        Me.btn福祉用具17 = New 施設版.MyButton()
        Me.btn通所リハ16 = New 施設版.MyButton()
        Me.btn通所介護15 = New 施設版.MyButton()
        Me.btn訪問リハ14 = New 施設版.MyButton()
        Me.btn訪問看護13 = New 施設版.MyButton()
        Me.btn訪問入浴12 = New 施設版.MyButton()
        Me.btn訪問介護11 = New 施設版.MyButton()
        Me.btn月別表示_利用者毎 = New 施設版.MyButton()
        Me.btn月別表示_日付毎 = New 施設版.MyButton()
        Me.btn日付別設定_全利用者 = New 施設版.MyButton()
        Me.btn利用者別設定_基準年月 = New 施設版.MyButton()
        Me.My一覧SelectList_日常業務_付帯1 = New 施設版.My一覧SelectList_日常業務_付帯()
        Me.dateその他日付 = New 施設版.MyDate()
        Me.lblその他日付 = New System.Windows.Forms.Label()
        Me.MyButton1 = New 施設版.MyButton()
        Me.MyButton2 = New 施設版.MyButton()
        Me.MyButton3 = New 施設版.MyButton()
        Me.MyButton4 = New 施設版.MyButton()
        Me.MyButton5 = New 施設版.MyButton()
        Me.MyButton6 = New 施設版.MyButton()
        Me.MyButton7 = New 施設版.MyButton()
        Me.MyButton8 = New 施設版.MyButton()
        Me.MyButton9 = New 施設版.MyButton()
        Me.MyButton10 = New 施設版.MyButton()
        Me.MyButton11 = New 施設版.MyButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.grp検索条件 = New System.Windows.Forms.GroupBox()
        Me.MyButton15 = New 施設版.MyButton()
        Me.MyButton16 = New 施設版.MyButton()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.MyButton12 = New 施設版.MyButton()
        Me.MyButton13 = New 施設版.MyButton()
        Me.MyButton14 = New 施設版.MyButton()
        Me.MyDate1 = New 施設版.MyDate()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmb建物区分 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.zBase担当者指定 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lbl担当者_支援事業者 = New System.Windows.Forms.Label()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.MyButton18 = New 施設版.MyButton()
        Me.MyButton19 = New 施設版.MyButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.zBase合計.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase一括設定.SuspendLayout()
        Me.zBase表示パネル.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp検索条件.SuspendLayout()
        Me.zBase担当者指定.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl開始時間
        '
        Me.lbl開始時間.AutoSize = True
        Me.lbl開始時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl開始時間.Location = New System.Drawing.Point(104, 12)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(41, 12)
        Me.lbl開始時間.TabIndex = 385
        Me.lbl開始時間.Text = "【主食】"
        '
        'lbl介護保険サービス名称
        '
        Me.lbl介護保険サービス名称.AutoSize = True
        Me.lbl介護保険サービス名称.BackColor = System.Drawing.Color.Transparent
        Me.lbl介護保険サービス名称.Location = New System.Drawing.Point(152, 12)
        Me.lbl介護保険サービス名称.Name = "lbl介護保険サービス名称"
        Me.lbl介護保険サービス名称.Size = New System.Drawing.Size(41, 12)
        Me.lbl介護保険サービス名称.TabIndex = 384
        Me.lbl介護保険サービス名称.Text = "【副食】"
        '
        'lbl利用者名_月日
        '
        Me.lbl利用者名_月日.AutoSize = True
        Me.lbl利用者名_月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl利用者名_月日.Location = New System.Drawing.Point(11, 12)
        Me.lbl利用者名_月日.Name = "lbl利用者名_月日"
        Me.lbl利用者名_月日.Size = New System.Drawing.Size(53, 12)
        Me.lbl利用者名_月日.TabIndex = 379
        Me.lbl利用者名_月日.Text = "利用者名"
        '
        'zBase合計
        '
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.Label7)
        Me.zBase合計.Location = New System.Drawing.Point(27, 600)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(949, 35)
        Me.zBase合計.TabIndex = 458
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 12)
        Me.Label7.TabIndex = 584
        Me.Label7.Text = "※目安：汁物　150 ml　　お茶　100 ml  <-----当コメントは初期値情報で変更可能"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl表示件数.Location = New System.Drawing.Point(774, 6)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(156, 14)
        Me.lbl表示件数.TabIndex = 560
        Me.lbl表示件数.Text = "表示利用者数：xxx 名"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl画面別_対象XX件数
        '
        Me.lbl画面別_対象XX件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl画面別_対象XX件数.Location = New System.Drawing.Point(215, 8)
        Me.lbl画面別_対象XX件数.Name = "lbl画面別_対象XX件数"
        Me.lbl画面別_対象XX件数.Size = New System.Drawing.Size(130, 14)
        Me.lbl画面別_対象XX件数.TabIndex = 559
        Me.lbl画面別_対象XX件数.Text = "対象日件数：xxx 件"
        Me.lbl画面別_対象XX件数.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(819, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 14)
        Me.Label14.TabIndex = 510
        Me.Label14.Text = "計 999 件"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(829, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 14)
        Me.Label11.TabIndex = 509
        Me.Label11.Text = "計 999 件"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(819, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 14)
        Me.Label10.TabIndex = 508
        Me.Label10.Text = "計 999 件"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(839, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 14)
        Me.Label6.TabIndex = 507
        Me.Label6.Text = "計 999 件"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(839, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 14)
        Me.Label3.TabIndex = 506
        Me.Label3.Text = "計 999 件"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(829, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 14)
        Me.Label1.TabIndex = 505
        Me.Label1.Text = "計 999 件"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn一括設定6
        '
        Me.btn一括設定6.Location = New System.Drawing.Point(299, 3)
        Me.btn一括設定6.Name = "btn一括設定6"
        Me.btn一括設定6.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定6.TabIndex = 504
        Me.btn一括設定6.Text = "一括設定"
        Me.btn一括設定6.UseVisualStyleBackColor = True
        '
        'btn一括設定5
        '
        Me.btn一括設定5.Location = New System.Drawing.Point(270, 3)
        Me.btn一括設定5.Name = "btn一括設定5"
        Me.btn一括設定5.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定5.TabIndex = 503
        Me.btn一括設定5.Text = "一括設定"
        Me.btn一括設定5.UseVisualStyleBackColor = True
        '
        'btn一括設定4
        '
        Me.btn一括設定4.Location = New System.Drawing.Point(243, 3)
        Me.btn一括設定4.Name = "btn一括設定4"
        Me.btn一括設定4.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定4.TabIndex = 502
        Me.btn一括設定4.Text = "一括設定"
        Me.btn一括設定4.UseVisualStyleBackColor = True
        '
        'btn一括設定3
        '
        Me.btn一括設定3.Location = New System.Drawing.Point(222, 2)
        Me.btn一括設定3.Name = "btn一括設定3"
        Me.btn一括設定3.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定3.TabIndex = 501
        Me.btn一括設定3.Text = "一括設定"
        Me.btn一括設定3.UseVisualStyleBackColor = True
        '
        'btn一括設定2
        '
        Me.btn一括設定2.Location = New System.Drawing.Point(232, 1)
        Me.btn一括設定2.Name = "btn一括設定2"
        Me.btn一括設定2.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定2.TabIndex = 500
        Me.btn一括設定2.Text = "一括設定"
        Me.btn一括設定2.UseVisualStyleBackColor = True
        '
        'btn一括設定1
        '
        Me.btn一括設定1.Location = New System.Drawing.Point(222, 3)
        Me.btn一括設定1.Name = "btn一括設定1"
        Me.btn一括設定1.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定1.TabIndex = 499
        Me.btn一括設定1.Text = "一括設定"
        Me.btn一括設定1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lbl利用者名_月日)
        Me.Panel2.Controls.Add(Me.lbl介護保険サービス名称)
        Me.Panel2.Controls.Add(Me.lbl開始時間)
        Me.Panel2.Location = New System.Drawing.Point(26, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 33)
        Me.Panel2.TabIndex = 459
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(247, 274)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(52, 12)
        Me.Label44.TabIndex = 604
        Me.Label44.Text = "【飲み物】"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(152, 274)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(46, 12)
        Me.Label43.TabIndex = 603
        Me.Label43.Text = "【おやつ】"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(330, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(603, 12)
        Me.Label36.TabIndex = 602
        Me.Label36.Text = "┌------------------------------------　食事箋・食事連絡票情報　------------------------" & _
    "------------┐"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(792, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 12)
        Me.Label29.TabIndex = 601
        Me.Label29.Text = "備　　考"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(514, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 600
        Me.Label20.Text = "主食量"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(629, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 398
        Me.Label13.Text = "使用道具"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(563, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 397
        Me.Label12.Text = "副食形態"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(404, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 396
        Me.Label9.Text = "主食区分"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(337, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 395
        Me.Label8.Text = "食種区分"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(245, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 12)
        Me.Label5.TabIndex = 394
        Me.Label5.Text = "【お茶等】"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(201, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 393
        Me.Label4.Text = "【汁物】"
        '
        'cmb加減算6
        '
        Me.cmb加減算6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算6.FormattingEnabled = True
        Me.cmb加減算6.Location = New System.Drawing.Point(865, 6)
        Me.cmb加減算6.Name = "cmb加減算6"
        Me.cmb加減算6.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算6.TabIndex = 392
        Me.cmb加減算6.Tag = "担当者指定"
        '
        'cmb加減算5
        '
        Me.cmb加減算5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算5.FormattingEnabled = True
        Me.cmb加減算5.Location = New System.Drawing.Point(890, 5)
        Me.cmb加減算5.Name = "cmb加減算5"
        Me.cmb加減算5.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算5.TabIndex = 391
        Me.cmb加減算5.Tag = "担当者指定"
        '
        'cmb加減算4
        '
        Me.cmb加減算4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算4.FormattingEnabled = True
        Me.cmb加減算4.Location = New System.Drawing.Point(852, 2)
        Me.cmb加減算4.Name = "cmb加減算4"
        Me.cmb加減算4.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算4.TabIndex = 390
        Me.cmb加減算4.Tag = "担当者指定"
        '
        'cmb加減算3
        '
        Me.cmb加減算3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算3.FormattingEnabled = True
        Me.cmb加減算3.Location = New System.Drawing.Point(852, 10)
        Me.cmb加減算3.Name = "cmb加減算3"
        Me.cmb加減算3.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算3.TabIndex = 389
        Me.cmb加減算3.Tag = "担当者指定"
        '
        'cmb加減算2
        '
        Me.cmb加減算2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算2.FormattingEnabled = True
        Me.cmb加減算2.Location = New System.Drawing.Point(841, 5)
        Me.cmb加減算2.Name = "cmb加減算2"
        Me.cmb加減算2.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算2.TabIndex = 388
        Me.cmb加減算2.Tag = "担当者指定"
        '
        'cmb加減算1
        '
        Me.cmb加減算1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算1.FormattingEnabled = True
        Me.cmb加減算1.Location = New System.Drawing.Point(841, 9)
        Me.cmb加減算1.Name = "cmb加減算1"
        Me.cmb加減算1.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算1.TabIndex = 387
        Me.cmb加減算1.Tag = "担当者指定"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox4.Image = My.Resources.Resources.ネームプレート_5_実績
        Me.PictureBox4.Location = New System.Drawing.Point(25, 46)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(710, 54)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 462
        Me.PictureBox4.TabStop = False
        '
        'lbl年月_タイトル_年号
        '
        Me.lbl年月_タイトル_年号.AutoSize = True
        Me.lbl年月_タイトル_年号.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_年号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_年号.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_年号.Location = New System.Drawing.Point(8, 16)
        Me.lbl年月_タイトル_年号.Name = "lbl年月_タイトル_年号"
        Me.lbl年月_タイトル_年号.Size = New System.Drawing.Size(41, 15)
        Me.lbl年月_タイトル_年号.TabIndex = 472
        Me.lbl年月_タイトル_年号.Text = "平成"
        '
        'lbl年月_日
        '
        Me.lbl年月_日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_日.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_日.Location = New System.Drawing.Point(137, 11)
        Me.lbl年月_日.Name = "lbl年月_日"
        Me.lbl年月_日.Size = New System.Drawing.Size(34, 22)
        Me.lbl年月_日.TabIndex = 471
        Me.lbl年月_日.Text = "24"
        Me.lbl年月_日.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl年月_タイトル_日
        '
        Me.lbl年月_タイトル_日.AutoSize = True
        Me.lbl年月_タイトル_日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_日.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_日.Location = New System.Drawing.Point(165, 17)
        Me.lbl年月_タイトル_日.Name = "lbl年月_タイトル_日"
        Me.lbl年月_タイトル_日.Size = New System.Drawing.Size(24, 15)
        Me.lbl年月_タイトル_日.TabIndex = 470
        Me.lbl年月_タイトル_日.Text = "日"
        '
        'lbl年月_タイトル_月
        '
        Me.lbl年月_タイトル_月.AutoSize = True
        Me.lbl年月_タイトル_月.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_月.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_月.Location = New System.Drawing.Point(118, 17)
        Me.lbl年月_タイトル_月.Name = "lbl年月_タイトル_月"
        Me.lbl年月_タイトル_月.Size = New System.Drawing.Size(24, 15)
        Me.lbl年月_タイトル_月.TabIndex = 469
        Me.lbl年月_タイトル_月.Text = "月"
        '
        'lbl年月_月
        '
        Me.lbl年月_月.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_月.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_月.Location = New System.Drawing.Point(90, 11)
        Me.lbl年月_月.Name = "lbl年月_月"
        Me.lbl年月_月.Size = New System.Drawing.Size(34, 22)
        Me.lbl年月_月.TabIndex = 468
        Me.lbl年月_月.Text = "11"
        Me.lbl年月_月.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl年月_タイトル_年
        '
        Me.lbl年月_タイトル_年.AutoSize = True
        Me.lbl年月_タイトル_年.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_年.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_年.Location = New System.Drawing.Point(71, 17)
        Me.lbl年月_タイトル_年.Name = "lbl年月_タイトル_年"
        Me.lbl年月_タイトル_年.Size = New System.Drawing.Size(24, 15)
        Me.lbl年月_タイトル_年.TabIndex = 467
        Me.lbl年月_タイトル_年.Text = "年"
        '
        'lbl年月_曜日
        '
        Me.lbl年月_曜日.AutoSize = True
        Me.lbl年月_曜日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_曜日.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月_曜日.Location = New System.Drawing.Point(183, 19)
        Me.lbl年月_曜日.Name = "lbl年月_曜日"
        Me.lbl年月_曜日.Size = New System.Drawing.Size(52, 13)
        Me.lbl年月_曜日.TabIndex = 466
        Me.lbl年月_曜日.Text = "土曜日"
        '
        'lbl年月_年
        '
        Me.lbl年月_年.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_年.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_年.Location = New System.Drawing.Point(41, 11)
        Me.lbl年月_年.Name = "lbl年月_年"
        Me.lbl年月_年.Size = New System.Drawing.Size(34, 22)
        Me.lbl年月_年.TabIndex = 465
        Me.lbl年月_年.Text = "19"
        Me.lbl年月_年.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.PictureBox7.Image = My.Resources.Resources.名前欄_6実績長2
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(391, 38)
        Me.PictureBox7.TabIndex = 463
        Me.PictureBox7.TabStop = False
        '
        'zBase一括設定
        '
        Me.zBase一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase一括設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase一括設定.Controls.Add(Me.Label41)
        Me.zBase一括設定.Controls.Add(Me.Label40)
        Me.zBase一括設定.Controls.Add(Me.Label39)
        Me.zBase一括設定.Controls.Add(Me.Label38)
        Me.zBase一括設定.Controls.Add(Me.Label37)
        Me.zBase一括設定.Controls.Add(Me.lbl表示件数)
        Me.zBase一括設定.Location = New System.Drawing.Point(27, 576)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(949, 23)
        Me.zBase一括設定.TabIndex = 505
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(249, 6)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 12)
        Me.Label41.TabIndex = 589
        Me.Label41.Text = "100 ml"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(203, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 12)
        Me.Label40.TabIndex = 588
        Me.Label40.Text = "50 ml"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(155, 6)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 12)
        Me.Label39.TabIndex = 587
        Me.Label39.Text = "100 %"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(114, 6)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 586
        Me.Label38.Text = "60 %"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(2, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(107, 12)
        Me.Label37.TabIndex = 585
        Me.Label37.Text = "喫食率・平均喫飲量"
        '
        'radio一括解除
        '
        Me.radio一括解除.AutoSize = True
        Me.radio一括解除.Location = New System.Drawing.Point(187, 4)
        Me.radio一括解除.Name = "radio一括解除"
        Me.radio一括解除.Size = New System.Drawing.Size(71, 16)
        Me.radio一括解除.TabIndex = 545
        Me.radio一括解除.Text = "一括解除"
        Me.radio一括解除.UseVisualStyleBackColor = True
        '
        'radio一括設定
        '
        Me.radio一括設定.AutoSize = True
        Me.radio一括設定.Checked = True
        Me.radio一括設定.Location = New System.Drawing.Point(174, 3)
        Me.radio一括設定.Name = "radio一括設定"
        Me.radio一括設定.Size = New System.Drawing.Size(71, 16)
        Me.radio一括設定.TabIndex = 544
        Me.radio一括設定.TabStop = True
        Me.radio一括設定.Text = "一括設定"
        Me.radio一括設定.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(821, 46)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(74, 22)
        Me.btn印刷.TabIndex = 542
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(901, 46)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 541
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'lbl対象日
        '
        Me.lbl対象日.AutoSize = True
        Me.lbl対象日.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl対象日.Location = New System.Drawing.Point(399, 22)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 473
        Me.lbl対象日.Text = "対象日"
        '
        'zBase表示パネル
        '
        Me.zBase表示パネル.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.zBase表示パネル.Controls.Add(Me.lbl名)
        Me.zBase表示パネル.Controls.Add(Me.lbl姓)
        Me.zBase表示パネル.Controls.Add(Me.lbl名_かな)
        Me.zBase表示パネル.Controls.Add(Me.lbl姓_かな)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_年)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_曜日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_年)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_月)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_月)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_年号)
        Me.zBase表示パネル.Controls.Add(Me.lbl対象日)
        Me.zBase表示パネル.Controls.Add(Me.date対象年月日)
        Me.zBase表示パネル.Controls.Add(Me.PictureBox7)
        Me.zBase表示パネル.Location = New System.Drawing.Point(30, 53)
        Me.zBase表示パネル.Name = "zBase表示パネル"
        Me.zBase表示パネル.Size = New System.Drawing.Size(690, 35)
        Me.zBase表示パネル.TabIndex = 554
        '
        'lbl名
        '
        Me.lbl名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(119, 18)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(84, 16)
        Me.lbl名.TabIndex = 579
        Me.lbl名.Tag = ""
        '
        'lbl姓
        '
        Me.lbl姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(36, 18)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(82, 16)
        Me.lbl姓.TabIndex = 578
        Me.lbl姓.Tag = ""
        '
        'lbl名_かな
        '
        Me.lbl名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名_かな.Location = New System.Drawing.Point(119, 7)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(80, 12)
        Me.lbl名_かな.TabIndex = 577
        Me.lbl名_かな.Tag = ""
        '
        'lbl姓_かな
        '
        Me.lbl姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓_かな.Location = New System.Drawing.Point(37, 7)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(78, 12)
        Me.lbl姓_かな.TabIndex = 576
        Me.lbl姓_かな.Tag = ""
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.Location = New System.Drawing.Point(441, 17)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.TabIndex = 474
        Me.date対象年月日.Tag = ""
        '
        'MyBtn居宅
        '
        Me.MyBtn居宅._MyIs選択状態 = False
        Me.MyBtn居宅._Myツールチップ = ""
        Me.MyBtn居宅._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyBtn居宅._My文字列 = ""
        Me.MyBtn居宅._My文字列フォント = Nothing
        Me.MyBtn居宅._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtn居宅._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn居宅._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn居宅._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn居宅.Location = New System.Drawing.Point(125, 204)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(47, 16)
        Me.MyBtn居宅.TabIndex = 363
        Me.MyBtn居宅.Tag = "居宅ボタン"
        '
        'MyBtn予防
        '
        Me.MyBtn予防._MyIs選択状態 = False
        Me.MyBtn予防._Myツールチップ = ""
        Me.MyBtn予防._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._My文字列フォント = Nothing
        Me.MyBtn予防._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtn予防._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn予防._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn予防._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn予防.Location = New System.Drawing.Point(729, 12)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn予防.TabIndex = 364
        Me.MyBtn予防.Tag = "予防ボタン"
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl基準年月.Location = New System.Drawing.Point(428, 73)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(53, 12)
        Me.lbl基準年月.TabIndex = 520
        Me.lbl基準年月.Text = "基準年月"
        '
        'cmb基準年月
        '
        Me.cmb基準年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb基準年月.DropDownHeight = 92
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.DropDownWidth = 110
        Me.cmb基準年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.IntegralHeight = False
        Me.cmb基準年月.Location = New System.Drawing.Point(484, 68)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(94, 20)
        Me.cmb基準年月.TabIndex = 519
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'btn種類_99
        '
        Me.btn種類_99._MyIs選択状態 = False
        Me.btn種類_99._Myツールチップ = ""
        Me.btn種類_99._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_99._Myボタンタイプ = FCLib.en.ButtonType.CheckBox
        Me.btn種類_99._My文字列 = "保険外"
        Me.btn種類_99._My文字列フォント = Nothing
        Me.btn種類_99._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn種類_99._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn種類_99._My無効_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn種類_99._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_99._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._My通常_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_99._My選択中_文字色 = System.Drawing.Color.White
        Me.btn種類_99._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_99.Location = New System.Drawing.Point(852, 6)
        Me.btn種類_99.Name = "btn種類_99"
        Me.btn種類_99.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_99.TabIndex = 559
        '
        'btn夜間訪問71
        '
        Me.btn夜間訪問71._MyIs選択状態 = False
        Me.btn夜間訪問71._Myツールチップ = ""
        Me.btn夜間訪問71._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn夜間訪問71._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn夜間訪問71._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn夜間訪問71._My文字列 = "夜間訪問"
        Me.btn夜間訪問71._My文字列フォント = Nothing
        Me.btn夜間訪問71._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn夜間訪問71._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn夜間訪問71._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn夜間訪問71._My無効_表面色 = System.Drawing.Color.White
        Me.btn夜間訪問71._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn夜間訪問71._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn夜間訪問71._My通常_文字色 = System.Drawing.Color.Black
        Me.btn夜間訪問71._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn夜間訪問71._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn夜間訪問71._My選択中_文字色 = System.Drawing.Color.White
        Me.btn夜間訪問71._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn夜間訪問71.Location = New System.Drawing.Point(831, 10)
        Me.btn夜間訪問71.Name = "btn夜間訪問71"
        Me.btn夜間訪問71.Size = New System.Drawing.Size(56, 18)
        Me.btn夜間訪問71.TabIndex = 552
        '
        'btn療養管理31
        '
        Me.btn療養管理31._MyIs選択状態 = False
        Me.btn療養管理31._Myツールチップ = ""
        Me.btn療養管理31._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn療養管理31._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn療養管理31._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn療養管理31._My文字列 = "療養管理"
        Me.btn療養管理31._My文字列フォント = Nothing
        Me.btn療養管理31._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn療養管理31._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn療養管理31._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn療養管理31._My無効_表面色 = System.Drawing.Color.White
        Me.btn療養管理31._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btn療養管理31._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn療養管理31._My通常_文字色 = System.Drawing.Color.Black
        Me.btn療養管理31._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btn療養管理31._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn療養管理31._My選択中_文字色 = System.Drawing.Color.White
        Me.btn療養管理31._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn療養管理31.Location = New System.Drawing.Point(852, 8)
        Me.btn療養管理31.Name = "btn療養管理31"
        Me.btn療養管理31.Size = New System.Drawing.Size(56, 18)
        Me.btn療養管理31.TabIndex = 551
        '
        'btn認知通所72
        '
        Me.btn認知通所72._MyIs選択状態 = False
        Me.btn認知通所72._Myツールチップ = ""
        Me.btn認知通所72._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn認知通所72._My文字列 = "認知通所"
        Me.btn認知通所72._My文字列フォント = Nothing
        Me.btn認知通所72._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn認知通所72._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn認知通所72._My無効_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn認知通所72._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My通常_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn認知通所72._My選択中_文字色 = System.Drawing.Color.White
        Me.btn認知通所72._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn認知通所72.Location = New System.Drawing.Point(818, 7)
        Me.btn認知通所72.Name = "btn認知通所72"
        Me.btn認知通所72.Size = New System.Drawing.Size(56, 18)
        Me.btn認知通所72.TabIndex = 550
        '
        'btn福祉用具17
        '
        Me.btn福祉用具17._MyIs選択状態 = False
        Me.btn福祉用具17._Myツールチップ = ""
        Me.btn福祉用具17._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具17._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn福祉用具17._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn福祉用具17._My文字列 = "福祉用具"
        Me.btn福祉用具17._My文字列フォント = Nothing
        Me.btn福祉用具17._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn福祉用具17._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具17._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn福祉用具17._My無効_表面色 = System.Drawing.Color.White
        Me.btn福祉用具17._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btn福祉用具17._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn福祉用具17._My通常_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具17._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btn福祉用具17._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn福祉用具17._My選択中_文字色 = System.Drawing.Color.White
        Me.btn福祉用具17._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn福祉用具17.Location = New System.Drawing.Point(831, 5)
        Me.btn福祉用具17.Name = "btn福祉用具17"
        Me.btn福祉用具17.Size = New System.Drawing.Size(56, 18)
        Me.btn福祉用具17.TabIndex = 549
        '
        'btn通所リハ16
        '
        Me.btn通所リハ16._MyIs選択状態 = False
        Me.btn通所リハ16._Myツールチップ = ""
        Me.btn通所リハ16._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn通所リハ16._My文字列 = "通所リハ"
        Me.btn通所リハ16._My文字列フォント = Nothing
        Me.btn通所リハ16._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn通所リハ16._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所リハ16._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn通所リハ16._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所リハ16._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.btn通所リハ16._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所リハ16._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所リハ16._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所リハ16.Location = New System.Drawing.Point(821, 8)
        Me.btn通所リハ16.Name = "btn通所リハ16"
        Me.btn通所リハ16.Size = New System.Drawing.Size(56, 18)
        Me.btn通所リハ16.TabIndex = 548
        '
        'btn通所介護15
        '
        Me.btn通所介護15._MyIs選択状態 = False
        Me.btn通所介護15._Myツールチップ = ""
        Me.btn通所介護15._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn通所介護15._My文字列 = "通所介護"
        Me.btn通所介護15._My文字列フォント = Nothing
        Me.btn通所介護15._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn通所介護15._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所介護15._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn通所介護15._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所介護15._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所介護15._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所介護15.Location = New System.Drawing.Point(799, 9)
        Me.btn通所介護15.Name = "btn通所介護15"
        Me.btn通所介護15.Size = New System.Drawing.Size(56, 18)
        Me.btn通所介護15.TabIndex = 547
        '
        'btn訪問リハ14
        '
        Me.btn訪問リハ14._MyIs選択状態 = False
        Me.btn訪問リハ14._Myツールチップ = ""
        Me.btn訪問リハ14._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問リハ14._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問リハ14._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn訪問リハ14._My文字列 = "訪問リハ"
        Me.btn訪問リハ14._My文字列フォント = Nothing
        Me.btn訪問リハ14._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn訪問リハ14._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問リハ14._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問リハ14._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問リハ14._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.btn訪問リハ14._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn訪問リハ14._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問リハ14._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.btn訪問リハ14._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問リハ14._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問リハ14._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問リハ14.Location = New System.Drawing.Point(852, 5)
        Me.btn訪問リハ14.Name = "btn訪問リハ14"
        Me.btn訪問リハ14.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問リハ14.TabIndex = 546
        '
        'btn訪問看護13
        '
        Me.btn訪問看護13._MyIs選択状態 = False
        Me.btn訪問看護13._Myツールチップ = ""
        Me.btn訪問看護13._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護13._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護13._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn訪問看護13._My文字列 = "訪問看護"
        Me.btn訪問看護13._My文字列フォント = Nothing
        Me.btn訪問看護13._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn訪問看護13._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護13._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問看護13._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問看護13._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btn訪問看護13._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btn訪問看護13._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護13._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btn訪問看護13._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護13._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護13._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護13.Location = New System.Drawing.Point(852, 9)
        Me.btn訪問看護13.Name = "btn訪問看護13"
        Me.btn訪問看護13.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問看護13.TabIndex = 545
        '
        'btn訪問入浴12
        '
        Me.btn訪問入浴12._MyIs選択状態 = False
        Me.btn訪問入浴12._Myツールチップ = ""
        Me.btn訪問入浴12._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問入浴12._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問入浴12._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn訪問入浴12._My文字列 = "訪問入浴"
        Me.btn訪問入浴12._My文字列フォント = Nothing
        Me.btn訪問入浴12._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn訪問入浴12._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問入浴12._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問入浴12._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問入浴12._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn訪問入浴12._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn訪問入浴12._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問入浴12._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn訪問入浴12._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問入浴12._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問入浴12._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問入浴12.Location = New System.Drawing.Point(838, 9)
        Me.btn訪問入浴12.Name = "btn訪問入浴12"
        Me.btn訪問入浴12.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問入浴12.TabIndex = 544
        '
        'btn訪問介護11
        '
        Me.btn訪問介護11._MyIs選択状態 = False
        Me.btn訪問介護11._Myツールチップ = ""
        Me.btn訪問介護11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問介護11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問介護11._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.btn訪問介護11._My文字列 = "訪問介護"
        Me.btn訪問介護11._My文字列フォント = Nothing
        Me.btn訪問介護11._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn訪問介護11._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問介護11._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問介護11._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問介護11._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn訪問介護11._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn訪問介護11._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問介護11._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn訪問介護11._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問介護11._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問介護11._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問介護11.Location = New System.Drawing.Point(807, 11)
        Me.btn訪問介護11.Name = "btn訪問介護11"
        Me.btn訪問介護11.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問介護11.TabIndex = 543
        '
        'btn月別表示_利用者毎
        '
        Me.btn月別表示_利用者毎._MyIs選択状態 = False
        Me.btn月別表示_利用者毎._Myツールチップ = ""
        Me.btn月別表示_利用者毎._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月別表示_利用者毎._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_利用者毎._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_利用者毎._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_利用者毎._Myボタンタイプ = FCLib.en.ButtonType.PushButton
        Me.btn月別表示_利用者毎._My文字列 = "月別表示（利用者毎）"
        Me.btn月別表示_利用者毎._My文字列フォント = Nothing
        Me.btn月別表示_利用者毎._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn月別表示_利用者毎._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_表面色 = System.Drawing.Color.White
        Me.btn月別表示_利用者毎._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_利用者毎._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_利用者毎._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_利用者毎._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_利用者毎._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月別表示_利用者毎._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月別表示_利用者毎.Location = New System.Drawing.Point(799, 4)
        Me.btn月別表示_利用者毎.Name = "btn月別表示_利用者毎"
        Me.btn月別表示_利用者毎.Size = New System.Drawing.Size(144, 22)
        Me.btn月別表示_利用者毎.TabIndex = 530
        '
        'btn月別表示_日付毎
        '
        Me.btn月別表示_日付毎._MyIs選択状態 = False
        Me.btn月別表示_日付毎._Myツールチップ = ""
        Me.btn月別表示_日付毎._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月別表示_日付毎._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_日付毎._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_日付毎._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_日付毎._Myボタンタイプ = FCLib.en.ButtonType.PushButton
        Me.btn月別表示_日付毎._My文字列 = "月別表示（日付毎）"
        Me.btn月別表示_日付毎._My文字列フォント = Nothing
        Me.btn月別表示_日付毎._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn月別表示_日付毎._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_表面色 = System.Drawing.Color.White
        Me.btn月別表示_日付毎._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_日付毎._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_日付毎._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_日付毎._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_日付毎._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月別表示_日付毎._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月別表示_日付毎.Location = New System.Drawing.Point(796, 8)
        Me.btn月別表示_日付毎.Name = "btn月別表示_日付毎"
        Me.btn月別表示_日付毎.Size = New System.Drawing.Size(144, 22)
        Me.btn月別表示_日付毎.TabIndex = 529
        '
        'btn日付別設定_全利用者
        '
        Me.btn日付別設定_全利用者._MyIs選択状態 = True
        Me.btn日付別設定_全利用者._Myツールチップ = ""
        Me.btn日付別設定_全利用者._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn日付別設定_全利用者._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日付別設定_全利用者._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn日付別設定_全利用者._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日付別設定_全利用者._Myボタンタイプ = FCLib.en.ButtonType.PushButton
        Me.btn日付別設定_全利用者._My文字列 = "一覧設定"
        Me.btn日付別設定_全利用者._My文字列フォント = Nothing
        Me.btn日付別設定_全利用者._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn日付別設定_全利用者._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日付別設定_全利用者._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定_全利用者._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn日付別設定_全利用者._My無効_表面色 = System.Drawing.Color.White
        Me.btn日付別設定_全利用者._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日付別設定_全利用者._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定_全利用者._My通常_文字色 = System.Drawing.Color.Black
        Me.btn日付別設定_全利用者._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日付別設定_全利用者._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定_全利用者._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日付別設定_全利用者._My選択中_文字色 = System.Drawing.Color.White
        Me.btn日付別設定_全利用者._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn日付別設定_全利用者.Location = New System.Drawing.Point(39, 105)
        Me.btn日付別設定_全利用者.Name = "btn日付別設定_全利用者"
        Me.btn日付別設定_全利用者.Size = New System.Drawing.Size(180, 22)
        Me.btn日付別設定_全利用者.TabIndex = 528
        '
        'btn利用者別設定_基準年月
        '
        Me.btn利用者別設定_基準年月._MyIs選択状態 = False
        Me.btn利用者別設定_基準年月._Myツールチップ = ""
        Me.btn利用者別設定_基準年月._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別設定_基準年月._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定_基準年月._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定_基準年月._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定_基準年月._Myボタンタイプ = FCLib.en.ButtonType.PushButton
        Me.btn利用者別設定_基準年月._My文字列 = "利用者別設定"
        Me.btn利用者別設定_基準年月._My文字列フォント = Nothing
        Me.btn利用者別設定_基準年月._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn利用者別設定_基準年月._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定_基準年月._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定_基準年月._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn利用者別設定_基準年月._My無効_表面色 = System.Drawing.Color.White
        Me.btn利用者別設定_基準年月._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定_基準年月._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定_基準年月._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定_基準年月._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定_基準年月._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定_基準年月._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定_基準年月._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別設定_基準年月._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別設定_基準年月.Location = New System.Drawing.Point(225, 105)
        Me.btn利用者別設定_基準年月.Name = "btn利用者別設定_基準年月"
        Me.btn利用者別設定_基準年月.Size = New System.Drawing.Size(180, 22)
        Me.btn利用者別設定_基準年月.TabIndex = 527
        '
        'My一覧SelectList_日常業務_付帯1
        '
        Me.My一覧SelectList_日常業務_付帯1._Button_X = 0
        Me.My一覧SelectList_日常業務_付帯1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.My一覧SelectList_日常業務_付帯1.Location = New System.Drawing.Point(27, 204)
        Me.My一覧SelectList_日常業務_付帯1.Name = "My一覧SelectList_日常業務_付帯1"
        Me.My一覧SelectList_日常業務_付帯1.Size = New System.Drawing.Size(949, 374)
        Me.My一覧SelectList_日常業務_付帯1.TabIndex = 553
        '
        'dateその他日付
        '
        Me.dateその他日付._MyIsボタン表示 = True
        Me.dateその他日付._My日付 = New Date(CType(0, Long))
        Me.dateその他日付.BackColor = System.Drawing.Color.White
        Me.dateその他日付.Location = New System.Drawing.Point(472, 6)
        Me.dateその他日付.Name = "dateその他日付"
        Me.dateその他日付.Size = New System.Drawing.Size(125, 19)
        Me.dateその他日付.TabIndex = 581
        Me.dateその他日付.Tag = ""
        '
        'lblその他日付
        '
        Me.lblその他日付.AutoSize = True
        Me.lblその他日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lblその他日付.Location = New System.Drawing.Point(427, 10)
        Me.lblその他日付.Name = "lblその他日付"
        Me.lblその他日付.Size = New System.Drawing.Size(41, 12)
        Me.lblその他日付.TabIndex = 582
        Me.lblその他日付.Text = "退院日"
        '
        'MyButton1
        '
        Me.MyButton1._MyIs選択状態 = True
        Me.MyButton1._Myツールチップ = ""
        Me.MyButton1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton1._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton1._My文字列 = "○"
        Me.MyButton1._My文字列フォント = Nothing
        Me.MyButton1._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton1._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton1._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton1.Location = New System.Drawing.Point(175, 204)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(47, 16)
        Me.MyButton1.TabIndex = 584
        Me.MyButton1.Tag = "居宅ボタン"
        '
        'MyButton2
        '
        Me.MyButton2._MyIs選択状態 = True
        Me.MyButton2._Myツールチップ = ""
        Me.MyButton2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton2._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton2._My文字列 = "100 ml"
        Me.MyButton2._My文字列フォント = Nothing
        Me.MyButton2._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton2._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton2._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton2._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton2.Location = New System.Drawing.Point(225, 204)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(47, 16)
        Me.MyButton2.TabIndex = 585
        Me.MyButton2.Tag = "居宅ボタン"
        '
        'MyButton3
        '
        Me.MyButton3._MyIs選択状態 = True
        Me.MyButton3._Myツールチップ = ""
        Me.MyButton3._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton3._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton3._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton3._My文字列 = "100 ml"
        Me.MyButton3._My文字列フォント = Nothing
        Me.MyButton3._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton3._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton3._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton3._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton3._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton3._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton3._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton3.Location = New System.Drawing.Point(275, 204)
        Me.MyButton3.Name = "MyButton3"
        Me.MyButton3.Size = New System.Drawing.Size(47, 16)
        Me.MyButton3.TabIndex = 586
        Me.MyButton3.Tag = "居宅ボタン"
        '
        'MyButton4
        '
        Me.MyButton4._MyIs選択状態 = True
        Me.MyButton4._Myツールチップ = ""
        Me.MyButton4._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton4._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton4._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton4._My文字列 = "150 ml"
        Me.MyButton4._My文字列フォント = Nothing
        Me.MyButton4._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton4._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton4._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton4._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton4._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton4._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton4._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton4.Location = New System.Drawing.Point(275, 221)
        Me.MyButton4.Name = "MyButton4"
        Me.MyButton4.Size = New System.Drawing.Size(47, 16)
        Me.MyButton4.TabIndex = 590
        Me.MyButton4.Tag = "居宅ボタン"
        '
        'MyButton5
        '
        Me.MyButton5._MyIs選択状態 = True
        Me.MyButton5._Myツールチップ = ""
        Me.MyButton5._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton5._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton5._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton5._My文字列 = "×"
        Me.MyButton5._My文字列フォント = Nothing
        Me.MyButton5._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton5._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton5._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton5._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton5._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton5._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton5._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton5._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton5.Location = New System.Drawing.Point(225, 221)
        Me.MyButton5.Name = "MyButton5"
        Me.MyButton5.Size = New System.Drawing.Size(47, 16)
        Me.MyButton5.TabIndex = 589
        Me.MyButton5.Tag = "居宅ボタン"
        '
        'MyButton6
        '
        Me.MyButton6._MyIs選択状態 = False
        Me.MyButton6._Myツールチップ = ""
        Me.MyButton6._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton6._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton6._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton6._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton6._My文字列 = ""
        Me.MyButton6._My文字列フォント = Nothing
        Me.MyButton6._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton6._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton6._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton6._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton6._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton6._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton6._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton6._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton6._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton6._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton6.Location = New System.Drawing.Point(175, 221)
        Me.MyButton6.Name = "MyButton6"
        Me.MyButton6.Size = New System.Drawing.Size(47, 16)
        Me.MyButton6.TabIndex = 588
        Me.MyButton6.Tag = "居宅ボタン"
        '
        'MyButton7
        '
        Me.MyButton7._MyIs選択状態 = True
        Me.MyButton7._Myツールチップ = ""
        Me.MyButton7._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton7._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton7._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton7._My文字列 = "3/5"
        Me.MyButton7._My文字列フォント = Nothing
        Me.MyButton7._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton7._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton7._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton7._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton7._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton7._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton7._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton7._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton7.Location = New System.Drawing.Point(125, 221)
        Me.MyButton7.Name = "MyButton7"
        Me.MyButton7.Size = New System.Drawing.Size(47, 16)
        Me.MyButton7.TabIndex = 587
        Me.MyButton7.Tag = "居宅ボタン"
        '
        'MyButton8
        '
        Me.MyButton8._MyIs選択状態 = True
        Me.MyButton8._Myツールチップ = ""
        Me.MyButton8._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton8._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton8._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton8._My文字列 = "50 ml"
        Me.MyButton8._My文字列フォント = Nothing
        Me.MyButton8._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton8._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton8._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton8._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton8._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton8._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton8._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton8._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton8.Location = New System.Drawing.Point(275, 238)
        Me.MyButton8.Name = "MyButton8"
        Me.MyButton8.Size = New System.Drawing.Size(47, 16)
        Me.MyButton8.TabIndex = 594
        Me.MyButton8.Tag = "居宅ボタン"
        '
        'MyButton9
        '
        Me.MyButton9._MyIs選択状態 = False
        Me.MyButton9._Myツールチップ = ""
        Me.MyButton9._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton9._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton9._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton9._My文字列 = ""
        Me.MyButton9._My文字列フォント = Nothing
        Me.MyButton9._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton9._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton9._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton9._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton9._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton9._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton9._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton9._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton9.Location = New System.Drawing.Point(225, 238)
        Me.MyButton9.Name = "MyButton9"
        Me.MyButton9.Size = New System.Drawing.Size(47, 16)
        Me.MyButton9.TabIndex = 593
        Me.MyButton9.Tag = "居宅ボタン"
        '
        'MyButton10
        '
        Me.MyButton10._MyIs選択状態 = False
        Me.MyButton10._Myツールチップ = ""
        Me.MyButton10._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton10._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton10._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton10._My文字列 = ""
        Me.MyButton10._My文字列フォント = Nothing
        Me.MyButton10._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton10._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton10._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton10._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton10._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton10._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton10._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton10._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton10.Location = New System.Drawing.Point(175, 238)
        Me.MyButton10.Name = "MyButton10"
        Me.MyButton10.Size = New System.Drawing.Size(47, 16)
        Me.MyButton10.TabIndex = 592
        Me.MyButton10.Tag = "居宅ボタン"
        '
        'MyButton11
        '
        Me.MyButton11._MyIs選択状態 = False
        Me.MyButton11._Myツールチップ = ""
        Me.MyButton11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton11._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton11._My文字列 = ""
        Me.MyButton11._My文字列フォント = Nothing
        Me.MyButton11._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton11._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton11._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton11._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton11._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton11._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton11._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton11._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton11.Location = New System.Drawing.Point(125, 238)
        Me.MyButton11.Name = "MyButton11"
        Me.MyButton11.Size = New System.Drawing.Size(47, 16)
        Me.MyButton11.TabIndex = 591
        Me.MyButton11.Tag = "居宅ボタン"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(653, 223)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 12)
        Me.Label15.TabIndex = 598
        Me.Label15.Text = "フォーク（小）"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(597, 223)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 597
        Me.Label16.Text = "一口大"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(414, 223)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 12)
        Me.Label17.TabIndex = 596
        Me.Label17.Text = "七部粥：パン粥ミキサー"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(364, 223)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 595
        Me.Label18.Text = "療養食"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(556, 223)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 599
        Me.Label19.Text = "小"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(556, 206)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 604
        Me.Label21.Text = "中"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(653, 206)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 12)
        Me.Label22.TabIndex = 603
        Me.Label22.Text = "フォーク（小）"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(597, 206)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 12)
        Me.Label23.TabIndex = 602
        Me.Label23.Text = "一口大"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(421, 206)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 12)
        Me.Label24.TabIndex = 601
        Me.Label24.Text = "ご飯　：パン粥"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(364, 206)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 12)
        Me.Label25.TabIndex = 600
        Me.Label25.Text = "普通食"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(31, 205)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 12)
        Me.Label26.TabIndex = 605
        Me.Label26.Text = "平成　太郎"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Green
        Me.Label27.Location = New System.Drawing.Point(31, 222)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 12)
        Me.Label27.TabIndex = 606
        Me.Label27.Text = "鈴木　太郎"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(31, 240)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 607
        Me.Label28.Text = "高橋　太郎"
        '
        'grp検索条件
        '
        Me.grp検索条件.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp検索条件.Controls.Add(Me.MyButton15)
        Me.grp検索条件.Controls.Add(Me.MyButton16)
        Me.grp検索条件.Controls.Add(Me.CheckBox4)
        Me.grp検索条件.Controls.Add(Me.MyButton12)
        Me.grp検索条件.Controls.Add(Me.MyButton13)
        Me.grp検索条件.Controls.Add(Me.MyButton14)
        Me.grp検索条件.Controls.Add(Me.MyDate1)
        Me.grp検索条件.Controls.Add(Me.Label35)
        Me.grp検索条件.Controls.Add(Me.cmb建物区分)
        Me.grp検索条件.Controls.Add(Me.CheckBox1)
        Me.grp検索条件.Controls.Add(Me.CheckBox2)
        Me.grp検索条件.Controls.Add(Me.CheckBox3)
        Me.grp検索条件.Location = New System.Drawing.Point(26, 126)
        Me.grp検索条件.Name = "grp検索条件"
        Me.grp検索条件.Size = New System.Drawing.Size(949, 40)
        Me.grp検索条件.TabIndex = 608
        Me.grp検索条件.TabStop = False
        '
        'MyButton15
        '
        Me.MyButton15._MyIs選択状態 = False
        Me.MyButton15._Myツールチップ = ""
        Me.MyButton15._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton15._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton15._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton15._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton15._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton15._My文字列 = "夕食"
        Me.MyButton15._My文字列フォント = Nothing
        Me.MyButton15._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton15._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton15._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton15._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton15._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton15._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton15._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton15._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton15._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton15._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton15._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton15._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton15._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton15.Location = New System.Drawing.Point(430, 15)
        Me.MyButton15.Name = "MyButton15"
        Me.MyButton15.Size = New System.Drawing.Size(59, 18)
        Me.MyButton15.TabIndex = 600
        Me.MyButton15.Tag = "居宅ボタン"
        '
        'MyButton16
        '
        Me.MyButton16._MyIs選択状態 = False
        Me.MyButton16._Myツールチップ = ""
        Me.MyButton16._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton16._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton16._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton16._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton16._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton16._My文字列 = "pmおやつ"
        Me.MyButton16._My文字列フォント = Nothing
        Me.MyButton16._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton16._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton16._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton16._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton16._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton16._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton16._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton16._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton16._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton16._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton16._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton16._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton16._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton16.Location = New System.Drawing.Point(368, 15)
        Me.MyButton16.Name = "MyButton16"
        Me.MyButton16.Size = New System.Drawing.Size(59, 18)
        Me.MyButton16.TabIndex = 599
        Me.MyButton16.Tag = "居宅ボタン"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox4.Location = New System.Drawing.Point(496, 17)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox4.TabIndex = 598
        Me.CheckBox4.Text = "未入力のみ表示（中止を除く）"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'MyButton12
        '
        Me.MyButton12._MyIs選択状態 = False
        Me.MyButton12._Myツールチップ = ""
        Me.MyButton12._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton12._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton12._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton12._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton12._My文字列 = "昼食"
        Me.MyButton12._My文字列フォント = Nothing
        Me.MyButton12._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton12._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton12._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton12._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton12._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton12._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton12._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton12._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton12._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton12._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton12.Location = New System.Drawing.Point(306, 15)
        Me.MyButton12.Name = "MyButton12"
        Me.MyButton12.Size = New System.Drawing.Size(59, 18)
        Me.MyButton12.TabIndex = 597
        Me.MyButton12.Tag = "居宅ボタン"
        '
        'MyButton13
        '
        Me.MyButton13._MyIs選択状態 = False
        Me.MyButton13._Myツールチップ = ""
        Me.MyButton13._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton13._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton13._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton13._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton13._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton13._My文字列 = "amおやつ"
        Me.MyButton13._My文字列フォント = Nothing
        Me.MyButton13._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton13._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton13._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton13._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton13._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton13._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton13._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton13._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton13._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton13._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton13._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton13._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton13._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton13.Location = New System.Drawing.Point(244, 15)
        Me.MyButton13.Name = "MyButton13"
        Me.MyButton13.Size = New System.Drawing.Size(59, 18)
        Me.MyButton13.TabIndex = 596
        Me.MyButton13.Tag = "居宅ボタン"
        '
        'MyButton14
        '
        Me.MyButton14._MyIs選択状態 = True
        Me.MyButton14._Myツールチップ = ""
        Me.MyButton14._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton14._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton14._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton14._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton14._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton14._My文字列 = "朝食"
        Me.MyButton14._My文字列フォント = Nothing
        Me.MyButton14._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton14._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton14._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton14._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton14._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton14._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton14._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton14._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton14._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton14._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton14._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton14._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton14._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton14.Location = New System.Drawing.Point(182, 15)
        Me.MyButton14.Name = "MyButton14"
        Me.MyButton14.Size = New System.Drawing.Size(59, 18)
        Me.MyButton14.TabIndex = 595
        Me.MyButton14.Tag = "居宅ボタン"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(52, 15)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 581
        Me.MyDate1.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(10, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 580
        Me.Label35.Text = "対象日"
        '
        'cmb建物区分
        '
        Me.cmb建物区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb建物区分.FormattingEnabled = True
        Me.cmb建物区分.Location = New System.Drawing.Point(843, 14)
        Me.cmb建物区分.Name = "cmb建物区分"
        Me.cmb建物区分.Size = New System.Drawing.Size(96, 20)
        Me.cmb建物区分.TabIndex = 579
        Me.cmb建物区分.Tag = "担当者指定"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(679, 17)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 567
        Me.CheckBox1.Text = "通所"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(730, 17)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(58, 16)
        Me.CheckBox2.TabIndex = 568
        Me.CheckBox2.Text = "ショート"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox3.Location = New System.Drawing.Point(791, 17)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox3.TabIndex = 569
        Me.CheckBox3.Text = "入所"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'zBase担当者指定
        '
        Me.zBase担当者指定.Controls.Add(Me.btn一括設定6)
        Me.zBase担当者指定.Controls.Add(Me.btn一括設定5)
        Me.zBase担当者指定.Controls.Add(Me.lbl画面別_対象XX件数)
        Me.zBase担当者指定.Controls.Add(Me.btn一括設定4)
        Me.zBase担当者指定.Controls.Add(Me.btn一括設定3)
        Me.zBase担当者指定.Controls.Add(Me.btn一括設定2)
        Me.zBase担当者指定.Controls.Add(Me.btn一括設定1)
        Me.zBase担当者指定.Controls.Add(Me.Label30)
        Me.zBase担当者指定.Controls.Add(Me.radio一括解除)
        Me.zBase担当者指定.Controls.Add(Me.ComboBox2)
        Me.zBase担当者指定.Controls.Add(Me.radio一括設定)
        Me.zBase担当者指定.Controls.Add(Me.Label31)
        Me.zBase担当者指定.Controls.Add(Me.Label32)
        Me.zBase担当者指定.Controls.Add(Me.ComboBox1)
        Me.zBase担当者指定.Controls.Add(Me.Label33)
        Me.zBase担当者指定.Controls.Add(Me.lbl担当者_支援事業者)
        Me.zBase担当者指定.Controls.Add(Me.cmb担当者)
        Me.zBase担当者指定.Location = New System.Drawing.Point(501, 4)
        Me.zBase担当者指定.Name = "zBase担当者指定"
        Me.zBase担当者指定.Size = New System.Drawing.Size(475, 25)
        Me.zBase担当者指定.TabIndex = 370
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(319, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 373
        Me.Label30.Text = "食事形態"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(372, 2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(96, 20)
        Me.ComboBox2.TabIndex = 372
        Me.ComboBox2.Tag = "担当者指定"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(216, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 371
        Me.Label31.Text = "七部粥"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(160, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 370
        Me.Label32.Text = "主食区分"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(213, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(96, 20)
        Me.ComboBox1.TabIndex = 369
        Me.ComboBox1.Tag = "担当者指定"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(57, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 368
        Me.Label33.Text = "腎臓病食"
        '
        'lbl担当者_支援事業者
        '
        Me.lbl担当者_支援事業者.AutoSize = True
        Me.lbl担当者_支援事業者.Location = New System.Drawing.Point(1, 6)
        Me.lbl担当者_支援事業者.Name = "lbl担当者_支援事業者"
        Me.lbl担当者_支援事業者.Size = New System.Drawing.Size(53, 12)
        Me.lbl担当者_支援事業者.TabIndex = 285
        Me.lbl担当者_支援事業者.Text = "食種区分"
        '
        'cmb担当者
        '
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(54, 2)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(96, 20)
        Me.cmb担当者.TabIndex = 284
        Me.cmb担当者.Tag = "担当者指定"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(617, 240)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 12)
        Me.Label34.TabIndex = 609
        Me.Label34.Text = "中止（食止め）"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(741, 206)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(170, 12)
        Me.Label42.TabIndex = 610
        Me.Label42.Text = "ご飯の際は小さめのおにぎりを２個..."
        '
        'MyButton18
        '
        Me.MyButton18._MyIs選択状態 = True
        Me.MyButton18._Myツールチップ = ""
        Me.MyButton18._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton18._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton18._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton18._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton18._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton18._My文字列 = "100 ml"
        Me.MyButton18._My文字列フォント = Nothing
        Me.MyButton18._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton18._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton18._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton18._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton18._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton18._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton18._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton18._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton18._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton18._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton18._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton18._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton18._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton18.Location = New System.Drawing.Point(225, 289)
        Me.MyButton18.Name = "MyButton18"
        Me.MyButton18.Size = New System.Drawing.Size(97, 16)
        Me.MyButton18.TabIndex = 613
        Me.MyButton18.Tag = "居宅ボタン"
        '
        'MyButton19
        '
        Me.MyButton19._MyIs選択状態 = True
        Me.MyButton19._Myツールチップ = ""
        Me.MyButton19._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton19._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton19._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton19._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton19._Myボタンタイプ = FCLib.en.ButtonType.GUI
        Me.MyButton19._My文字列 = "○"
        Me.MyButton19._My文字列フォント = Nothing
        Me.MyButton19._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyButton19._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton19._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton19._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton19._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton19._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton19._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton19._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton19._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton19._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton19._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton19._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton19._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton19.Location = New System.Drawing.Point(125, 289)
        Me.MyButton19.Name = "MyButton19"
        Me.MyButton19.Size = New System.Drawing.Size(97, 16)
        Me.MyButton19.TabIndex = 612
        Me.MyButton19.Tag = "居宅ボタン"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(712, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(245, 12)
        Me.Label2.TabIndex = 614
        Me.Label2.Text = "--------------------------------------->"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(360, 240)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(245, 12)
        Me.Label45.TabIndex = 615
        Me.Label45.Text = "<---------------------------------------"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(304, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(22, 12)
        Me.Label46.TabIndex = 616
        Me.Label46.Text = "メモ"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(331, 223)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(25, 12)
        Me.Label47.TabIndex = 617
        Me.Label47.Text = "有り"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(160, 536)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 618
        Me.Label48.Text = "60 %"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(253, 536)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 12)
        Me.Label49.TabIndex = 619
        Me.Label49.Text = "100 ml"
        '
        'f日常生活_食事摂取
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.MyButton18)
        Me.Controls.Add(Me.MyButton19)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.grp検索条件)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.zBase担当者指定)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.MyButton8)
        Me.Controls.Add(Me.MyButton9)
        Me.Controls.Add(Me.cmb加減算6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.MyButton10)
        Me.Controls.Add(Me.cmb加減算5)
        Me.Controls.Add(Me.MyButton11)
        Me.Controls.Add(Me.cmb加減算4)
        Me.Controls.Add(Me.MyButton4)
        Me.Controls.Add(Me.MyButton5)
        Me.Controls.Add(Me.cmb加減算3)
        Me.Controls.Add(Me.MyButton6)
        Me.Controls.Add(Me.MyButton7)
        Me.Controls.Add(Me.MyButton3)
        Me.Controls.Add(Me.cmb加減算2)
        Me.Controls.Add(Me.MyButton2)
        Me.Controls.Add(Me.cmb加減算1)
        Me.Controls.Add(Me.MyButton1)
        Me.Controls.Add(Me.lblその他日付)
        Me.Controls.Add(Me.dateその他日付)
        Me.Controls.Add(Me.btn種類_99)
        Me.Controls.Add(Me.lbl基準年月)
        Me.Controls.Add(Me.cmb基準年月)
        Me.Controls.Add(Me.zBase表示パネル)
        Me.Controls.Add(Me.btn夜間訪問71)
        Me.Controls.Add(Me.btn療養管理31)
        Me.Controls.Add(Me.btn認知通所72)
        Me.Controls.Add(Me.btn福祉用具17)
        Me.Controls.Add(Me.MyBtn居宅)
        Me.Controls.Add(Me.btn通所リハ16)
        Me.Controls.Add(Me.btn通所介護15)
        Me.Controls.Add(Me.MyBtn予防)
        Me.Controls.Add(Me.btn訪問リハ14)
        Me.Controls.Add(Me.btn訪問看護13)
        Me.Controls.Add(Me.btn訪問入浴12)
        Me.Controls.Add(Me.btn訪問介護11)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn月別表示_利用者毎)
        Me.Controls.Add(Me.btn月別表示_日付毎)
        Me.Controls.Add(Me.btn日付別設定_全利用者)
        Me.Controls.Add(Me.btn利用者別設定_基準年月)
        Me.Controls.Add(Me.zBase一括設定)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.zBase合計)
        Me.Controls.Add(Me.My一覧SelectList_日常業務_付帯1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常生活_食事摂取"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        Me.zBase合計.ResumeLayout(False)
        Me.zBase合計.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase一括設定.ResumeLayout(False)
        Me.zBase一括設定.PerformLayout()
        Me.zBase表示パネル.ResumeLayout(False)
        Me.zBase表示パネル.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp検索条件.ResumeLayout(False)
        Me.grp検索条件.PerformLayout()
        Me.zBase担当者指定.ResumeLayout(False)
        Me.zBase担当者指定.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
