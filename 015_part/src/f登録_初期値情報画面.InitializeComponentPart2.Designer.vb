Partial Class f登録_初期値情報画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.btnFaxロゴ設定.Size = New System.Drawing.Size(91, 22)
        Me.btnFaxロゴ設定.TabIndex = 357
        Me.btnFaxロゴ設定.Tag = ""
        Me.btnFaxロゴ設定.Text = "ロゴ設定"
        Me.btnFaxロゴ設定.UseVisualStyleBackColor = True
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(198, 393)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(17, 12)
        Me.Label374.TabIndex = 245
        Me.Label374.Text = "件"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(15, 392)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(142, 12)
        Me.Label375.TabIndex = 244
        Me.Label375.Text = "介護経過記録読込み件数："
        '
        'num介護経過読込み件数
        '
        Me.num介護経過読込み件数._MyToolTip = ""
        Me.num介護経過読込み件数.BackColor = System.Drawing.Color.White
        Me.num介護経過読込み件数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num介護経過読込み件数.Isピリオドを許可する = True
        Me.num介護経過読込み件数.Isマイナスを許可する = True
        Me.num介護経過読込み件数.Location = New System.Drawing.Point(160, 389)
        Me.num介護経過読込み件数.Name = "num介護経過読込み件数"
        Me.num介護経過読込み件数.Size = New System.Drawing.Size(29, 19)
        Me.num介護経過読込み件数.TabIndex = 243
        '
        'tabPage判定会登録メンバー
        '
        Me.tabPage判定会登録メンバー.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage判定会登録メンバー.Controls.Add(Me.GroupBox49)
        Me.tabPage判定会登録メンバー.Location = New System.Drawing.Point(4, 22)
        Me.tabPage判定会登録メンバー.Name = "tabPage判定会登録メンバー"
        Me.tabPage判定会登録メンバー.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage判定会登録メンバー.Size = New System.Drawing.Size(892, 421)
        Me.tabPage判定会登録メンバー.TabIndex = 1
        Me.tabPage判定会登録メンバー.Text = "判定会登録メンバー"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Label286)
        Me.GroupBox49.Controls.Add(Me.Label285)
        Me.GroupBox49.Controls.Add(Me.Label284)
        Me.GroupBox49.Controls.Add(Me.Label236)
        Me.GroupBox49.Controls.Add(Me.Label184)
        Me.GroupBox49.Controls.Add(Me.Label183)
        Me.GroupBox49.Controls.Add(Me.Label171)
        Me.GroupBox49.Controls.Add(Me.Label110)
        Me.GroupBox49.Controls.Add(Me.Label49)
        Me.GroupBox49.Controls.Add(Me.Label50)
        Me.GroupBox49.Controls.Add(Me.Label51)
        Me.GroupBox49.Controls.Add(Me.Label52)
        Me.GroupBox49.Controls.Add(Me.Label53)
        Me.GroupBox49.Controls.Add(Me.Label55)
        Me.GroupBox49.Controls.Add(Me.Label56)
        Me.GroupBox49.Controls.Add(Me.Label57)
        Me.GroupBox49.Controls.Add(Me.ComboBox23)
        Me.GroupBox49.Controls.Add(Me.ComboBox37)
        Me.GroupBox49.Controls.Add(Me.ComboBox38)
        Me.GroupBox49.Controls.Add(Me.ComboBox39)
        Me.GroupBox49.Controls.Add(Me.ComboBox40)
        Me.GroupBox49.Controls.Add(Me.ComboBox41)
        Me.GroupBox49.Controls.Add(Me.ComboBox42)
        Me.GroupBox49.Controls.Add(Me.ComboBox43)
        Me.GroupBox49.Location = New System.Drawing.Point(18, 31)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(859, 81)
        Me.GroupBox49.TabIndex = 28
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "メンバー登録"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(745, 21)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(27, 12)
        Me.Label286.TabIndex = 619
        Me.Label286.Text = "No.8"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(640, 21)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(27, 12)
        Me.Label285.TabIndex = 618
        Me.Label285.Text = "No.7"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(535, 21)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(27, 12)
        Me.Label284.TabIndex = 617
        Me.Label284.Text = "No.6"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(430, 21)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(27, 12)
        Me.Label236.TabIndex = 616
        Me.Label236.Text = "No.5"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(325, 21)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(27, 12)
        Me.Label184.TabIndex = 615
        Me.Label184.Text = "No.4"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(220, 21)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(27, 12)
        Me.Label183.TabIndex = 614
        Me.Label183.Text = "No.3"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(115, 21)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(27, 12)
        Me.Label171.TabIndex = 613
        Me.Label171.Text = "No.2"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(10, 21)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(27, 12)
        Me.Label110.TabIndex = 612
        Me.Label110.Text = "No.1"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(751, 60)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(89, 12)
        Me.Label49.TabIndex = 611
        Me.Label49.Text = "介護支援専門員"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(647, 60)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(89, 12)
        Me.Label50.TabIndex = 610
        Me.Label50.Text = "介護支援専門員"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(542, 60)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(89, 12)
        Me.Label51.TabIndex = 609
        Me.Label51.Text = "介護支援専門員"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(439, 60)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(89, 12)
        Me.Label52.TabIndex = 608
        Me.Label52.Text = "介護支援専門員"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(333, 60)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(89, 12)
        Me.Label53.TabIndex = 607
        Me.Label53.Text = "介護支援専門員"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(227, 60)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(89, 12)
        Me.Label55.TabIndex = 606
        Me.Label55.Text = "介護支援専門員"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(124, 60)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(89, 12)
        Me.Label56.TabIndex = 605
        Me.Label56.Text = "介護支援専門員"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(18, 60)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(89, 12)
        Me.Label57.TabIndex = 604
        Me.Label57.Text = "介護支援専門員"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(745, 36)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox23.TabIndex = 603
        Me.ComboBox23.Tag = ""
        '
        'ComboBox37
        '
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Location = New System.Drawing.Point(640, 36)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox37.TabIndex = 602
        Me.ComboBox37.Tag = ""
        '
        'ComboBox38
        '
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Location = New System.Drawing.Point(535, 36)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox38.TabIndex = 601
        Me.ComboBox38.Tag = ""
        '
        'ComboBox39
        '
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Location = New System.Drawing.Point(430, 36)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox39.TabIndex = 600
        Me.ComboBox39.Tag = ""
        '
        'ComboBox40
        '
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Location = New System.Drawing.Point(325, 36)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox40.TabIndex = 599
        Me.ComboBox40.Tag = ""
        '
        'ComboBox41
        '
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Location = New System.Drawing.Point(220, 36)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox41.TabIndex = 598
        Me.ComboBox41.Tag = ""
        '
        'ComboBox42
        '
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Location = New System.Drawing.Point(115, 36)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox42.TabIndex = 597
        Me.ComboBox42.Tag = ""
        '
        'ComboBox43
        '
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Location = New System.Drawing.Point(10, 36)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox43.TabIndex = 596
        Me.ComboBox43.Tag = ""
        '
        'TabPage支援経過
        '
        Me.TabPage支援経過.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage支援経過.Controls.Add(Me.GroupBox3)
        Me.TabPage支援経過.Controls.Add(Me.btn支援経過_文例)
        Me.TabPage支援経過.Controls.Add(Me.btn支援経過_場所)
        Me.TabPage支援経過.Controls.Add(Me.btn支援経過_分類)
        Me.TabPage支援経過.Controls.Add(Me.dgv経過記録_場所)
        Me.TabPage支援経過.Controls.Add(Me.Label9)
        Me.TabPage支援経過.Controls.Add(Me.dgv経過記録_文例)
        Me.TabPage支援経過.Controls.Add(Me.dgv経過記録_分類)
        Me.TabPage支援経過.Controls.Add(Me.Label8)
        Me.TabPage支援経過.Controls.Add(Me.Label7)
        Me.TabPage支援経過.Location = New System.Drawing.Point(4, 22)
        Me.TabPage支援経過.Name = "TabPage支援経過"
        Me.TabPage支援経過.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage支援経過.Size = New System.Drawing.Size(892, 421)
        Me.TabPage支援経過.TabIndex = 7
        Me.TabPage支援経過.Text = "経過記録"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chk履歴有無)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Location = New System.Drawing.Point(37, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(339, 74)
        Me.GroupBox3.TabIndex = 370
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "入力設定"
        '
        'chk履歴有無
        '
        Me.chk履歴有無.AutoSize = True
        Me.chk履歴有無.Location = New System.Drawing.Point(23, 52)
        Me.chk履歴有無.Name = "chk履歴有無"
        Me.chk履歴有無.Size = New System.Drawing.Size(222, 16)
        Me.chk履歴有無.TabIndex = 0
        Me.chk履歴有無.Tag = "経過記録_履歴保存,varchar,1,,"
        Me.chk履歴有無.Text = "分類・場所入力時、入力履歴を保存する"
        Me.chk履歴有無.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(23, 24)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(280, 16)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Tag = "経過記録_内容_FCP入力方法,varchar,1,,"
        Me.CheckBox2.Text = "ファーストケアポータブルではテンプレート入力方式とする"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'btn支援経過_文例
        '
        Me.btn支援経過_文例.Location = New System.Drawing.Point(462, 379)
        Me.btn支援経過_文例.Name = "btn支援経過_文例"
        Me.btn支援経過_文例.Size = New System.Drawing.Size(75, 23)
        Me.btn支援経過_文例.TabIndex = 368
        Me.btn支援経過_文例.Text = "内容設定"
        Me.btn支援経過_文例.UseVisualStyleBackColor = True
        '
        'btn支援経過_場所
        '
        Me.btn支援経過_場所.Location = New System.Drawing.Point(247, 379)
        Me.btn支援経過_場所.Name = "btn支援経過_場所"
        Me.btn支援経過_場所.Size = New System.Drawing.Size(75, 23)
        Me.btn支援経過_場所.TabIndex = 367
        Me.btn支援経過_場所.Text = "場所設定"
        Me.btn支援経過_場所.UseVisualStyleBackColor = True
        '
        'btn支援経過_分類
        '
        Me.btn支援経過_分類.Location = New System.Drawing.Point(37, 379)
        Me.btn支援経過_分類.Name = "btn支援経過_分類"
        Me.btn支援経過_分類.Size = New System.Drawing.Size(75, 23)
        Me.btn支援経過_分類.TabIndex = 366
        Me.btn支援経過_分類.Text = "分類設定"
        Me.btn支援経過_分類.UseVisualStyleBackColor = True
        '
        'dgv経過記録_場所
        '
        Me.dgv経過記録_場所.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv経過記録_場所.Location = New System.Drawing.Point(247, 138)
        Me.dgv経過記録_場所.Name = "dgv経過記録_場所"
        Me.dgv経過記録_場所.RowTemplate.Height = 21
        Me.dgv経過記録_場所.Size = New System.Drawing.Size(171, 234)
        Me.dgv経過記録_場所.TabIndex = 365
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(245, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 364
        Me.Label9.Text = "場所"
        '
        'dgv経過記録_文例
        '
        Me.dgv経過記録_文例.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv経過記録_文例.Location = New System.Drawing.Point(462, 138)
        Me.dgv経過記録_文例.Name = "dgv経過記録_文例"
        Me.dgv経過記録_文例.RowTemplate.Height = 21
        Me.dgv経過記録_文例.Size = New System.Drawing.Size(365, 234)
        Me.dgv経過記録_文例.TabIndex = 363
        '
        'dgv経過記録_分類
        '
        Me.dgv経過記録_分類.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv経過記録_分類.Location = New System.Drawing.Point(37, 138)
        Me.dgv経過記録_分類.Name = "dgv経過記録_分類"
        Me.dgv経過記録_分類.RowTemplate.Height = 21
        Me.dgv経過記録_分類.Size = New System.Drawing.Size(171, 234)
        Me.dgv経過記録_分類.TabIndex = 362
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(460, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 361
        Me.Label8.Text = "経過記録内容"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(35, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 359
        Me.Label7.Text = "分類"
        '
        'tabPage食事関係
        '
        Me.tabPage食事関係.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage食事関係.Controls.Add(Me.gb食事_水分摂取)
        Me.tabPage食事関係.Controls.Add(Me.btnその他水分摂取_内容)
        Me.tabPage食事関係.Controls.Add(Me.dgvその他水分摂取_内容)
        Me.tabPage食事関係.Controls.Add(Me.Label12)
        Me.tabPage食事関係.Controls.Add(Me.grb食事時間)
        Me.tabPage食事関係.Controls.Add(Me.gb食事_記入リスト)
        Me.tabPage食事関係.Controls.Add(Me.gb食事_コメント設定)
        Me.tabPage食事関係.Controls.Add(Me.gb食事_おやつ)
        Me.tabPage食事関係.Controls.Add(Me.gb食事_副食形態)
        Me.tabPage食事関係.Controls.Add(Me.gb食事_主食形態)
        Me.tabPage食事関係.Location = New System.Drawing.Point(4, 22)
        Me.tabPage食事関係.Name = "tabPage食事関係"
        Me.tabPage食事関係.Size = New System.Drawing.Size(892, 421)
        Me.tabPage食事関係.TabIndex = 2
        Me.tabPage食事関係.Text = "食事関係"
        '
        'gb食事_水分摂取
        '
        Me.gb食事_水分摂取.Controls.Add(Me.rdoBtn水分摂取addNo)
        Me.gb食事_水分摂取.Controls.Add(Me.rdoBtn水分摂取addお茶)
        Me.gb食事_水分摂取.Location = New System.Drawing.Point(574, 212)
        Me.gb食事_水分摂取.Name = "gb食事_水分摂取"
        Me.gb食事_水分摂取.Size = New System.Drawing.Size(292, 55)
        Me.gb食事_水分摂取.TabIndex = 377
        Me.gb食事_水分摂取.TabStop = False
        Me.gb食事_水分摂取.Text = "水分摂取 設定"
        '
        'rdoBtn水分摂取addNo
        '
        Me.rdoBtn水分摂取addNo.AutoSize = True
        Me.rdoBtn水分摂取addNo.Location = New System.Drawing.Point(7, 34)
        Me.rdoBtn水分摂取addNo.Name = "rdoBtn水分摂取addNo"
        Me.rdoBtn水分摂取addNo.Size = New System.Drawing.Size(188, 16)
        Me.rdoBtn水分摂取addNo.TabIndex = 3
        Me.rdoBtn水分摂取addNo.TabStop = True
        Me.rdoBtn水分摂取addNo.Text = "水分摂取に食事のお茶は含めない"
        Me.rdoBtn水分摂取addNo.UseVisualStyleBackColor = True
        '
        'rdoBtn水分摂取addお茶
        '
        Me.rdoBtn水分摂取addお茶.AutoSize = True
        Me.rdoBtn水分摂取addお茶.Location = New System.Drawing.Point(7, 16)
        Me.rdoBtn水分摂取addお茶.Name = "rdoBtn水分摂取addお茶"
        Me.rdoBtn水分摂取addお茶.Size = New System.Drawing.Size(176, 16)
        Me.rdoBtn水分摂取addお茶.TabIndex = 2
        Me.rdoBtn水分摂取addお茶.TabStop = True
        Me.rdoBtn水分摂取addお茶.Text = "水分摂取に食事のお茶を含める"
        Me.rdoBtn水分摂取addお茶.UseVisualStyleBackColor = True
        '
        'btnその他水分摂取_内容
        '
        Me.btnその他水分摂取_内容.Location = New System.Drawing.Point(370, 387)
        Me.btnその他水分摂取_内容.Name = "btnその他水分摂取_内容"
        Me.btnその他水分摂取_内容.Size = New System.Drawing.Size(148, 23)
        Me.btnその他水分摂取_内容.TabIndex = 375
        Me.btnその他水分摂取_内容.Text = "その他水分摂取 内容設定"
        Me.btnその他水分摂取_内容.UseVisualStyleBackColor = True
        '
        'dgvその他水分摂取_内容
        '
        Me.dgvその他水分摂取_内容.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvその他水分摂取_内容.Location = New System.Drawing.Point(370, 232)
        Me.dgvその他水分摂取_内容.Name = "dgvその他水分摂取_内容"
        Me.dgvその他水分摂取_内容.RowTemplate.Height = 21
        Me.dgvその他水分摂取_内容.Size = New System.Drawing.Size(171, 150)
        Me.dgvその他水分摂取_内容.TabIndex = 374
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(368, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 12)
        Me.Label12.TabIndex = 373
        Me.Label12.Text = "その他水分摂取 内容"
        '
        'grb食事時間
        '
        Me.grb食事時間.Controls.Add(Me.MyTime5)
        Me.grb食事時間.Controls.Add(Me.MyTime4)
        Me.grb食事時間.Controls.Add(Me.MyTime3)
        Me.grb食事時間.Controls.Add(Me.MyTime食事時間_amおやつ)
        Me.grb食事時間.Controls.Add(Me.MyTime1)
        Me.grb食事時間.Controls.Add(Me.Label5)
        Me.grb食事時間.Controls.Add(Me.Label4)
        Me.grb食事時間.Controls.Add(Me.Label3)
        Me.grb食事時間.Controls.Add(Me.lbl食事時間_amおやつ)
        Me.grb食事時間.Controls.Add(Me.Label1)
        Me.grb食事時間.Location = New System.Drawing.Point(206, 176)
        Me.grb食事時間.Name = "grb食事時間"
        Me.grb食事時間.Size = New System.Drawing.Size(126, 179)
        Me.grb食事時間.TabIndex = 372
        Me.grb食事時間.TabStop = False
        Me.grb食事時間.Text = "食事時間"
        '
        'MyTime5
        '
        Me.MyTime5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime5.Location = New System.Drawing.Point(74, 148)
        Me.MyTime5.Name = "MyTime5"
        Me.MyTime5.Size = New System.Drawing.Size(38, 19)
        Me.MyTime5.TabIndex = 9
        Me.MyTime5.Tag = "食事時間_夕食,datetime"
        '
        'MyTime4
        '
        Me.MyTime4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime4.Location = New System.Drawing.Point(74, 117)
        Me.MyTime4.Name = "MyTime4"
        Me.MyTime4.Size = New System.Drawing.Size(38, 19)
        Me.MyTime4.TabIndex = 8
        Me.MyTime4.Tag = "食事時間_pmおやつ,datetime"
        '
        'MyTime3
        '
        Me.MyTime3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime3.Location = New System.Drawing.Point(74, 86)
        Me.MyTime3.Name = "MyTime3"
        Me.MyTime3.Size = New System.Drawing.Size(38, 19)
        Me.MyTime3.TabIndex = 7
        Me.MyTime3.Tag = "食事時間_昼食,datetime"
        '
        'MyTime食事時間_amおやつ
        '
        Me.MyTime食事時間_amおやつ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime食事時間_amおやつ.Location = New System.Drawing.Point(74, 55)
        Me.MyTime食事時間_amおやつ.Name = "MyTime食事時間_amおやつ"
        Me.MyTime食事時間_amおやつ.Size = New System.Drawing.Size(38, 19)
        Me.MyTime食事時間_amおやつ.TabIndex = 6
        Me.MyTime食事時間_amおやつ.Tag = "食事時間_amおやつ,datetime"
        '
        'MyTime1
        '
        Me.MyTime1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime1.Location = New System.Drawing.Point(74, 24)
        Me.MyTime1.Name = "MyTime1"
        Me.MyTime1.Size = New System.Drawing.Size(38, 19)
        Me.MyTime1.TabIndex = 5
        Me.MyTime1.Tag = "食事時間_朝食,datetime"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "夕食"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "pmおやつ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "昼食"
        '
        'lbl食事時間_amおやつ
        '
        Me.lbl食事時間_amおやつ.AutoSize = True
        Me.lbl食事時間_amおやつ.Location = New System.Drawing.Point(15, 58)
        Me.lbl食事時間_amおやつ.Name = "lbl食事時間_amおやつ"
        Me.lbl食事時間_amおやつ.Size = New System.Drawing.Size(49, 12)
        Me.lbl食事時間_amおやつ.TabIndex = 1
        Me.lbl食事時間_amおやつ.Text = "amおやつ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "朝食"
        '
        'gb食事_記入リスト
        '
        Me.gb食事_記入リスト.Controls.Add(Me.CheckBox78)
        Me.gb食事_記入リスト.Controls.Add(Me.CheckBox77)
        Me.gb食事_記入リスト.Controls.Add(Me.CheckBox76)
        Me.gb食事_記入リスト.Controls.Add(Me.CheckBox75)
        Me.gb食事_記入リスト.Controls.Add(Me.CheckBox74)
        Me.gb食事_記入リスト.Location = New System.Drawing.Point(353, 61)
        Me.gb食事_記入リスト.Name = "gb食事_記入リスト"
        Me.gb食事_記入リスト.Size = New System.Drawing.Size(335, 49)
        Me.gb食事_記入リスト.TabIndex = 371
        Me.gb食事_記入リスト.TabStop = False
        Me.gb食事_記入リスト.Text = "記入リスト"
        '
        'CheckBox78
        '
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(273, 25)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox78.TabIndex = 4
        Me.CheckBox78.Text = "夕食"
        Me.CheckBox78.UseVisualStyleBackColor = True
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Location = New System.Drawing.Point(198, 25)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(68, 16)
        Me.CheckBox77.TabIndex = 3
        Me.CheckBox77.Text = "pmおやつ"
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckBox76
        '
        Me.CheckBox76.AutoSize = True
        Me.CheckBox76.Location = New System.Drawing.Point(141, 25)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox76.TabIndex = 2
        Me.CheckBox76.Text = "昼食"
        Me.CheckBox76.UseVisualStyleBackColor = True
        '
        'CheckBox75
        '
        Me.CheckBox75.AutoSize = True
        Me.CheckBox75.Location = New System.Drawing.Point(66, 25)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(68, 16)
        Me.CheckBox75.TabIndex = 1
        Me.CheckBox75.Text = "amおやつ"
        Me.CheckBox75.UseVisualStyleBackColor = True
        '
        'CheckBox74
        '
        Me.CheckBox74.AutoSize = True
        Me.CheckBox74.Location = New System.Drawing.Point(9, 25)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox74.TabIndex = 0
        Me.CheckBox74.Text = "朝食"
        Me.CheckBox74.UseVisualStyleBackColor = True
        '
        'gb食事_コメント設定
        '
        Me.gb食事_コメント設定.Controls.Add(Me.TextBox25)
        Me.gb食事_コメント設定.Location = New System.Drawing.Point(353, 125)
        Me.gb食事_コメント設定.Name = "gb食事_コメント設定"
        Me.gb食事_コメント設定.Size = New System.Drawing.Size(513, 41)
        Me.gb食事_コメント設定.TabIndex = 214
        Me.gb食事_コメント設定.TabStop = False
        Me.gb食事_コメント設定.Text = "目安などコメント設定"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(6, 14)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(496, 19)
        Me.TextBox25.TabIndex = 0
        Me.TextBox25.Tag = "食事_目安などコメント,varchar,100"
        '
        'gb食事_おやつ
        '
        Me.gb食事_おやつ.Controls.Add(Me.rdoBtn食事_おやつ_午前と午後)
        Me.gb食事_おやつ.Controls.Add(Me.rdoBtn食事_おやつ_午後のみ)
        Me.gb食事_おやつ.Location = New System.Drawing.Point(353, 11)
        Me.gb食事_おやつ.Name = "gb食事_おやつ"
        Me.gb食事_おやつ.Size = New System.Drawing.Size(335, 41)
        Me.gb食事_おやつ.TabIndex = 213
        Me.gb食事_おやつ.TabStop = False
        Me.gb食事_おやつ.Text = "おやつ"
        '
        'rdoBtn食事_おやつ_午前と午後
        '
        Me.rdoBtn食事_おやつ_午前と午後.AutoSize = True
        Me.rdoBtn食事_おやつ_午前と午後.Location = New System.Drawing.Point(125, 19)
        Me.rdoBtn食事_おやつ_午前と午後.Name = "rdoBtn食事_おやつ_午前と午後"
        Me.rdoBtn食事_おやつ_午前と午後.Size = New System.Drawing.Size(79, 16)
        Me.rdoBtn食事_おやつ_午前と午後.TabIndex = 1
        Me.rdoBtn食事_おやつ_午前と午後.TabStop = True
        Me.rdoBtn食事_おやつ_午前と午後.Tag = ""
        Me.rdoBtn食事_おやつ_午前と午後.Text = "午前と午後"
        Me.rdoBtn食事_おやつ_午前と午後.UseVisualStyleBackColor = True
        '
        'rdoBtn食事_おやつ_午後のみ
        '
        Me.rdoBtn食事_おやつ_午後のみ.AutoSize = True
        Me.rdoBtn食事_おやつ_午後のみ.Location = New System.Drawing.Point(33, 18)
        Me.rdoBtn食事_おやつ_午後のみ.Name = "rdoBtn食事_おやつ_午後のみ"
        Me.rdoBtn食事_おやつ_午後のみ.Size = New System.Drawing.Size(68, 16)
        Me.rdoBtn食事_おやつ_午後のみ.TabIndex = 0
        Me.rdoBtn食事_おやつ_午後のみ.TabStop = True
        Me.rdoBtn食事_おやつ_午後のみ.Tag = ""
        Me.rdoBtn食事_おやつ_午後のみ.Text = "午後のみ"
        Me.rdoBtn食事_おやつ_午後のみ.UseVisualStyleBackColor = True
        '
        'gb食事_副食形態
        '
        Me.gb食事_副食形態.Controls.Add(Me.Label347)
        Me.gb食事_副食形態.Controls.Add(Me.TextBox31)
        Me.gb食事_副食形態.Controls.Add(Me.Label351)
        Me.gb食事_副食形態.Controls.Add(Me.TextBox32)
        Me.gb食事_副食形態.Controls.Add(Me.Label352)
        Me.gb食事_副食形態.Controls.Add(Me.TextBox33)
        Me.gb食事_副食形態.Controls.Add(Me.Label353)
        Me.gb食事_副食形態.Controls.Add(Me.TextBox34)
        Me.gb食事_副食形態.Controls.Add(Me.Label354)
        Me.gb食事_副食形態.Controls.Add(Me.TextBox35)
        Me.gb食事_副食形態.Controls.Add(Me.Label355)
        Me.gb食事_副食形態.Location = New System.Drawing.Point(206, 11)
        Me.gb食事_副食形態.Name = "gb食事_副食形態"
        Me.gb食事_副食形態.Size = New System.Drawing.Size(126, 150)
        Me.gb食事_副食形態.TabIndex = 209
        Me.gb食事_副食形態.TabStop = False
        Me.gb食事_副食形態.Text = "副食形態"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(11, 125)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(101, 12)
        Me.Label347.TabIndex = 216
        Me.Label347.Text = "6：　他　　　<- 固定"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(33, 100)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(45, 19)
        Me.TextBox31.TabIndex = 9
        Me.TextBox31.Tag = "施設_食事_副食形態5,varchar,50"
        Me.TextBox31.Text = "ミキサー"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(11, 104)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(17, 12)
        Me.Label351.TabIndex = 8
        Me.Label351.Text = "5："
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(33, 80)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(45, 19)
        Me.TextBox32.TabIndex = 7
        Me.TextBox32.Tag = "施設_食事_副食形態4,varchar,50"
        Me.TextBox32.Text = "みじん"
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(11, 84)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(17, 12)
        Me.Label352.TabIndex = 6
        Me.Label352.Text = "4："
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(33, 61)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(45, 19)
        Me.TextBox33.TabIndex = 5
        Me.TextBox33.Tag = "施設_食事_副食形態3,varchar,50"
        Me.TextBox33.Text = "きざみ"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(11, 65)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(17, 12)
        Me.Label353.TabIndex = 4
        Me.Label353.Text = "3："
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(33, 41)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(45, 19)
        Me.TextBox34.TabIndex = 3
        Me.TextBox34.Tag = "施設_食事_副食形態2,varchar,50"
        Me.TextBox34.Text = "一口大"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(11, 45)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(17, 12)
        Me.Label354.TabIndex = 2
        Me.Label354.Text = "2："
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(33, 21)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(45, 19)
        Me.TextBox35.TabIndex = 1
        Me.TextBox35.Tag = "施設_食事_副食形態1,varchar,50"
        Me.TextBox35.Text = "普通"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(11, 25)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(17, 12)
        Me.Label355.TabIndex = 0
        Me.Label355.Text = "1："
        '
        'gb食事_主食形態
        '
        Me.gb食事_主食形態.Controls.Add(Me.Label341)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox21)
        Me.gb食事_主食形態.Controls.Add(Me.Label320)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox22)
        Me.gb食事_主食形態.Controls.Add(Me.Label321)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox23)
        Me.gb食事_主食形態.Controls.Add(Me.Label323)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox24)
        Me.gb食事_主食形態.Controls.Add(Me.Label325)
        Me.gb食事_主食形態.Controls.Add(Me.Label319)
        Me.gb食事_主食形態.Controls.Add(Me.Label318)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox20)
        Me.gb食事_主食形態.Controls.Add(Me.Label315)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox19)
        Me.gb食事_主食形態.Controls.Add(Me.Label301)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox18)
        Me.gb食事_主食形態.Controls.Add(Me.Label300)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox17)
        Me.gb食事_主食形態.Controls.Add(Me.Label299)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox16)
        Me.gb食事_主食形態.Controls.Add(Me.Label298)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox15)
        Me.gb食事_主食形態.Controls.Add(Me.Label297)
        Me.gb食事_主食形態.Controls.Add(Me.TextBox14)
        Me.gb食事_主食形態.Controls.Add(Me.Label295)
        Me.gb食事_主食形態.Location = New System.Drawing.Point(27, 11)
        Me.gb食事_主食形態.Name = "gb食事_主食形態"
        Me.gb食事_主食形態.Size = New System.Drawing.Size(156, 297)
        Me.gb食事_主食形態.TabIndex = 0
        Me.gb食事_主食形態.TabStop = False
        Me.gb食事_主食形態.Text = "主食形態"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(11, 277)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(101, 12)
        Me.Label341.TabIndex = 225
        Me.Label341.Text = "5：　他　　　<- 固定"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(33, 256)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(78, 19)
        Me.TextBox21.TabIndex = 224
        Me.TextBox21.Tag = "施設_食事_主食区分_パン食時4,varchar,50"
        Me.TextBox21.Text = "パン粥ミキサー"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(11, 260)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(17, 12)
        Me.Label320.TabIndex = 223
        Me.Label320.Text = "4："
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(33, 237)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(78, 19)
        Me.TextBox22.TabIndex = 222
        Me.TextBox22.Tag = "施設_食事_主食区分_パン食時3,varchar,50"
        Me.TextBox22.Text = "パン粥"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(11, 241)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(17, 12)
        Me.Label321.TabIndex = 221
        Me.Label321.Text = "3："
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(33, 217)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(78, 19)
        Me.TextBox23.TabIndex = 220
        Me.TextBox23.Tag = "施設_食事_主食区分_パン食時2,varchar,50"
        Me.TextBox23.Text = "一口大"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(11, 221)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(17, 12)
        Me.Label323.TabIndex = 219
        Me.Label323.Text = "2："
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(33, 197)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(78, 19)
        Me.TextBox24.TabIndex = 218
        Me.TextBox24.Tag = "施設_食事_主食区分_パン食時1,varchar,50"
        Me.TextBox24.Text = "パン（そのまま）"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(11, 201)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(17, 12)
        Me.Label325.TabIndex = 217
        Me.Label325.Text = "1："
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(11, 165)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(101, 12)
        Me.Label319.TabIndex = 216
        Me.Label319.Text = "8：　他　　　<- 固定"
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.ForeColor = System.Drawing.Color.Black
        Me.Label318.Location = New System.Drawing.Point(11, 181)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(132, 12)
        Me.Label318.TabIndex = 215
        Me.Label318.Text = "-------パン食時-------"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(33, 142)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(45, 19)
        Me.TextBox20.TabIndex = 13
        Me.TextBox20.Tag = "施設_食事_主食区分7,varchar,50"
        Me.TextBox20.Text = "流動食"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(11, 146)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(17, 12)
        Me.Label315.TabIndex = 12
        Me.Label315.Text = "7："
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(33, 121)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(45, 19)
        Me.TextBox19.TabIndex = 11
        Me.TextBox19.Tag = "施設_食事_主食区分6,varchar,50"
        Me.TextBox19.Text = "三分粥"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(11, 125)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(17, 12)
        Me.Label301.TabIndex = 10
        Me.Label301.Text = "6："
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(33, 100)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(45, 19)
        Me.TextBox18.TabIndex = 9
        Me.TextBox18.Tag = "施設_食事_主食区分5,varchar,50"
        Me.TextBox18.Text = "五分粥"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(11, 104)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(17, 12)
        Me.Label300.TabIndex = 8
        Me.Label300.Text = "5："
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(33, 80)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(45, 19)
        Me.TextBox17.TabIndex = 7
        Me.TextBox17.Tag = "施設_食事_主食区分4,varchar,50"
        Me.TextBox17.Text = "七分粥"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(11, 84)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(17, 12)
        Me.Label299.TabIndex = 6
        Me.Label299.Text = "4："
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(33, 61)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(45, 19)
        Me.TextBox16.TabIndex = 5
        Me.TextBox16.Tag = "施設_食事_主食区分3,varchar,50"
        Me.TextBox16.Text = "全粥"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(11, 65)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(17, 12)
        Me.Label298.TabIndex = 4
        Me.Label298.Text = "3："
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(33, 41)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(45, 19)
        Me.TextBox15.TabIndex = 3
        Me.TextBox15.Tag = "施設_食事_主食区分2,varchar,50"
        Me.TextBox15.Text = "軟飯"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(11, 45)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(17, 12)
        Me.Label297.TabIndex = 2
        Me.Label297.Text = "2："
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(33, 21)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(45, 19)
        Me.TextBox14.TabIndex = 1
        Me.TextBox14.Tag = "施設_食事_主食区分1,varchar,50"
        Me.TextBox14.Text = "ご飯"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(11, 25)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(17, 12)
        Me.Label295.TabIndex = 0
        Me.Label295.Text = "1："
        '
        'tabPageバイタル関係
        '
        Me.tabPageバイタル関係.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPageバイタル関係.Controls.Add(Me.GroupBox81)
        Me.tabPageバイタル関係.Location = New System.Drawing.Point(4, 22)
        Me.tabPageバイタル関係.Name = "tabPageバイタル関係"
        Me.tabPageバイタル関係.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageバイタル関係.Size = New System.Drawing.Size(892, 421)
        Me.tabPageバイタル関係.TabIndex = 3
        Me.tabPageバイタル関係.Text = "バイタル関係"
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.MyNumeric12)
        Me.GroupBox81.Controls.Add(Me.Label20)
        Me.GroupBox81.Controls.Add(Me.MyNumeric11)
        Me.GroupBox81.Controls.Add(Me.Label19)
        Me.GroupBox81.Controls.Add(Me.Label415)
        Me.GroupBox81.Controls.Add(Me.Label414)
        Me.GroupBox81.Controls.Add(Me.MyNumeric9)
        Me.GroupBox81.Controls.Add(Me.Label373)
        Me.GroupBox81.Controls.Add(Me.MyNumeric10)
        Me.GroupBox81.Controls.Add(Me.MyNumeric7)
        Me.GroupBox81.Controls.Add(Me.Label372)
        Me.GroupBox81.Controls.Add(Me.MyNumeric8)
        Me.GroupBox81.Controls.Add(Me.MyNumeric5)
        Me.GroupBox81.Controls.Add(Me.Label371)
        Me.GroupBox81.Controls.Add(Me.MyNumeric6)
        Me.GroupBox81.Controls.Add(Me.MyNumeric3)
        Me.GroupBox81.Controls.Add(Me.Label370)
        Me.GroupBox81.Controls.Add(Me.MyNumeric4)
        Me.GroupBox81.Controls.Add(Me.MyNumeric2)
        Me.GroupBox81.Controls.Add(Me.Label324)
        Me.GroupBox81.Controls.Add(Me.MyNumeric1)
        Me.GroupBox81.Controls.Add(Me.Label365)
        Me.GroupBox81.Controls.Add(Me.Label366)
        Me.GroupBox81.Controls.Add(Me.Label367)
        Me.GroupBox81.Controls.Add(Me.Label368)
        Me.GroupBox81.Controls.Add(Me.Label369)
        Me.GroupBox81.Location = New System.Drawing.Point(21, 33)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(189, 177)
        Me.GroupBox81.TabIndex = 210
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "正常値範囲"
        '
        'MyNumeric12
        '
        Me.MyNumeric12._MyToolTip = ""
        Me.MyNumeric12.BackColor = System.Drawing.Color.White
        Me.MyNumeric12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric12.Isピリオドを許可する = True
        Me.MyNumeric12.Isマイナスを許可する = True
        Me.MyNumeric12.Location = New System.Drawing.Point(144, 97)
        Me.MyNumeric12.Name = "MyNumeric12"
        Me.MyNumeric12.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric12.TabIndex = 228
        Me.MyNumeric12.Tag = "バイタル_初期値_血圧低_適正上限値,varchar,3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(121, 101)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 237
        Me.Label20.Text = "～"
        '
        'txt夜勤2
        '
        Me.txt夜勤2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt夜勤2.Location = New System.Drawing.Point(158, 90)
        Me.txt夜勤2.Name = "txt夜勤2"
        Me.txt夜勤2.Size = New System.Drawing.Size(38, 19)
        Me.txt夜勤2.TabIndex = 3
        Me.txt夜勤2.Tag = "夜勤_終了時刻,datetime"
        '
        'MyNumeric11
        '
        Me.MyNumeric11._MyToolTip = ""
    End Sub

End Class
