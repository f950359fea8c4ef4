Partial Class dlg加算情報の登録
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlg加算情報の登録))
        Me.pnlOkCancel = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.grpターミナルケア加算 = New System.Windows.Forms.GroupBox()
        Me.btn看取り介護加算_クリア = New System.Windows.Forms.Button()
        Me.lbl加算3_期間 = New System.Windows.Forms.Label()
        Me.lbl加算3_見出し = New System.Windows.Forms.Label()
        Me.lbl加算2_期間 = New System.Windows.Forms.Label()
        Me.lbl加算2_見出し = New System.Windows.Forms.Label()
        Me.lbl加算1_期間 = New System.Windows.Forms.Label()
        Me.lbl加算1_見出し = New System.Windows.Forms.Label()
        Me.lbl日間 = New System.Windows.Forms.Label()
        Me.lblコメント_看取り介護 = New System.Windows.Forms.Label()
        Me.dateターミナルケア終了日 = New 施設版.MyDate()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dateターミナルケア開始日 = New 施設版.MyDate()
        Me.date死亡日 = New 施設版.MyDate()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grp退所時相談援助加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所時相談援助加算_クリア = New System.Windows.Forms.Button()
        Me.lblコメント_退所時相談援助加算 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.date退所時相談援助加算_算定日 = New 施設版.MyDate()
        Me.grp退所前訪問相談援助加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所前訪問相談援助加算_クリア = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.date退所前訪問相談援助加算_算定日 = New 施設版.MyDate()
        Me.grp退所後相談援助加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所後相談援助加算_クリア = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.date退所後相談援助加算_算定日 = New 施設版.MyDate()
        Me.grp退所前連携加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所前連携加算_クリア = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.date退所前連携加算_算定日 = New 施設版.MyDate()
        Me.grp入所前後訪問指導加算 = New System.Windows.Forms.GroupBox()
        Me.rb入所前後訪問指導加算Ⅱ = New System.Windows.Forms.RadioButton()
        Me.rb入所前後訪問指導加算Ⅰ = New System.Windows.Forms.RadioButton()
        Me.Label36_入所前後 = New System.Windows.Forms.Label()
        Me.btn入所前後訪問指導加算_クリア = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.date入所前後訪問指導加算_算定日 = New 施設版.MyDate()
        Me.grp退所時情報提供加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所時情報提供加算_クリア = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.date退所時情報提供加算_算定日 = New 施設版.MyDate()
        Me.grp老人訪問看護指示加算 = New System.Windows.Forms.GroupBox()
        Me.btn老人訪問看護指示加算_クリア = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.date老人訪問看護指示加算_算定日 = New 施設版.MyDate()
        Me.grp認知症情報提供加算 = New System.Windows.Forms.GroupBox()
        Me.btn認知症情報提供加算_クリア = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.date認知症情報提供加算_算定日 = New 施設版.MyDate()
        Me.grp地域連携診療計画加算 = New System.Windows.Forms.GroupBox()
        Me.btn地域連携診療計画加算_クリア = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.date地域連携診療計画加算_算定日 = New 施設版.MyDate()
        Me.grp医療機関連携加算 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.radio医療機関連携加算_月の後半のみ算定する = New System.Windows.Forms.RadioButton()
        Me.radio医療機関連携加算_月の前半のみ算定する = New System.Windows.Forms.RadioButton()
        Me.radio医療機関連携加算_算定しない = New System.Windows.Forms.RadioButton()
        Me.radio医療機関連携加算_算定する = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.grpかかりつけ医連携調整加算 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.dateかかりつけ医連携調整加算_算定日 = New 施設版.MyDate()
        Me.grp配置医師緊急時対応加算 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt配置医師緊急時対応加算_深夜 = New System.Windows.Forms.TextBox()
        Me.txt配置医師緊急時対応加算_早朝夜間 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.grp褥瘡マネジメント加算 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt褥瘡マネジメント加算 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.grp看取り介護加算_摘要 = New System.Windows.Forms.GroupBox()
        Me.rb看取り介護加算Ⅱ = New System.Windows.Forms.RadioButton()
        Me.rb看取り介護加算Ⅰ = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt看取り介護加算_摘要 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.grp入居継続支援加算Andサービス提供体制強化加算 = New System.Windows.Forms.GroupBox()
        Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化 = New 施設版.My同時算定不可加算_入居継続支援Orサービス提供体制強化()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.grp退所前訪問指導加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所前訪問指導加算_クリア = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.date退所前訪問指導加算_算定日1 = New 施設版.MyDate()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.date退所前訪問指導加算_算定日2 = New 施設版.MyDate()
        Me.grp退所後訪問指導加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所後訪問指導加算_クリア = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.date退所後訪問指導加算_算定日 = New 施設版.MyDate()
        Me.grp退所時指導加算 = New System.Windows.Forms.GroupBox()
        Me.btn退所時指導加算_クリア = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.date退所時指導加算_算定日 = New 施設版.MyDate()
        Me.pnlOkCancel.SuspendLayout()
        Me.grpターミナルケア加算.SuspendLayout()
        Me.grp退所時相談援助加算.SuspendLayout()
        Me.grp退所前訪問相談援助加算.SuspendLayout()
        Me.grp退所後相談援助加算.SuspendLayout()
        Me.grp退所前連携加算.SuspendLayout()
        Me.grp入所前後訪問指導加算.SuspendLayout()
        Me.grp退所時情報提供加算.SuspendLayout()
        Me.grp老人訪問看護指示加算.SuspendLayout()
        Me.grp認知症情報提供加算.SuspendLayout()
        Me.grp地域連携診療計画加算.SuspendLayout()
        Me.grp医療機関連携加算.SuspendLayout()
        Me.grpかかりつけ医連携調整加算.SuspendLayout()
        Me.grp配置医師緊急時対応加算.SuspendLayout()
        Me.grp褥瘡マネジメント加算.SuspendLayout()
        Me.grp看取り介護加算_摘要.SuspendLayout()
        Me.grp入居継続支援加算Andサービス提供体制強化加算.SuspendLayout()
        Me.grp退所前訪問指導加算.SuspendLayout()
        Me.grp退所後訪問指導加算.SuspendLayout()
        Me.grp退所時指導加算.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOkCancel
        '
        Me.pnlOkCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOkCancel.ColumnCount = 4
        Me.pnlOkCancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 223.0!))
        Me.pnlOkCancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.pnlOkCancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.pnlOkCancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.pnlOkCancel.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.pnlOkCancel.Controls.Add(Me.OK_Button, 2, 0)
        Me.pnlOkCancel.Location = New System.Drawing.Point(890, 650)
        Me.pnlOkCancel.Name = "pnlOkCancel"
        Me.pnlOkCancel.RowCount = 1
        Me.pnlOkCancel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlOkCancel.Size = New System.Drawing.Size(382, 27)
        Me.pnlOkCancel.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(308, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(228, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'grpターミナルケア加算
        '
        Me.grpターミナルケア加算.Controls.Add(Me.btn看取り介護加算_クリア)
        Me.grpターミナルケア加算.Controls.Add(Me.lbl加算3_期間)
        Me.grpターミナルケア加算.Controls.Add(Me.lbl加算3_見出し)
        Me.grpターミナルケア加算.Controls.Add(Me.lbl加算2_期間)
        Me.grpターミナルケア加算.Controls.Add(Me.lbl加算2_見出し)
        Me.grpターミナルケア加算.Controls.Add(Me.lbl加算1_期間)
        Me.grpターミナルケア加算.Controls.Add(Me.lbl加算1_見出し)
        Me.grpターミナルケア加算.Controls.Add(Me.lbl日間)
        Me.grpターミナルケア加算.Controls.Add(Me.lblコメント_看取り介護)
        Me.grpターミナルケア加算.Controls.Add(Me.dateターミナルケア終了日)
        Me.grpターミナルケア加算.Controls.Add(Me.Label2)
        Me.grpターミナルケア加算.Controls.Add(Me.Label1)
        Me.grpターミナルケア加算.Controls.Add(Me.dateターミナルケア開始日)
        Me.grpターミナルケア加算.Controls.Add(Me.date死亡日)
        Me.grpターミナルケア加算.Controls.Add(Me.Label8)
        Me.grpターミナルケア加算.Location = New System.Drawing.Point(12, 12)
        Me.grpターミナルケア加算.Name = "grpターミナルケア加算"
        Me.grpターミナルケア加算.Size = New System.Drawing.Size(382, 185)
        Me.grpターミナルケア加算.TabIndex = 4
        Me.grpターミナルケア加算.TabStop = False
        Me.grpターミナルケア加算.Text = "■看取り介護加算"
        '
        'btn看取り介護加算_クリア
        '
        Me.btn看取り介護加算_クリア.Location = New System.Drawing.Point(293, 16)
        Me.btn看取り介護加算_クリア.Name = "btn看取り介護加算_クリア"
        Me.btn看取り介護加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn看取り介護加算_クリア.TabIndex = 25
        Me.btn看取り介護加算_クリア.Text = "設定をクリア"
        Me.btn看取り介護加算_クリア.UseVisualStyleBackColor = True
        '
        'lbl加算3_期間
        '
        Me.lbl加算3_期間.AutoSize = True
        Me.lbl加算3_期間.Location = New System.Drawing.Point(267, 162)
        Me.lbl加算3_期間.Name = "lbl加算3_期間"
        Me.lbl加算3_期間.Size = New System.Drawing.Size(35, 12)
        Me.lbl加算3_期間.TabIndex = 23
        Me.lbl加算3_期間.Text = "0日間"
        '
        'lbl加算3_見出し
        '
        Me.lbl加算3_見出し.AutoSize = True
        Me.lbl加算3_見出し.Location = New System.Drawing.Point(52, 162)
        Me.lbl加算3_見出し.Name = "lbl加算3_見出し"
        Me.lbl加算3_見出し.Size = New System.Drawing.Size(89, 12)
        Me.lbl加算3_見出し.TabIndex = 22
        Me.lbl加算3_見出し.Text = "加算3 (死亡日)："
        '
        'lbl加算2_期間
        '
        Me.lbl加算2_期間.AutoSize = True
        Me.lbl加算2_期間.Location = New System.Drawing.Point(267, 140)
        Me.lbl加算2_期間.Name = "lbl加算2_期間"
        Me.lbl加算2_期間.Size = New System.Drawing.Size(35, 12)
        Me.lbl加算2_期間.TabIndex = 21
        Me.lbl加算2_期間.Text = "0日間"
        '
        'lbl加算2_見出し
        '
        Me.lbl加算2_見出し.AutoSize = True
        Me.lbl加算2_見出し.Location = New System.Drawing.Point(52, 140)
        Me.lbl加算2_見出し.Name = "lbl加算2_見出し"
        Me.lbl加算2_見出し.Size = New System.Drawing.Size(177, 12)
        Me.lbl加算2_見出し.TabIndex = 20
        Me.lbl加算2_見出し.Text = "加算2 (死亡日以前2日または3日)："
        '
        'lbl加算1_期間
        '
        Me.lbl加算1_期間.AutoSize = True
        Me.lbl加算1_期間.Location = New System.Drawing.Point(267, 117)
        Me.lbl加算1_期間.Name = "lbl加算1_期間"
        Me.lbl加算1_期間.Size = New System.Drawing.Size(35, 12)
        Me.lbl加算1_期間.TabIndex = 19
        Me.lbl加算1_期間.Text = "0日間"
        '
        'lbl加算1_見出し
        '
        Me.lbl加算1_見出し.AutoSize = True
        Me.lbl加算1_見出し.Location = New System.Drawing.Point(52, 117)
        Me.lbl加算1_見出し.Name = "lbl加算1_見出し"
        Me.lbl加算1_見出し.Size = New System.Drawing.Size(198, 12)
        Me.lbl加算1_見出し.TabIndex = 18
        Me.lbl加算1_見出し.Text = "加算1 (死亡日以前4日以上30日まで)："
        '
        'lbl日間
        '
        Me.lbl日間.AutoSize = True
        Me.lbl日間.Location = New System.Drawing.Point(333, 86)
        Me.lbl日間.Name = "lbl日間"
        Me.lbl日間.Size = New System.Drawing.Size(35, 12)
        Me.lbl日間.TabIndex = 17
        Me.lbl日間.Text = "0日間"
        '
        'lblコメント_看取り介護
        '
        Me.lblコメント_看取り介護.AutoSize = True
        Me.lblコメント_看取り介護.ForeColor = System.Drawing.Color.Gray
        Me.lblコメント_看取り介護.Location = New System.Drawing.Point(18, 51)
        Me.lblコメント_看取り介護.Name = "lblコメント_看取り介護"
        Me.lblコメント_看取り介護.Size = New System.Drawing.Size(65, 12)
        Me.lblコメント_看取り介護.TabIndex = 16
        Me.lblコメント_看取り介護.Text = "利用者情報"
        '
        'dateターミナルケア終了日
        '
        Me.dateターミナルケア終了日._MyIsReadOnly = False
        Me.dateターミナルケア終了日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.dateターミナルケア終了日._MyIsボタン表示 = True
        Me.dateターミナルケア終了日._My日付 = New Date(0L)
        Me.dateターミナルケア終了日.BackColor = System.Drawing.Color.White
        Me.dateターミナルケア終了日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dateターミナルケア終了日.Location = New System.Drawing.Point(197, 82)
        Me.dateターミナルケア終了日.Name = "dateターミナルケア終了日"
        Me.dateターミナルケア終了日.Size = New System.Drawing.Size(126, 19)
        Me.dateターミナルケア終了日.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(178, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "～"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "期間"
        '
        'dateターミナルケア開始日
        '
        Me.dateターミナルケア開始日._MyIsReadOnly = False
        Me.dateターミナルケア開始日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.dateターミナルケア開始日._MyIsボタン表示 = True
        Me.dateターミナルケア開始日._My日付 = New Date(0L)
        Me.dateターミナルケア開始日.BackColor = System.Drawing.Color.White
        Me.dateターミナルケア開始日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dateターミナルケア開始日.Location = New System.Drawing.Point(50, 82)
        Me.dateターミナルケア開始日.Name = "dateターミナルケア開始日"
        Me.dateターミナルケア開始日.Size = New System.Drawing.Size(126, 19)
        Me.dateターミナルケア開始日.TabIndex = 12
        '
        'date死亡日
        '
        Me.date死亡日._MyIsReadOnly = False
        Me.date死亡日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date死亡日._MyIsボタン表示 = True
        Me.date死亡日._My日付 = New Date(0L)
        Me.date死亡日.BackColor = System.Drawing.Color.White
        Me.date死亡日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date死亡日.Location = New System.Drawing.Point(65, 18)
        Me.date死亡日.Name = "date死亡日"
        Me.date死亡日.Size = New System.Drawing.Size(126, 19)
        Me.date死亡日.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "死亡日"
        '
        'grp退所時相談援助加算
        '
        Me.grp退所時相談援助加算.Controls.Add(Me.btn退所時相談援助加算_クリア)
        Me.grp退所時相談援助加算.Controls.Add(Me.lblコメント_退所時相談援助加算)
        Me.grp退所時相談援助加算.Controls.Add(Me.Label4)
        Me.grp退所時相談援助加算.Controls.Add(Me.date退所時相談援助加算_算定日)
        Me.grp退所時相談援助加算.Location = New System.Drawing.Point(11, 474)
        Me.grp退所時相談援助加算.Name = "grp退所時相談援助加算"
        Me.grp退所時相談援助加算.Size = New System.Drawing.Size(383, 60)
        Me.grp退所時相談援助加算.TabIndex = 5
        Me.grp退所時相談援助加算.TabStop = False
        Me.grp退所時相談援助加算.Text = "■退所時相談援助加算"
        '
        'btn退所時相談援助加算_クリア
        '
        Me.btn退所時相談援助加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所時相談援助加算_クリア.Name = "btn退所時相談援助加算_クリア"
        Me.btn退所時相談援助加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所時相談援助加算_クリア.TabIndex = 26
        Me.btn退所時相談援助加算_クリア.Text = "設定をクリア"
        Me.btn退所時相談援助加算_クリア.UseVisualStyleBackColor = True
        '
        'lblコメント_退所時相談援助加算
        '
        Me.lblコメント_退所時相談援助加算.AutoSize = True
        Me.lblコメント_退所時相談援助加算.Location = New System.Drawing.Point(19, 43)
        Me.lblコメント_退所時相談援助加算.Name = "lblコメント_退所時相談援助加算"
        Me.lblコメント_退所時相談援助加算.Size = New System.Drawing.Size(201, 12)
        Me.lblコメント_退所時相談援助加算.TabIndex = 2
        Me.lblコメント_退所時相談援助加算.Text = "※退所時相談援助加算は1回限りです。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "算定日"
        '
        'date退所時相談援助加算_算定日
        '
        Me.date退所時相談援助加算_算定日._MyIsReadOnly = False
        Me.date退所時相談援助加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所時相談援助加算_算定日._MyIsボタン表示 = True
        Me.date退所時相談援助加算_算定日._My日付 = New Date(0L)
        Me.date退所時相談援助加算_算定日.BackColor = System.Drawing.Color.White
        Me.date退所時相談援助加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所時相談援助加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date退所時相談援助加算_算定日.Name = "date退所時相談援助加算_算定日"
        Me.date退所時相談援助加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date退所時相談援助加算_算定日.TabIndex = 0
        '
        'grp退所前訪問相談援助加算
        '
        Me.grp退所前訪問相談援助加算.Controls.Add(Me.btn退所前訪問相談援助加算_クリア)
        Me.grp退所前訪問相談援助加算.Controls.Add(Me.Label5)
        Me.grp退所前訪問相談援助加算.Controls.Add(Me.Label6)
        Me.grp退所前訪問相談援助加算.Controls.Add(Me.date退所前訪問相談援助加算_算定日)
        Me.grp退所前訪問相談援助加算.Location = New System.Drawing.Point(11, 398)
        Me.grp退所前訪問相談援助加算.Name = "grp退所前訪問相談援助加算"
        Me.grp退所前訪問相談援助加算.Size = New System.Drawing.Size(383, 60)
        Me.grp退所前訪問相談援助加算.TabIndex = 6
        Me.grp退所前訪問相談援助加算.TabStop = False
        Me.grp退所前訪問相談援助加算.Text = "■退所前訪問相談援助加算"
        '
        'btn退所前訪問相談援助加算_クリア
        '
        Me.btn退所前訪問相談援助加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所前訪問相談援助加算_クリア.Name = "btn退所前訪問相談援助加算_クリア"
        Me.btn退所前訪問相談援助加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所前訪問相談援助加算_クリア.TabIndex = 26
        Me.btn退所前訪問相談援助加算_クリア.Text = "設定をクリア"
        Me.btn退所前訪問相談援助加算_クリア.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(271, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "※退所前訪問相談援助加算は1回または2回限りです。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "訪問日"
        '
        'date退所前訪問相談援助加算_算定日
        '
        Me.date退所前訪問相談援助加算_算定日._MyIsReadOnly = False
        Me.date退所前訪問相談援助加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所前訪問相談援助加算_算定日._MyIsボタン表示 = True
        Me.date退所前訪問相談援助加算_算定日._My日付 = New Date(0L)
        Me.date退所前訪問相談援助加算_算定日.BackColor = System.Drawing.Color.White
        Me.date退所前訪問相談援助加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所前訪問相談援助加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date退所前訪問相談援助加算_算定日.Name = "date退所前訪問相談援助加算_算定日"
        Me.date退所前訪問相談援助加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date退所前訪問相談援助加算_算定日.TabIndex = 0
        '
        'grp退所後相談援助加算
        '
        Me.grp退所後相談援助加算.Controls.Add(Me.btn退所後相談援助加算_クリア)
        Me.grp退所後相談援助加算.Controls.Add(Me.Label7)
        Me.grp退所後相談援助加算.Controls.Add(Me.Label9)
        Me.grp退所後相談援助加算.Controls.Add(Me.date退所後相談援助加算_算定日)
        Me.grp退所後相談援助加算.Location = New System.Drawing.Point(11, 617)
        Me.grp退所後相談援助加算.Name = "grp退所後相談援助加算"
        Me.grp退所後相談援助加算.Size = New System.Drawing.Size(383, 60)
        Me.grp退所後相談援助加算.TabIndex = 7
        Me.grp退所後相談援助加算.TabStop = False
        Me.grp退所後相談援助加算.Text = "■退所後訪問相談援助加算"
        '
        'btn退所後相談援助加算_クリア
        '
        Me.btn退所後相談援助加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所後相談援助加算_クリア.Name = "btn退所後相談援助加算_クリア"
        Me.btn退所後相談援助加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所後相談援助加算_クリア.TabIndex = 26
        Me.btn退所後相談援助加算_クリア.Text = "設定をクリア"
        Me.btn退所後相談援助加算_クリア.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(225, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "※退所後訪問相談援助加算は1回限りです。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "訪問日"
        '
        'date退所後相談援助加算_算定日
        '
        Me.date退所後相談援助加算_算定日._MyIsReadOnly = False
        Me.date退所後相談援助加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所後相談援助加算_算定日._MyIsボタン表示 = True
        Me.date退所後相談援助加算_算定日._My日付 = New Date(0L)
        Me.date退所後相談援助加算_算定日.BackColor = System.Drawing.Color.White
        Me.date退所後相談援助加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所後相談援助加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date退所後相談援助加算_算定日.Name = "date退所後相談援助加算_算定日"
        Me.date退所後相談援助加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date退所後相談援助加算_算定日.TabIndex = 0
        '
        'grp退所前連携加算
        '
        Me.grp退所前連携加算.Controls.Add(Me.btn退所前連携加算_クリア)
        Me.grp退所前連携加算.Controls.Add(Me.Label10)
        Me.grp退所前連携加算.Controls.Add(Me.Label11)
        Me.grp退所前連携加算.Controls.Add(Me.date退所前連携加算_算定日)
        Me.grp退所前連携加算.Location = New System.Drawing.Point(11, 546)
        Me.grp退所前連携加算.Name = "grp退所前連携加算"
        Me.grp退所前連携加算.Size = New System.Drawing.Size(383, 60)
        Me.grp退所前連携加算.TabIndex = 8
        Me.grp退所前連携加算.TabStop = False
        Me.grp退所前連携加算.Text = "■退所前連携加算"
        '
        'btn退所前連携加算_クリア
        '
        Me.btn退所前連携加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所前連携加算_クリア.Name = "btn退所前連携加算_クリア"
        Me.btn退所前連携加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所前連携加算_クリア.TabIndex = 26
        Me.btn退所前連携加算_クリア.Text = "設定をクリア"
        Me.btn退所前連携加算_クリア.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(177, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "※退所前連携加算は1回限りです。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "算定日"
        '
        'date退所前連携加算_算定日
        '
        Me.date退所前連携加算_算定日._MyIsReadOnly = False
        Me.date退所前連携加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所前連携加算_算定日._MyIsボタン表示 = True
        Me.date退所前連携加算_算定日._My日付 = New Date(0L)
        Me.date退所前連携加算_算定日.BackColor = System.Drawing.Color.White
        Me.date退所前連携加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所前連携加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date退所前連携加算_算定日.Name = "date退所前連携加算_算定日"
        Me.date退所前連携加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date退所前連携加算_算定日.TabIndex = 0
        '
        'grp入所前後訪問指導加算
        '
        Me.grp入所前後訪問指導加算.Controls.Add(Me.rb入所前後訪問指導加算Ⅱ)
        Me.grp入所前後訪問指導加算.Controls.Add(Me.rb入所前後訪問指導加算Ⅰ)
        Me.grp入所前後訪問指導加算.Controls.Add(Me.Label36_入所前後)
        Me.grp入所前後訪問指導加算.Controls.Add(Me.btn入所前後訪問指導加算_クリア)
        Me.grp入所前後訪問指導加算.Controls.Add(Me.Label12)
        Me.grp入所前後訪問指導加算.Controls.Add(Me.Label13)
        Me.grp入所前後訪問指導加算.Controls.Add(Me.date入所前後訪問指導加算_算定日)
        Me.grp入所前後訪問指導加算.Location = New System.Drawing.Point(407, 15)
        Me.grp入所前後訪問指導加算.Name = "grp入所前後訪問指導加算"
        Me.grp入所前後訪問指導加算.Size = New System.Drawing.Size(383, 60)
        Me.grp入所前後訪問指導加算.TabIndex = 9
        Me.grp入所前後訪問指導加算.TabStop = False
        Me.grp入所前後訪問指導加算.Text = "■入所前後訪問指導加算"
        '
        'rb入所前後訪問指導加算Ⅱ
        '
        Me.rb入所前後訪問指導加算Ⅱ.AutoSize = True
        Me.rb入所前後訪問指導加算Ⅱ.Location = New System.Drawing.Point(260, 19)
        Me.rb入所前後訪問指導加算Ⅱ.Name = "rb入所前後訪問指導加算Ⅱ"
        Me.rb入所前後訪問指導加算Ⅱ.Size = New System.Drawing.Size(35, 16)
        Me.rb入所前後訪問指導加算Ⅱ.TabIndex = 29
        Me.rb入所前後訪問指導加算Ⅱ.TabStop = True
        Me.rb入所前後訪問指導加算Ⅱ.Text = "Ⅱ"
        Me.rb入所前後訪問指導加算Ⅱ.UseVisualStyleBackColor = True
        '
        'rb入所前後訪問指導加算Ⅰ
        '
        Me.rb入所前後訪問指導加算Ⅰ.AutoSize = True
        Me.rb入所前後訪問指導加算Ⅰ.Location = New System.Drawing.Point(224, 19)
        Me.rb入所前後訪問指導加算Ⅰ.Name = "rb入所前後訪問指導加算Ⅰ"
        Me.rb入所前後訪問指導加算Ⅰ.Size = New System.Drawing.Size(35, 16)
        Me.rb入所前後訪問指導加算Ⅰ.TabIndex = 28
        Me.rb入所前後訪問指導加算Ⅰ.TabStop = True
        Me.rb入所前後訪問指導加算Ⅰ.Text = "Ⅰ"
        Me.rb入所前後訪問指導加算Ⅰ.UseVisualStyleBackColor = True
        '
        'Label36_入所前後
        '
        Me.Label36_入所前後.AutoSize = True
        Me.Label36_入所前後.Location = New System.Drawing.Point(194, 21)
        Me.Label36_入所前後.Name = "Label36_入所前後"
        Me.Label36_入所前後.Size = New System.Drawing.Size(29, 12)
        Me.Label36_入所前後.TabIndex = 27
        Me.Label36_入所前後.Text = "区分"
        '
        'btn入所前後訪問指導加算_クリア
        '
        Me.btn入所前後訪問指導加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn入所前後訪問指導加算_クリア.Name = "btn入所前後訪問指導加算_クリア"
        Me.btn入所前後訪問指導加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn入所前後訪問指導加算_クリア.TabIndex = 26
        Me.btn入所前後訪問指導加算_クリア.Text = "設定をクリア"
        Me.btn入所前後訪問指導加算_クリア.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(213, 12)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "※入所前後訪問指導加算は1回限りです。"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "訪問日"
        '
        'date入所前後訪問指導加算_算定日
        '
        Me.date入所前後訪問指導加算_算定日._MyIsReadOnly = False
        Me.date入所前後訪問指導加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date入所前後訪問指導加算_算定日._MyIsボタン表示 = True
        Me.date入所前後訪問指導加算_算定日._My日付 = New Date(0L)
        Me.date入所前後訪問指導加算_算定日.BackColor = System.Drawing.Color.White
        Me.date入所前後訪問指導加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date入所前後訪問指導加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date入所前後訪問指導加算_算定日.Name = "date入所前後訪問指導加算_算定日"
        Me.date入所前後訪問指導加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date入所前後訪問指導加算_算定日.TabIndex = 0
        '
        'grp退所時情報提供加算
        '
        Me.grp退所時情報提供加算.Controls.Add(Me.Label42)
        Me.grp退所時情報提供加算.Controls.Add(Me.btn退所時情報提供加算_クリア)
        Me.grp退所時情報提供加算.Controls.Add(Me.Label15)
        Me.grp退所時情報提供加算.Controls.Add(Me.date退所時情報提供加算_算定日)
        Me.grp退所時情報提供加算.Location = New System.Drawing.Point(407, 81)
        Me.grp退所時情報提供加算.Name = "grp退所時情報提供加算"
        Me.grp退所時情報提供加算.Size = New System.Drawing.Size(383, 60)
        Me.grp退所時情報提供加算.TabIndex = 10
        Me.grp退所時情報提供加算.TabStop = False
        Me.grp退所時情報提供加算.Text = "■退所時情報提供加算"
        '
        'btn退所時情報提供加算_クリア
        '
        Me.btn退所時情報提供加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所時情報提供加算_クリア.Name = "btn退所時情報提供加算_クリア"
        Me.btn退所時情報提供加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所時情報提供加算_クリア.TabIndex = 26
        Me.btn退所時情報提供加算_クリア.Text = "設定をクリア"
        Me.btn退所時情報提供加算_クリア.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "算定日"
        '
        'date退所時情報提供加算_算定日
        '
        Me.date退所時情報提供加算_算定日._MyIsReadOnly = False
        Me.date退所時情報提供加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所時情報提供加算_算定日._MyIsボタン表示 = True
        Me.date退所時情報提供加算_算定日._My日付 = New Date(0L)
        Me.date退所時情報提供加算_算定日.BackColor = System.Drawing.Color.White
        Me.date退所時情報提供加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所時情報提供加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date退所時情報提供加算_算定日.Name = "date退所時情報提供加算_算定日"
        Me.date退所時情報提供加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date退所時情報提供加算_算定日.TabIndex = 0
        '
        'grp老人訪問看護指示加算
        '
        Me.grp老人訪問看護指示加算.Controls.Add(Me.Label43)
        Me.grp老人訪問看護指示加算.Controls.Add(Me.btn老人訪問看護指示加算_クリア)
        Me.grp老人訪問看護指示加算.Controls.Add(Me.Label17)
        Me.grp老人訪問看護指示加算.Controls.Add(Me.date老人訪問看護指示加算_算定日)
        Me.grp老人訪問看護指示加算.Location = New System.Drawing.Point(407, 147)
        Me.grp老人訪問看護指示加算.Name = "grp老人訪問看護指示加算"
        Me.grp老人訪問看護指示加算.Size = New System.Drawing.Size(383, 64)
        Me.grp老人訪問看護指示加算.TabIndex = 11
        Me.grp老人訪問看護指示加算.TabStop = False
        Me.grp老人訪問看護指示加算.Text = "■訪問看護指示加算"
        '
        'btn老人訪問看護指示加算_クリア
        '
        Me.btn老人訪問看護指示加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn老人訪問看護指示加算_クリア.Name = "btn老人訪問看護指示加算_クリア"
        Me.btn老人訪問看護指示加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn老人訪問看護指示加算_クリア.TabIndex = 26
        Me.btn老人訪問看護指示加算_クリア.Text = "設定をクリア"
        Me.btn老人訪問看護指示加算_クリア.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "交付日"
        '
        'date老人訪問看護指示加算_算定日
        '
        Me.date老人訪問看護指示加算_算定日._MyIsReadOnly = False
        Me.date老人訪問看護指示加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date老人訪問看護指示加算_算定日._MyIsボタン表示 = True
        Me.date老人訪問看護指示加算_算定日._My日付 = New Date(0L)
        Me.date老人訪問看護指示加算_算定日.BackColor = System.Drawing.Color.White
        Me.date老人訪問看護指示加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date老人訪問看護指示加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date老人訪問看護指示加算_算定日.Name = "date老人訪問看護指示加算_算定日"
        Me.date老人訪問看護指示加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date老人訪問看護指示加算_算定日.TabIndex = 0
        '
        'grp認知症情報提供加算
        '
        Me.grp認知症情報提供加算.Controls.Add(Me.btn認知症情報提供加算_クリア)
        Me.grp認知症情報提供加算.Controls.Add(Me.Label14)
        Me.grp認知症情報提供加算.Controls.Add(Me.Label16)
        Me.grp認知症情報提供加算.Controls.Add(Me.date認知症情報提供加算_算定日)
        Me.grp認知症情報提供加算.Location = New System.Drawing.Point(407, 217)
        Me.grp認知症情報提供加算.Name = "grp認知症情報提供加算"
        Me.grp認知症情報提供加算.Size = New System.Drawing.Size(383, 60)
        Me.grp認知症情報提供加算.TabIndex = 12
        Me.grp認知症情報提供加算.TabStop = False
        Me.grp認知症情報提供加算.Text = "■認知症情報提供加算"
        '
        'btn認知症情報提供加算_クリア
        '
        Me.btn認知症情報提供加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn認知症情報提供加算_クリア.Name = "btn認知症情報提供加算_クリア"
        Me.btn認知症情報提供加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn認知症情報提供加算_クリア.TabIndex = 26
        Me.btn認知症情報提供加算_クリア.Text = "設定をクリア"
        Me.btn認知症情報提供加算_クリア.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(19, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(201, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "※認知症情報提供加算は1回限りです。"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "算定日"
        '
        'date認知症情報提供加算_算定日
        '
        Me.date認知症情報提供加算_算定日._MyIsReadOnly = False
        Me.date認知症情報提供加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date認知症情報提供加算_算定日._MyIsボタン表示 = True
        Me.date認知症情報提供加算_算定日._My日付 = New Date(0L)
        Me.date認知症情報提供加算_算定日.BackColor = System.Drawing.Color.White
        Me.date認知症情報提供加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date認知症情報提供加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date認知症情報提供加算_算定日.Name = "date認知症情報提供加算_算定日"
        Me.date認知症情報提供加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date認知症情報提供加算_算定日.TabIndex = 0
        '
        'grp地域連携診療計画加算
        '
        Me.grp地域連携診療計画加算.Controls.Add(Me.btn地域連携診療計画加算_クリア)
        Me.grp地域連携診療計画加算.Controls.Add(Me.Label18)
        Me.grp地域連携診療計画加算.Controls.Add(Me.Label19)
        Me.grp地域連携診療計画加算.Controls.Add(Me.date地域連携診療計画加算_算定日)
        Me.grp地域連携診療計画加算.Location = New System.Drawing.Point(407, 304)
        Me.grp地域連携診療計画加算.Name = "grp地域連携診療計画加算"
        Me.grp地域連携診療計画加算.Size = New System.Drawing.Size(383, 60)
        Me.grp地域連携診療計画加算.TabIndex = 13
        Me.grp地域連携診療計画加算.TabStop = False
        Me.grp地域連携診療計画加算.Text = "■地域連携診療計画情報提供加算"
        '
        'btn地域連携診療計画加算_クリア
        '
        Me.btn地域連携診療計画加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn地域連携診療計画加算_クリア.Name = "btn地域連携診療計画加算_クリア"
        Me.btn地域連携診療計画加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn地域連携診療計画加算_クリア.TabIndex = 26
        Me.btn地域連携診療計画加算_クリア.Text = "設定をクリア"
        Me.btn地域連携診療計画加算_クリア.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(19, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(261, 12)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "※地域連携診療計画情報提供加算は1回限りです。"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "退院日"
        '
        'date地域連携診療計画加算_算定日
        '
        Me.date地域連携診療計画加算_算定日._MyIsReadOnly = False
        Me.date地域連携診療計画加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date地域連携診療計画加算_算定日._MyIsボタン表示 = True
        Me.date地域連携診療計画加算_算定日._My日付 = New Date(0L)
        Me.date地域連携診療計画加算_算定日.BackColor = System.Drawing.Color.White
        Me.date地域連携診療計画加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date地域連携診療計画加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date地域連携診療計画加算_算定日.Name = "date地域連携診療計画加算_算定日"
        Me.date地域連携診療計画加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date地域連携診療計画加算_算定日.TabIndex = 0
        '
        'grp医療機関連携加算
        '
        Me.grp医療機関連携加算.Controls.Add(Me.Label20)
        Me.grp医療機関連携加算.Controls.Add(Me.Label21)
        Me.grp医療機関連携加算.Controls.Add(Me.Label22)
        Me.grp医療機関連携加算.Controls.Add(Me.Label23)
        Me.grp医療機関連携加算.Controls.Add(Me.radio医療機関連携加算_月の後半のみ算定する)
        Me.grp医療機関連携加算.Controls.Add(Me.radio医療機関連携加算_月の前半のみ算定する)
        Me.grp医療機関連携加算.Controls.Add(Me.radio医療機関連携加算_算定しない)
        Me.grp医療機関連携加算.Controls.Add(Me.radio医療機関連携加算_算定する)
        Me.grp医療機関連携加算.Controls.Add(Me.Label24)
        Me.grp医療機関連携加算.Controls.Add(Me.Label25)
        Me.grp医療機関連携加算.Location = New System.Drawing.Point(400, 557)
        Me.grp医療機関連携加算.Name = "grp医療機関連携加算"
        Me.grp医療機関連携加算.Size = New System.Drawing.Size(480, 117)
        Me.grp医療機関連携加算.TabIndex = 14
        Me.grp医療機関連携加算.TabStop = False
        Me.grp医療機関連携加算.Text = "■医療機関連携加算"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(243, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(174, 12)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "後半に算定するか選択してください。"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(244, 84)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(211, 12)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "２枚になる場合は、月の前半に算定するか、"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(243, 70)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(231, 12)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "介護給付費明細書(様式第六の三、六の四)が"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(243, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(207, 12)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "月途中に保険者が変更になった場合など、"
        '
        'radio医療機関連携加算_月の後半のみ算定する
        '
        Me.radio医療機関連携加算_月の後半のみ算定する.AutoSize = True
        Me.radio医療機関連携加算_月の後半のみ算定する.Location = New System.Drawing.Point(336, 21)
        Me.radio医療機関連携加算_月の後半のみ算定する.Name = "radio医療機関連携加算_月の後半のみ算定する"
        Me.radio医療機関連携加算_月の後半のみ算定する.Size = New System.Drawing.Size(133, 16)
        Me.radio医療機関連携加算_月の後半のみ算定する.TabIndex = 9
        Me.radio医療機関連携加算_月の後半のみ算定する.TabStop = True
        Me.radio医療機関連携加算_月の後半のみ算定する.Text = "月の後半のみ算定する"
        Me.radio医療機関連携加算_月の後半のみ算定する.UseVisualStyleBackColor = True
        '
        'radio医療機関連携加算_月の前半のみ算定する
        '
        Me.radio医療機関連携加算_月の前半のみ算定する.AutoSize = True
        Me.radio医療機関連携加算_月の前半のみ算定する.Location = New System.Drawing.Point(191, 21)
        Me.radio医療機関連携加算_月の前半のみ算定する.Name = "radio医療機関連携加算_月の前半のみ算定する"
        Me.radio医療機関連携加算_月の前半のみ算定する.Size = New System.Drawing.Size(133, 16)
        Me.radio医療機関連携加算_月の前半のみ算定する.TabIndex = 8
        Me.radio医療機関連携加算_月の前半のみ算定する.TabStop = True
        Me.radio医療機関連携加算_月の前半のみ算定する.Text = "月の前半のみ算定する"
        Me.radio医療機関連携加算_月の前半のみ算定する.UseVisualStyleBackColor = True
        '
        'radio医療機関連携加算_算定しない
        '
        Me.radio医療機関連携加算_算定しない.AutoSize = True
        Me.radio医療機関連携加算_算定しない.Location = New System.Drawing.Point(21, 21)
        Me.radio医療機関連携加算_算定しない.Name = "radio医療機関連携加算_算定しない"
        Me.radio医療機関連携加算_算定しない.Size = New System.Drawing.Size(76, 16)
        Me.radio医療機関連携加算_算定しない.TabIndex = 7
        Me.radio医療機関連携加算_算定しない.TabStop = True
        Me.radio医療機関連携加算_算定しない.Text = "算定しない"
        Me.radio医療機関連携加算_算定しない.UseVisualStyleBackColor = True
        '
        'radio医療機関連携加算_算定する
        '
        Me.radio医療機関連携加算_算定する.AutoSize = True
        Me.radio医療機関連携加算_算定する.Location = New System.Drawing.Point(111, 21)
        Me.radio医療機関連携加算_算定する.Name = "radio医療機関連携加算_算定する"
        Me.radio医療機関連携加算_算定する.Size = New System.Drawing.Size(66, 16)
        Me.radio医療機関連携加算_算定する.TabIndex = 6
        Me.radio医療機関連携加算_算定する.TabStop = True
        Me.radio医療機関連携加算_算定する.Text = "算定する"
        Me.radio医療機関連携加算_算定する.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(232, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(187, 12)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "※医療機関連携加算は月単位です。"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(210, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(0, 12)
        Me.Label25.TabIndex = 2
        '
        'grpかかりつけ医連携調整加算
        '
        Me.grpかかりつけ医連携調整加算.Controls.Add(Me.Button1)
        Me.grpかかりつけ医連携調整加算.Controls.Add(Me.Label3)
        Me.grpかかりつけ医連携調整加算.Controls.Add(Me.Label26)
        Me.grpかかりつけ医連携調整加算.Controls.Add(Me.dateかかりつけ医連携調整加算_算定日)
        Me.grpかかりつけ医連携調整加算.Location = New System.Drawing.Point(407, 371)
        Me.grpかかりつけ医連携調整加算.Name = "grpかかりつけ医連携調整加算"
        Me.grpかかりつけ医連携調整加算.Size = New System.Drawing.Size(383, 60)
        Me.grpかかりつけ医連携調整加算.TabIndex = 27
        Me.grpかかりつけ医連携調整加算.TabStop = False
        Me.grpかかりつけ医連携調整加算.Text = "■かかりつけ医連携薬剤調整加算"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(294, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "設定をクリア"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(248, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "※かかりつけ医連携薬剤調整加算は1回限りです。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 12)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "報告日"
        '
        'dateかかりつけ医連携調整加算_算定日
        '
        Me.dateかかりつけ医連携調整加算_算定日._MyIsReadOnly = False
        Me.dateかかりつけ医連携調整加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.dateかかりつけ医連携調整加算_算定日._MyIsボタン表示 = True
        Me.dateかかりつけ医連携調整加算_算定日._My日付 = New Date(0L)
        Me.dateかかりつけ医連携調整加算_算定日.BackColor = System.Drawing.Color.White
        Me.dateかかりつけ医連携調整加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dateかかりつけ医連携調整加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.dateかかりつけ医連携調整加算_算定日.Name = "dateかかりつけ医連携調整加算_算定日"
        Me.dateかかりつけ医連携調整加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.dateかかりつけ医連携調整加算_算定日.TabIndex = 0
        '
        'grp配置医師緊急時対応加算
        '
        Me.grp配置医師緊急時対応加算.Controls.Add(Me.Label29)
        Me.grp配置医師緊急時対応加算.Controls.Add(Me.txt配置医師緊急時対応加算_深夜)
        Me.grp配置医師緊急時対応加算.Controls.Add(Me.txt配置医師緊急時対応加算_早朝夜間)
        Me.grp配置医師緊急時対応加算.Controls.Add(Me.Label28)
        Me.grp配置医師緊急時対応加算.Controls.Add(Me.Label27)
        Me.grp配置医師緊急時対応加算.Location = New System.Drawing.Point(907, 371)
        Me.grp配置医師緊急時対応加算.Name = "grp配置医師緊急時対応加算"
        Me.grp配置医師緊急時対応加算.Size = New System.Drawing.Size(551, 264)
        Me.grp配置医師緊急時対応加算.TabIndex = 28
        Me.grp配置医師緊急時対応加算.TabStop = False
        Me.grp配置医師緊急時対応加算.Text = "■配置医師緊急時対応加算"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(21, 71)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(527, 180)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = resources.GetString("Label29.Text")
        '
        'txt配置医師緊急時対応加算_深夜
        '
        Me.txt配置医師緊急時対応加算_深夜.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt配置医師緊急時対応加算_深夜.Location = New System.Drawing.Point(119, 43)
        Me.txt配置医師緊急時対応加算_深夜.MaxLength = 20
        Me.txt配置医師緊急時対応加算_深夜.Name = "txt配置医師緊急時対応加算_深夜"
        Me.txt配置医師緊急時対応加算_深夜.Size = New System.Drawing.Size(128, 19)
        Me.txt配置医師緊急時対応加算_深夜.TabIndex = 5
        '
        'txt配置医師緊急時対応加算_早朝夜間
        '
        Me.txt配置医師緊急時対応加算_早朝夜間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt配置医師緊急時対応加算_早朝夜間.Location = New System.Drawing.Point(119, 17)
        Me.txt配置医師緊急時対応加算_早朝夜間.MaxLength = 20
        Me.txt配置医師緊急時対応加算_早朝夜間.Name = "txt配置医師緊急時対応加算_早朝夜間"
        Me.txt配置医師緊急時対応加算_早朝夜間.Size = New System.Drawing.Size(128, 19)
        Me.txt配置医師緊急時対応加算_早朝夜間.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 47)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "摘要（深夜）"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 12)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "摘要（早朝・夜間）"
        '
        'grp褥瘡マネジメント加算
        '
        Me.grp褥瘡マネジメント加算.Controls.Add(Me.Label30)
        Me.grp褥瘡マネジメント加算.Controls.Add(Me.txt褥瘡マネジメント加算)
        Me.grp褥瘡マネジメント加算.Controls.Add(Me.Label32)
        Me.grp褥瘡マネジメント加算.Location = New System.Drawing.Point(798, 15)
        Me.grp褥瘡マネジメント加算.Name = "grp褥瘡マネジメント加算"
        Me.grp褥瘡マネジメント加算.Size = New System.Drawing.Size(401, 350)
        Me.grp褥瘡マネジメント加算.TabIndex = 29
        Me.grp褥瘡マネジメント加算.TabStop = False
        Me.grp褥瘡マネジメント加算.Text = "■褥瘡マネジメント加算"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(19, 43)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(374, 300)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = resources.GetString("Label30.Text")
        '
        'txt褥瘡マネジメント加算
        '
        Me.txt褥瘡マネジメント加算.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt褥瘡マネジメント加算.Location = New System.Drawing.Point(55, 17)
        Me.txt褥瘡マネジメント加算.MaxLength = 12
        Me.txt褥瘡マネジメント加算.Name = "txt褥瘡マネジメント加算"
        Me.txt褥瘡マネジメント加算.Size = New System.Drawing.Size(82, 19)
        Me.txt褥瘡マネジメント加算.TabIndex = 4
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "摘要"
        '
        'grp看取り介護加算_摘要
        '
        Me.grp看取り介護加算_摘要.Controls.Add(Me.rb看取り介護加算Ⅱ)
        Me.grp看取り介護加算_摘要.Controls.Add(Me.rb看取り介護加算Ⅰ)
        Me.grp看取り介護加算_摘要.Controls.Add(Me.Label34)
        Me.grp看取り介護加算_摘要.Controls.Add(Me.Label33)
        Me.grp看取り介護加算_摘要.Controls.Add(Me.txt看取り介護加算_摘要)
        Me.grp看取り介護加算_摘要.Controls.Add(Me.Label31)
        Me.grp看取り介護加算_摘要.Location = New System.Drawing.Point(11, 204)
        Me.grp看取り介護加算_摘要.Name = "grp看取り介護加算_摘要"
        Me.grp看取り介護加算_摘要.Size = New System.Drawing.Size(384, 188)
        Me.grp看取り介護加算_摘要.TabIndex = 30
        Me.grp看取り介護加算_摘要.TabStop = False
        Me.grp看取り介護加算_摘要.Text = "看取り介護加算：区分／摘要"
        '
        'rb看取り介護加算Ⅱ
        '
        Me.rb看取り介護加算Ⅱ.AutoSize = True
        Me.rb看取り介護加算Ⅱ.Location = New System.Drawing.Point(71, 18)
        Me.rb看取り介護加算Ⅱ.Name = "rb看取り介護加算Ⅱ"
        Me.rb看取り介護加算Ⅱ.Size = New System.Drawing.Size(35, 16)
        Me.rb看取り介護加算Ⅱ.TabIndex = 14
        Me.rb看取り介護加算Ⅱ.TabStop = True
        Me.rb看取り介護加算Ⅱ.Text = "Ⅱ"
        Me.rb看取り介護加算Ⅱ.UseVisualStyleBackColor = True
        '
        'rb看取り介護加算Ⅰ
        '
        Me.rb看取り介護加算Ⅰ.AutoSize = True
        Me.rb看取り介護加算Ⅰ.Location = New System.Drawing.Point(35, 18)
        Me.rb看取り介護加算Ⅰ.Name = "rb看取り介護加算Ⅰ"
        Me.rb看取り介護加算Ⅰ.Size = New System.Drawing.Size(35, 16)
        Me.rb看取り介護加算Ⅰ.TabIndex = 13
        Me.rb看取り介護加算Ⅰ.TabStop = True
        Me.rb看取り介護加算Ⅰ.Text = "Ⅰ"
        Me.rb看取り介護加算Ⅰ.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(5, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(29, 12)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "区分"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(63, 34)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(320, 144)
        Me.Label33.TabIndex = 11
        Me.Label33.Text = resources.GetString("Label33.Text")
        '
        'txt看取り介護加算_摘要
        '
        Me.txt看取り介護加算_摘要.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt看取り介護加算_摘要.Location = New System.Drawing.Point(33, 41)
        Me.txt看取り介護加算_摘要.MaxLength = 3
        Me.txt看取り介護加算_摘要.Name = "txt看取り介護加算_摘要"
        Me.txt看取り介護加算_摘要.Size = New System.Drawing.Size(27, 19)
        Me.txt看取り介護加算_摘要.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 45)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "摘要"
        '
        'grp入居継続支援加算Andサービス提供体制強化加算
        '
        Me.grp入居継続支援加算Andサービス提供体制強化加算.Controls.Add(Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化)
        Me.grp入居継続支援加算Andサービス提供体制強化加算.Location = New System.Drawing.Point(407, 447)
        Me.grp入居継続支援加算Andサービス提供体制強化加算.Name = "grp入居継続支援加算Andサービス提供体制強化加算"
        Me.grp入居継続支援加算Andサービス提供体制強化加算.Size = New System.Drawing.Size(472, 87)
        Me.grp入居継続支援加算Andサービス提供体制強化加算.TabIndex = 31
        Me.grp入居継続支援加算Andサービス提供体制強化加算.TabStop = False
        Me.grp入居継続支援加算Andサービス提供体制強化加算.Text = "■○○○○継続支援加算／サービス提供体制強化加算"
        '
        'My同時算定不可加算_入居継続支援Orサービス提供体制強化
        '
        Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.Location = New System.Drawing.Point(9, 21)
        Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.Name = "My同時算定不可加算_入居継続支援Orサービス提供体制強化"
        Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.Size = New System.Drawing.Size(460, 63)
        Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.TabIndex = 0
        Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.Title = Nothing
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(19, 43)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(201, 12)
        Me.Label42.TabIndex = 27
        Me.Label42.Text = "※退所時情報提供加算は1回限りです。"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(19, 43)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(189, 12)
        Me.Label43.TabIndex = 28
        Me.Label43.Text = "※訪問看護指示加算は1回限りです。"
        '
        'grp退所前訪問指導加算
        '
        Me.grp退所前訪問指導加算.Controls.Add(Me.Label37)
        Me.grp退所前訪問指導加算.Controls.Add(Me.date退所前訪問指導加算_算定日2)
        Me.grp退所前訪問指導加算.Controls.Add(Me.btn退所前訪問指導加算_クリア)
        Me.grp退所前訪問指導加算.Controls.Add(Me.Label35)
        Me.grp退所前訪問指導加算.Controls.Add(Me.Label36)
        Me.grp退所前訪問指導加算.Controls.Add(Me.date退所前訪問指導加算_算定日1)
        Me.grp退所前訪問指導加算.Location = New System.Drawing.Point(1215, 12)
        Me.grp退所前訪問指導加算.Name = "grp退所前訪問指導加算"
        Me.grp退所前訪問指導加算.Size = New System.Drawing.Size(383, 86)
        Me.grp退所前訪問指導加算.TabIndex = 31
        Me.grp退所前訪問指導加算.TabStop = False
        Me.grp退所前訪問指導加算.Text = "■退所前訪問指導加算"
        '
        'btn退所前訪問指導加算_クリア
        '
        Me.btn退所前訪問指導加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所前訪問指導加算_クリア.Name = "btn退所前訪問指導加算_クリア"
        Me.btn退所前訪問指導加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所前訪問指導加算_クリア.TabIndex = 2
        Me.btn退所前訪問指導加算_クリア.Text = "設定をクリア"
        Me.btn退所前訪問指導加算_クリア.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(19, 69)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(247, 12)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "※退所前訪問指導加算は1回または2回限りです。"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(19, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 12)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "訪問日"
        '
        'date退所前訪問指導加算_算定日1
        '
        Me.date退所前訪問指導加算_算定日1._MyIsReadOnly = False
        Me.date退所前訪問指導加算_算定日1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所前訪問指導加算_算定日1._MyIsボタン表示 = True
        Me.date退所前訪問指導加算_算定日1._My日付 = New Date(0L)
        Me.date退所前訪問指導加算_算定日1.BackColor = System.Drawing.Color.White
        Me.date退所前訪問指導加算_算定日1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所前訪問指導加算_算定日1.Location = New System.Drawing.Point(66, 18)
        Me.date退所前訪問指導加算_算定日1.Name = "date退所前訪問指導加算_算定日1"
        Me.date退所前訪問指導加算_算定日1.Size = New System.Drawing.Size(126, 19)
        Me.date退所前訪問指導加算_算定日1.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(19, 50)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(41, 12)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "訪問日"
        '
        'date退所前訪問指導加算_算定日2
        '
        Me.date退所前訪問指導加算_算定日2._MyIsReadOnly = False
        Me.date退所前訪問指導加算_算定日2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所前訪問指導加算_算定日2._MyIsボタン表示 = True
        Me.date退所前訪問指導加算_算定日2._My日付 = New Date(0L)
        Me.date退所前訪問指導加算_算定日2.BackColor = System.Drawing.Color.White
        Me.date退所前訪問指導加算_算定日2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所前訪問指導加算_算定日2.Location = New System.Drawing.Point(66, 45)
        Me.date退所前訪問指導加算_算定日2.Name = "date退所前訪問指導加算_算定日2"
        Me.date退所前訪問指導加算_算定日2.Size = New System.Drawing.Size(126, 19)
        Me.date退所前訪問指導加算_算定日2.TabIndex = 4
        '
        'grp退所後訪問指導加算
        '
        Me.grp退所後訪問指導加算.Controls.Add(Me.btn退所後訪問指導加算_クリア)
        Me.grp退所後訪問指導加算.Controls.Add(Me.Label38)
        Me.grp退所後訪問指導加算.Controls.Add(Me.Label39)
        Me.grp退所後訪問指導加算.Controls.Add(Me.date退所後訪問指導加算_算定日)
        Me.grp退所後訪問指導加算.Location = New System.Drawing.Point(1215, 104)
        Me.grp退所後訪問指導加算.Name = "grp退所後訪問指導加算"
        Me.grp退所後訪問指導加算.Size = New System.Drawing.Size(383, 60)
        Me.grp退所後訪問指導加算.TabIndex = 32
        Me.grp退所後訪問指導加算.TabStop = False
        Me.grp退所後訪問指導加算.Text = "■退所後訪問指導加算"
        '
        'btn退所後訪問指導加算_クリア
        '
        Me.btn退所後訪問指導加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所後訪問指導加算_クリア.Name = "btn退所後訪問指導加算_クリア"
        Me.btn退所後訪問指導加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所後訪問指導加算_クリア.TabIndex = 2
        Me.btn退所後訪問指導加算_クリア.Text = "設定をクリア"
        Me.btn退所後訪問指導加算_クリア.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(19, 43)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(201, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "※退所後訪問指導加算は1回限りです。"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(19, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 12)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "訪問日"
        '
        'date退所後訪問指導加算_算定日
        '
        Me.date退所後訪問指導加算_算定日._MyIsReadOnly = False
        Me.date退所後訪問指導加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所後訪問指導加算_算定日._MyIsボタン表示 = True
        Me.date退所後訪問指導加算_算定日._My日付 = New Date(0L)
        Me.date退所後訪問指導加算_算定日.BackColor = System.Drawing.Color.White
        Me.date退所後訪問指導加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所後訪問指導加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date退所後訪問指導加算_算定日.Name = "date退所後訪問指導加算_算定日"
        Me.date退所後訪問指導加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date退所後訪問指導加算_算定日.TabIndex = 1
        '
        'grp退所時指導加算
        '
        Me.grp退所時指導加算.Controls.Add(Me.btn退所時指導加算_クリア)
        Me.grp退所時指導加算.Controls.Add(Me.Label40)
        Me.grp退所時指導加算.Controls.Add(Me.Label41)
        Me.grp退所時指導加算.Controls.Add(Me.date退所時指導加算_算定日)
        Me.grp退所時指導加算.Location = New System.Drawing.Point(1215, 170)
        Me.grp退所時指導加算.Name = "grp退所時指導加算"
        Me.grp退所時指導加算.Size = New System.Drawing.Size(383, 60)
        Me.grp退所時指導加算.TabIndex = 33
        Me.grp退所時指導加算.TabStop = False
        Me.grp退所時指導加算.Text = "■退所時指導加算"
        '
        'btn退所時指導加算_クリア
        '
        Me.btn退所時指導加算_クリア.Location = New System.Drawing.Point(294, 16)
        Me.btn退所時指導加算_クリア.Name = "btn退所時指導加算_クリア"
        Me.btn退所時指導加算_クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn退所時指導加算_クリア.TabIndex = 2
        Me.btn退所時指導加算_クリア.Text = "設定をクリア"
        Me.btn退所時指導加算_クリア.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(19, 43)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(177, 12)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "※退所時指導加算は1回限りです。"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(19, 21)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 12)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "算定日"
        '
        'date退所時指導加算_算定日
        '
        Me.date退所時指導加算_算定日._MyIsReadOnly = False
        Me.date退所時指導加算_算定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退所時指導加算_算定日._MyIsボタン表示 = True
        Me.date退所時指導加算_算定日._My日付 = New Date(0L)
        Me.date退所時指導加算_算定日.BackColor = System.Drawing.Color.White
        Me.date退所時指導加算_算定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退所時指導加算_算定日.Location = New System.Drawing.Point(66, 18)
        Me.date退所時指導加算_算定日.Name = "date退所時指導加算_算定日"
        Me.date退所時指導加算_算定日.Size = New System.Drawing.Size(126, 19)
        Me.date退所時指導加算_算定日.TabIndex = 1
        '
        'dlg加算情報の登録
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1284, 688)
        Me.Controls.Add(Me.grp入居継続支援加算Andサービス提供体制強化加算)
        Me.Controls.Add(Me.grp退所時指導加算)
        Me.Controls.Add(Me.grp退所後訪問指導加算)
        Me.Controls.Add(Me.grp退所前訪問指導加算)
        Me.Controls.Add(Me.grp看取り介護加算_摘要)
        Me.Controls.Add(Me.grp褥瘡マネジメント加算)
        Me.Controls.Add(Me.grp配置医師緊急時対応加算)
        Me.Controls.Add(Me.grpかかりつけ医連携調整加算)
        Me.Controls.Add(Me.grp医療機関連携加算)
        Me.Controls.Add(Me.grp地域連携診療計画加算)
        Me.Controls.Add(Me.grp認知症情報提供加算)
        Me.Controls.Add(Me.grp老人訪問看護指示加算)
        Me.Controls.Add(Me.grp退所時情報提供加算)
        Me.Controls.Add(Me.grp入所前後訪問指導加算)
        Me.Controls.Add(Me.grp退所前連携加算)
        Me.Controls.Add(Me.grp退所後相談援助加算)
        Me.Controls.Add(Me.grp退所前訪問相談援助加算)
        Me.Controls.Add(Me.grp退所時相談援助加算)
        Me.Controls.Add(Me.grpターミナルケア加算)
        Me.Controls.Add(Me.pnlOkCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg加算情報の登録"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "加算情報の登録"
        Me.pnlOkCancel.ResumeLayout(False)
        Me.grpターミナルケア加算.ResumeLayout(False)
        Me.grpターミナルケア加算.PerformLayout()
        Me.grp退所時相談援助加算.ResumeLayout(False)
        Me.grp退所時相談援助加算.PerformLayout()
        Me.grp退所前訪問相談援助加算.ResumeLayout(False)
        Me.grp退所前訪問相談援助加算.PerformLayout()
        Me.grp退所後相談援助加算.ResumeLayout(False)
        Me.grp退所後相談援助加算.PerformLayout()
        Me.grp退所前連携加算.ResumeLayout(False)
        Me.grp退所前連携加算.PerformLayout()
        Me.grp入所前後訪問指導加算.ResumeLayout(False)
        Me.grp入所前後訪問指導加算.PerformLayout()
        Me.grp退所時情報提供加算.ResumeLayout(False)
        Me.grp退所時情報提供加算.PerformLayout()
        Me.grp老人訪問看護指示加算.ResumeLayout(False)
        Me.grp老人訪問看護指示加算.PerformLayout()
        Me.grp認知症情報提供加算.ResumeLayout(False)
        Me.grp認知症情報提供加算.PerformLayout()
        Me.grp地域連携診療計画加算.ResumeLayout(False)
        Me.grp地域連携診療計画加算.PerformLayout()
        Me.grp医療機関連携加算.ResumeLayout(False)
        Me.grp医療機関連携加算.PerformLayout()
        Me.grpかかりつけ医連携調整加算.ResumeLayout(False)
        Me.grpかかりつけ医連携調整加算.PerformLayout()
        Me.grp配置医師緊急時対応加算.ResumeLayout(False)
        Me.grp配置医師緊急時対応加算.PerformLayout()
        Me.grp褥瘡マネジメント加算.ResumeLayout(False)
        Me.grp褥瘡マネジメント加算.PerformLayout()
        Me.grp看取り介護加算_摘要.ResumeLayout(False)
        Me.grp看取り介護加算_摘要.PerformLayout()
        Me.grp入居継続支援加算Andサービス提供体制強化加算.ResumeLayout(False)
        Me.grp退所前訪問指導加算.ResumeLayout(False)
        Me.grp退所前訪問指導加算.PerformLayout()
        Me.grp退所後訪問指導加算.ResumeLayout(False)
        Me.grp退所後訪問指導加算.PerformLayout()
        Me.grp退所時指導加算.ResumeLayout(False)
        Me.grp退所時指導加算.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
