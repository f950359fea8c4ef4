Partial Class f登録_初期値情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(416, 56)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(29, 12)
        Me.Label144.TabIndex = 607
        Me.Label144.Text = "名称"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label145.Location = New System.Drawing.Point(550, 56)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(29, 12)
        Me.Label145.TabIndex = 611
        Me.Label145.Text = "名称"
        '
        'cmb生活介護_介護給付_付帯サービス_分類3
        '
        Me.cmb生活介護_介護給付_付帯サービス_分類3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_分類3.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_分類3.Location = New System.Drawing.Point(311, 25)
        Me.cmb生活介護_介護給付_付帯サービス_分類3.Name = "cmb生活介護_介護給付_付帯サービス_分類3"
        Me.cmb生活介護_介護給付_付帯サービス_分類3.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_分類3.TabIndex = 600
        Me.cmb生活介護_介護給付_付帯サービス_分類3.Tag = ""
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label152.Location = New System.Drawing.Point(148, 30)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(29, 12)
        Me.Label152.TabIndex = 597
        Me.Label152.Text = "分類"
        '
        'cmb生活介護_介護給付_付帯サービス_分類5
        '
        Me.cmb生活介護_介護給付_付帯サービス_分類5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_分類5.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_分類5.Location = New System.Drawing.Point(579, 23)
        Me.cmb生活介護_介護給付_付帯サービス_分類5.Name = "cmb生活介護_介護給付_付帯サービス_分類5"
        Me.cmb生活介護_介護給付_付帯サービス_分類5.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_分類5.TabIndex = 608
        Me.cmb生活介護_介護給付_付帯サービス_分類5.Tag = ""
        '
        'cmb生活介護_介護給付_付帯サービス_名称5
        '
        Me.cmb生活介護_介護給付_付帯サービス_名称5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_名称5.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_名称5.Location = New System.Drawing.Point(579, 51)
        Me.cmb生活介護_介護給付_付帯サービス_名称5.Name = "cmb生活介護_介護給付_付帯サービス_名称5"
        Me.cmb生活介護_介護給付_付帯サービス_名称5.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_名称5.TabIndex = 610
        Me.cmb生活介護_介護給付_付帯サービス_名称5.Tag = ""
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label153.Location = New System.Drawing.Point(148, 58)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(29, 12)
        Me.Label153.TabIndex = 599
        Me.Label153.Text = "名称"
        '
        'cmb生活介護_介護給付_付帯サービス_名称2
        '
        Me.cmb生活介護_介護給付_付帯サービス_名称2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_名称2.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_名称2.Location = New System.Drawing.Point(177, 53)
        Me.cmb生活介護_介護給付_付帯サービス_名称2.Name = "cmb生活介護_介護給付_付帯サービス_名称2"
        Me.cmb生活介護_介護給付_付帯サービス_名称2.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_名称2.TabIndex = 598
        Me.cmb生活介護_介護給付_付帯サービス_名称2.Tag = ""
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label154.Location = New System.Drawing.Point(550, 28)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(29, 12)
        Me.Label154.TabIndex = 609
        Me.Label154.Text = "分類"
        '
        'GroupBox38
        '
        Me.GroupBox38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox38.Controls.Add(Me.Label116)
        Me.GroupBox38.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(861, 272)
        Me.GroupBox38.TabIndex = 403
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "加減算サービス（介護保険対象サービス）"
        Me.GroupBox38.Visible = False
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label116.Location = New System.Drawing.Point(30, 237)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(187, 21)
        Me.Label116.TabIndex = 409
        Me.Label116.Text = "非表示にしておきます"
        '
        'TabPage23
        '
        Me.TabPage23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage23.Controls.Add(Me.GroupBox45)
        Me.TabPage23.Controls.Add(Me.GroupBox42)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(892, 421)
        Me.TabPage23.TabIndex = 1
        Me.TabPage23.Text = "予防給付"
        '
        'GroupBox45
        '
        Me.GroupBox45.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox45.Controls.Add(Me.Label188)
        Me.GroupBox45.Controls.Add(Me.Label189)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_分類1)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_分類4)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_名称6)
        Me.GroupBox45.Controls.Add(Me.Label190)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_名称1)
        Me.GroupBox45.Controls.Add(Me.Label191)
        Me.GroupBox45.Controls.Add(Me.Label192)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_名称3)
        Me.GroupBox45.Controls.Add(Me.Label193)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_名称4)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_分類6)
        Me.GroupBox45.Controls.Add(Me.Label194)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_分類2)
        Me.GroupBox45.Controls.Add(Me.Label195)
        Me.GroupBox45.Controls.Add(Me.Label196)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_分類3)
        Me.GroupBox45.Controls.Add(Me.Label197)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_分類5)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_名称5)
        Me.GroupBox45.Controls.Add(Me.Label198)
        Me.GroupBox45.Controls.Add(Me.cmb生活介護_予防給付_付帯サービス_名称2)
        Me.GroupBox45.Controls.Add(Me.Label199)
        Me.GroupBox45.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(861, 83)
        Me.GroupBox45.TabIndex = 238
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label188.Location = New System.Drawing.Point(14, 30)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(29, 12)
        Me.Label188.TabIndex = 593
        Me.Label188.Text = "分類"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label189.Location = New System.Drawing.Point(684, 56)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(29, 12)
        Me.Label189.TabIndex = 615
        Me.Label189.Text = "名称"
        '
        'cmb生活介護_予防給付_付帯サービス_分類1
        '
        Me.cmb生活介護_予防給付_付帯サービス_分類1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_分類1.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_分類1.Location = New System.Drawing.Point(43, 25)
        Me.cmb生活介護_予防給付_付帯サービス_分類1.Name = "cmb生活介護_予防給付_付帯サービス_分類1"
        Me.cmb生活介護_予防給付_付帯サービス_分類1.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_分類1.TabIndex = 592
        Me.cmb生活介護_予防給付_付帯サービス_分類1.Tag = ""
        '
        'cmb生活介護_予防給付_付帯サービス_分類4
        '
        Me.cmb生活介護_予防給付_付帯サービス_分類4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_分類4.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_分類4.Location = New System.Drawing.Point(445, 25)
        Me.cmb生活介護_予防給付_付帯サービス_分類4.Name = "cmb生活介護_予防給付_付帯サービス_分類4"
        Me.cmb生活介護_予防給付_付帯サービス_分類4.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_分類4.TabIndex = 604
        Me.cmb生活介護_予防給付_付帯サービス_分類4.Tag = ""
        '
        'cmb生活介護_予防給付_付帯サービス_名称6
        '
        Me.cmb生活介護_予防給付_付帯サービス_名称6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_名称6.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_名称6.Location = New System.Drawing.Point(713, 51)
        Me.cmb生活介護_予防給付_付帯サービス_名称6.Name = "cmb生活介護_予防給付_付帯サービス_名称6"
        Me.cmb生活介護_予防給付_付帯サービス_名称6.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_名称6.TabIndex = 614
        Me.cmb生活介護_予防給付_付帯サービス_名称6.Tag = ""
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label190.Location = New System.Drawing.Point(282, 58)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(29, 12)
        Me.Label190.TabIndex = 603
        Me.Label190.Text = "名称"
        '
        'cmb生活介護_予防給付_付帯サービス_名称1
        '
        Me.cmb生活介護_予防給付_付帯サービス_名称1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_名称1.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_名称1.Location = New System.Drawing.Point(43, 51)
        Me.cmb生活介護_予防給付_付帯サービス_名称1.Name = "cmb生活介護_予防給付_付帯サービス_名称1"
        Me.cmb生活介護_予防給付_付帯サービス_名称1.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_名称1.TabIndex = 594
        Me.cmb生活介護_予防給付_付帯サービス_名称1.Tag = ""
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label191.Location = New System.Drawing.Point(416, 30)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(29, 12)
        Me.Label191.TabIndex = 605
        Me.Label191.Text = "分類"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label192.Location = New System.Drawing.Point(684, 28)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(29, 12)
        Me.Label192.TabIndex = 613
        Me.Label192.Text = "分類"
        '
        'cmb生活介護_予防給付_付帯サービス_名称3
        '
        Me.cmb生活介護_予防給付_付帯サービス_名称3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_名称3.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_名称3.Location = New System.Drawing.Point(311, 53)
        Me.cmb生活介護_予防給付_付帯サービス_名称3.Name = "cmb生活介護_予防給付_付帯サービス_名称3"
        Me.cmb生活介護_予防給付_付帯サービス_名称3.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_名称3.TabIndex = 602
        Me.cmb生活介護_予防給付_付帯サービス_名称3.Tag = ""
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label193.Location = New System.Drawing.Point(14, 56)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(29, 12)
        Me.Label193.TabIndex = 595
        Me.Label193.Text = "名称"
        '
        'cmb生活介護_予防給付_付帯サービス_名称4
        '
        Me.cmb生活介護_予防給付_付帯サービス_名称4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_名称4.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_名称4.Location = New System.Drawing.Point(445, 51)
        Me.cmb生活介護_予防給付_付帯サービス_名称4.Name = "cmb生活介護_予防給付_付帯サービス_名称4"
        Me.cmb生活介護_予防給付_付帯サービス_名称4.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_名称4.TabIndex = 606
        Me.cmb生活介護_予防給付_付帯サービス_名称4.Tag = ""
        '
        'cmb生活介護_予防給付_付帯サービス_分類6
        '
        Me.cmb生活介護_予防給付_付帯サービス_分類6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_分類6.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_分類6.Location = New System.Drawing.Point(713, 23)
        Me.cmb生活介護_予防給付_付帯サービス_分類6.Name = "cmb生活介護_予防給付_付帯サービス_分類6"
        Me.cmb生活介護_予防給付_付帯サービス_分類6.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_分類6.TabIndex = 612
        Me.cmb生活介護_予防給付_付帯サービス_分類6.Tag = ""
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label194.Location = New System.Drawing.Point(282, 30)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(29, 12)
        Me.Label194.TabIndex = 601
        Me.Label194.Text = "分類"
        '
        'cmb生活介護_予防給付_付帯サービス_分類2
        '
        Me.cmb生活介護_予防給付_付帯サービス_分類2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_分類2.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_分類2.Location = New System.Drawing.Point(177, 25)
        Me.cmb生活介護_予防給付_付帯サービス_分類2.Name = "cmb生活介護_予防給付_付帯サービス_分類2"
        Me.cmb生活介護_予防給付_付帯サービス_分類2.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_分類2.TabIndex = 596
        Me.cmb生活介護_予防給付_付帯サービス_分類2.Tag = ""
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label195.Location = New System.Drawing.Point(416, 56)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(29, 12)
        Me.Label195.TabIndex = 607
        Me.Label195.Text = "名称"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label196.Location = New System.Drawing.Point(550, 56)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(29, 12)
        Me.Label196.TabIndex = 611
        Me.Label196.Text = "名称"
        '
        'cmb生活介護_予防給付_付帯サービス_分類3
        '
        Me.cmb生活介護_予防給付_付帯サービス_分類3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_分類3.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_分類3.Location = New System.Drawing.Point(311, 25)
        Me.cmb生活介護_予防給付_付帯サービス_分類3.Name = "cmb生活介護_予防給付_付帯サービス_分類3"
        Me.cmb生活介護_予防給付_付帯サービス_分類3.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_分類3.TabIndex = 600
        Me.cmb生活介護_予防給付_付帯サービス_分類3.Tag = ""
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label197.Location = New System.Drawing.Point(148, 30)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(29, 12)
        Me.Label197.TabIndex = 597
        Me.Label197.Text = "分類"
        '
        'cmb生活介護_予防給付_付帯サービス_分類5
        '
        Me.cmb生活介護_予防給付_付帯サービス_分類5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_分類5.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_分類5.Location = New System.Drawing.Point(579, 23)
        Me.cmb生活介護_予防給付_付帯サービス_分類5.Name = "cmb生活介護_予防給付_付帯サービス_分類5"
        Me.cmb生活介護_予防給付_付帯サービス_分類5.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_分類5.TabIndex = 608
        Me.cmb生活介護_予防給付_付帯サービス_分類5.Tag = ""
        '
        'cmb生活介護_予防給付_付帯サービス_名称5
        '
        Me.cmb生活介護_予防給付_付帯サービス_名称5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_名称5.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_名称5.Location = New System.Drawing.Point(579, 51)
        Me.cmb生活介護_予防給付_付帯サービス_名称5.Name = "cmb生活介護_予防給付_付帯サービス_名称5"
        Me.cmb生活介護_予防給付_付帯サービス_名称5.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_名称5.TabIndex = 610
        Me.cmb生活介護_予防給付_付帯サービス_名称5.Tag = ""
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label198.Location = New System.Drawing.Point(148, 58)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(29, 12)
        Me.Label198.TabIndex = 599
        Me.Label198.Text = "名称"
        '
        'cmb生活介護_予防給付_付帯サービス_名称2
        '
        Me.cmb生活介護_予防給付_付帯サービス_名称2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_予防給付_付帯サービス_名称2.FormattingEnabled = True
        Me.cmb生活介護_予防給付_付帯サービス_名称2.Location = New System.Drawing.Point(177, 53)
        Me.cmb生活介護_予防給付_付帯サービス_名称2.Name = "cmb生活介護_予防給付_付帯サービス_名称2"
        Me.cmb生活介護_予防給付_付帯サービス_名称2.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_予防給付_付帯サービス_名称2.TabIndex = 598
        Me.cmb生活介護_予防給付_付帯サービス_名称2.Tag = ""
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label199.Location = New System.Drawing.Point(550, 28)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(29, 12)
        Me.Label199.TabIndex = 609
        Me.Label199.Text = "分類"
        '
        'GroupBox42
        '
        Me.GroupBox42.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox42.Controls.Add(Me.Label117)
        Me.GroupBox42.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(861, 236)
        Me.GroupBox42.TabIndex = 240
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "加減算サービス（介護保険対象サービス）"
        Me.GroupBox42.Visible = False
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label117.Location = New System.Drawing.Point(8, 208)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(187, 21)
        Me.Label117.TabIndex = 409
        Me.Label117.Text = "非表示にしておきます"
        '
        'TabPageTMS
        '
        Me.TabPageTMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPageTMS.Controls.Add(Me.lblTree_1)
        Me.TabPageTMS.Controls.Add(Me.chkCsuApi_Sub)
        Me.TabPageTMS.Controls.Add(Me.chkCsuApi)
        Me.TabPageTMS.Controls.Add(Me.chkStaffApi)
        Me.TabPageTMS.Controls.Add(Me.lblTree_2)
        Me.TabPageTMS.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTMS.Name = "TabPageTMS"
        Me.TabPageTMS.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTMS.Size = New System.Drawing.Size(941, 502)
        Me.TabPageTMS.TabIndex = 5
        Me.TabPageTMS.Text = "TMS関係"
        '
        'lblTree_1
        '
        Me.lblTree_1.AutoSize = True
        Me.lblTree_1.BackColor = System.Drawing.Color.Transparent
        Me.lblTree_1.Location = New System.Drawing.Point(44, 53)
        Me.lblTree_1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTree_1.Name = "lblTree_1"
        Me.lblTree_1.Size = New System.Drawing.Size(8, 12)
        Me.lblTree_1.TabIndex = 8
        Me.lblTree_1.Text = "|"
        '
        'chkCsuApi_Sub
        '
        Me.chkCsuApi_Sub.AutoSize = True
        Me.chkCsuApi_Sub.Location = New System.Drawing.Point(59, 58)
        Me.chkCsuApi_Sub.Name = "chkCsuApi_Sub"
        Me.chkCsuApi_Sub.Size = New System.Drawing.Size(220, 16)
        Me.chkCsuApi_Sub.TabIndex = 5
        Me.chkCsuApi_Sub.Tag = "TMSと利用者情報の連携を行う_新規登録,varchar,1"
        Me.chkCsuApi_Sub.Text = "ファーストケアからの新規登録を可能とする"
        Me.chkCsuApi_Sub.UseVisualStyleBackColor = True
        '
        'chkCsuApi
        '
        Me.chkCsuApi.AutoSize = True
        Me.chkCsuApi.Location = New System.Drawing.Point(41, 39)
        Me.chkCsuApi.Name = "chkCsuApi"
        Me.chkCsuApi.Size = New System.Drawing.Size(313, 16)
        Me.chkCsuApi.TabIndex = 6
        Me.chkCsuApi.Tag = "TMSと利用者情報の連携を行う,varchar,1"
        Me.chkCsuApi.Text = "利用者情報をオプション機能「トータルマネジメント」と連携する"
        Me.chkCsuApi.UseVisualStyleBackColor = True
        '
        'chkStaffApi
        '
        Me.chkStaffApi.AutoSize = True
        Me.chkStaffApi.Location = New System.Drawing.Point(41, 97)
        Me.chkStaffApi.Name = "chkStaffApi"
        Me.chkStaffApi.Size = New System.Drawing.Size(301, 16)
        Me.chkStaffApi.TabIndex = 7
        Me.chkStaffApi.Tag = "TMSと職員情報の連携を行う,varchar,1"
        Me.chkStaffApi.Text = "職員情報をオプション機能「トータルマネジメント」と連携する"
        Me.chkStaffApi.UseVisualStyleBackColor = True
        '
        'lblTree_2
        '
        Me.lblTree_2.AutoSize = True
        Me.lblTree_2.BackColor = System.Drawing.Color.Transparent
        Me.lblTree_2.Location = New System.Drawing.Point(45, 60)
        Me.lblTree_2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTree_2.Name = "lblTree_2"
        Me.lblTree_2.Size = New System.Drawing.Size(17, 12)
        Me.lblTree_2.TabIndex = 9
        Me.lblTree_2.Text = "―"
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.TextBox26)
        Me.GroupBox72.Location = New System.Drawing.Point(364, 360)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(513, 41)
        Me.GroupBox72.TabIndex = 214
        Me.GroupBox72.TabStop = False
        Me.GroupBox72.Text = "目安などコメント設定"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(6, 14)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(496, 19)
        Me.TextBox26.TabIndex = 0
        Me.TextBox26.Tag = "食事_目安などコメント,varchar,100"
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.RadioButton180)
        Me.GroupBox77.Controls.Add(Me.RadioButton181)
        Me.GroupBox77.Location = New System.Drawing.Point(27, 360)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(318, 41)
        Me.GroupBox77.TabIndex = 213
        Me.GroupBox77.TabStop = False
        Me.GroupBox77.Text = "おやつ"
        '
        'RadioButton180
        '
        Me.RadioButton180.AutoSize = True
        Me.RadioButton180.Location = New System.Drawing.Point(125, 19)
        Me.RadioButton180.Name = "RadioButton180"
        Me.RadioButton180.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton180.TabIndex = 1
        Me.RadioButton180.TabStop = True
        Me.RadioButton180.Tag = "食事_おやつ,varchar,50,午前と午後"
        Me.RadioButton180.Text = "午前と午後"
        Me.RadioButton180.UseVisualStyleBackColor = True
        '
        'RadioButton181
        '
        Me.RadioButton181.AutoSize = True
        Me.RadioButton181.Location = New System.Drawing.Point(33, 18)
        Me.RadioButton181.Name = "RadioButton181"
        Me.RadioButton181.Size = New System.Drawing.Size(68, 16)
        Me.RadioButton181.TabIndex = 0
        Me.RadioButton181.TabStop = True
        Me.RadioButton181.Tag = "食事_おやつ,varchar,50,午後のみ"
        Me.RadioButton181.Text = "午後のみ"
        Me.RadioButton181.UseVisualStyleBackColor = True
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.Label292)
        Me.GroupBox78.Controls.Add(Me.TextBox27)
        Me.GroupBox78.Controls.Add(Me.Label293)
        Me.GroupBox78.Controls.Add(Me.TextBox28)
        Me.GroupBox78.Controls.Add(Me.Label294)
        Me.GroupBox78.Controls.Add(Me.TextBox29)
        Me.GroupBox78.Controls.Add(Me.Label342)
        Me.GroupBox78.Controls.Add(Me.TextBox30)
        Me.GroupBox78.Controls.Add(Me.Label343)
        Me.GroupBox78.Controls.Add(Me.TextBox36)
        Me.GroupBox78.Controls.Add(Me.Label344)
        Me.GroupBox78.Location = New System.Drawing.Point(206, 31)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(126, 150)
        Me.GroupBox78.TabIndex = 209
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "副食形態"
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(11, 125)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(101, 12)
        Me.Label292.TabIndex = 216
        Me.Label292.Text = "6：　他　　　<- 固定"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(33, 100)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(45, 19)
        Me.TextBox27.TabIndex = 9
        Me.TextBox27.Tag = "施設_食事_副食形態5,varchar,50"
        Me.TextBox27.Text = "ミキサー"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(11, 104)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(17, 12)
        Me.Label293.TabIndex = 8
        Me.Label293.Text = "5："
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(33, 80)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(45, 19)
        Me.TextBox28.TabIndex = 7
        Me.TextBox28.Tag = "施設_食事_副食形態4,varchar,50"
        Me.TextBox28.Text = "みじん"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(11, 84)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(17, 12)
        Me.Label294.TabIndex = 6
        Me.Label294.Text = "4："
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(33, 61)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(45, 19)
        Me.TextBox29.TabIndex = 5
        Me.TextBox29.Tag = "施設_食事_副食形態3,varchar,50"
        Me.TextBox29.Text = "きざみ"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(11, 65)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(17, 12)
        Me.Label342.TabIndex = 4
        Me.Label342.Text = "3："
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(33, 41)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(45, 19)
        Me.TextBox30.TabIndex = 3
        Me.TextBox30.Tag = "施設_食事_副食形態2,varchar,50"
        Me.TextBox30.Text = "一口大"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(11, 45)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(17, 12)
        Me.Label343.TabIndex = 2
        Me.Label343.Text = "2："
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(33, 21)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(45, 19)
        Me.TextBox36.TabIndex = 1
        Me.TextBox36.Tag = "施設_食事_副食形態1,varchar,50"
        Me.TextBox36.Text = "普通"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(11, 25)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(17, 12)
        Me.Label344.TabIndex = 0
        Me.Label344.Text = "1："
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.Label345)
        Me.GroupBox80.Controls.Add(Me.TextBox37)
        Me.GroupBox80.Controls.Add(Me.Label346)
        Me.GroupBox80.Controls.Add(Me.TextBox38)
        Me.GroupBox80.Controls.Add(Me.Label348)
        Me.GroupBox80.Controls.Add(Me.TextBox39)
        Me.GroupBox80.Controls.Add(Me.Label349)
        Me.GroupBox80.Controls.Add(Me.TextBox40)
        Me.GroupBox80.Controls.Add(Me.Label350)
        Me.GroupBox80.Controls.Add(Me.Label356)
        Me.GroupBox80.Controls.Add(Me.Label357)
        Me.GroupBox80.Controls.Add(Me.TextBox41)
        Me.GroupBox80.Controls.Add(Me.Label358)
        Me.GroupBox80.Controls.Add(Me.TextBox42)
        Me.GroupBox80.Controls.Add(Me.Label359)
        Me.GroupBox80.Controls.Add(Me.TextBox43)
        Me.GroupBox80.Controls.Add(Me.Label360)
        Me.GroupBox80.Controls.Add(Me.TextBox44)
        Me.GroupBox80.Controls.Add(Me.Label361)
        Me.GroupBox80.Controls.Add(Me.TextBox45)
        Me.GroupBox80.Controls.Add(Me.Label362)
        Me.GroupBox80.Controls.Add(Me.TextBox46)
        Me.GroupBox80.Controls.Add(Me.Label363)
        Me.GroupBox80.Controls.Add(Me.TextBox47)
        Me.GroupBox80.Controls.Add(Me.Label364)
        Me.GroupBox80.Location = New System.Drawing.Point(27, 31)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(156, 297)
        Me.GroupBox80.TabIndex = 0
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "主食区分"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(11, 277)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(101, 12)
        Me.Label345.TabIndex = 225
        Me.Label345.Text = "5：　他　　　<- 固定"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(33, 256)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(78, 19)
        Me.TextBox37.TabIndex = 224
        Me.TextBox37.Tag = "施設_食事_主食区分_パン食時4,varchar,50"
        Me.TextBox37.Text = "パン粥ミキサー"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(11, 260)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(17, 12)
        Me.Label346.TabIndex = 223
        Me.Label346.Text = "4："
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(33, 237)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(78, 19)
        Me.TextBox38.TabIndex = 222
        Me.TextBox38.Tag = "施設_食事_主食区分_パン食時3,varchar,50"
        Me.TextBox38.Text = "パン粥"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(11, 241)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(17, 12)
        Me.Label348.TabIndex = 221
        Me.Label348.Text = "3："
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(33, 217)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(78, 19)
        Me.TextBox39.TabIndex = 220
        Me.TextBox39.Tag = "施設_食事_主食区分_パン食時2,varchar,50"
        Me.TextBox39.Text = "一口大"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(11, 221)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(17, 12)
        Me.Label349.TabIndex = 219
        Me.Label349.Text = "2："
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(33, 197)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(78, 19)
        Me.TextBox40.TabIndex = 218
        Me.TextBox40.Tag = "施設_食事_主食区分_パン食時1,varchar,50"
        Me.TextBox40.Text = "パン（そのまま）"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(11, 201)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(17, 12)
        Me.Label350.TabIndex = 217
        Me.Label350.Text = "1："
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(11, 165)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(101, 12)
        Me.Label356.TabIndex = 216
        Me.Label356.Text = "8：　他　　　<- 固定"
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.ForeColor = System.Drawing.Color.Black
        Me.Label357.Location = New System.Drawing.Point(11, 181)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(132, 12)
        Me.Label357.TabIndex = 215
        Me.Label357.Text = "-------パン食時-------"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(33, 142)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(45, 19)
        Me.TextBox41.TabIndex = 13
        Me.TextBox41.Tag = "施設_食事_主食区分7,varchar,50"
        Me.TextBox41.Text = "流動食"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(11, 146)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(17, 12)
        Me.Label358.TabIndex = 12
        Me.Label358.Text = "7："
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(33, 121)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(45, 19)
        Me.TextBox42.TabIndex = 11
        Me.TextBox42.Tag = "施設_食事_主食区分6,varchar,50"
        Me.TextBox42.Text = "三分粥"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(11, 125)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(17, 12)
        Me.Label359.TabIndex = 10
        Me.Label359.Text = "6："
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(33, 100)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(45, 19)
        Me.TextBox43.TabIndex = 9
        Me.TextBox43.Tag = "施設_食事_主食区分5,varchar,50"
        Me.TextBox43.Text = "五分粥"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(11, 104)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(17, 12)
        Me.Label360.TabIndex = 8
        Me.Label360.Text = "5："
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(33, 80)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(45, 19)
        Me.TextBox44.TabIndex = 7
        Me.TextBox44.Tag = "施設_食事_主食区分4,varchar,50"
        Me.TextBox44.Text = "七分粥"
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(11, 84)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(17, 12)
        Me.Label361.TabIndex = 6
        Me.Label361.Text = "4："
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(33, 61)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(45, 19)
        Me.TextBox45.TabIndex = 5
        Me.TextBox45.Tag = "施設_食事_主食区分3,varchar,50"
        Me.TextBox45.Text = "全粥"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(11, 65)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(17, 12)
        Me.Label362.TabIndex = 4
        Me.Label362.Text = "3："
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(33, 41)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(45, 19)
        Me.TextBox46.TabIndex = 3
        Me.TextBox46.Tag = "施設_食事_主食区分2,varchar,50"
        Me.TextBox46.Text = "軟飯"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(11, 45)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(17, 12)
        Me.Label363.TabIndex = 2
        Me.Label363.Text = "2："
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(33, 21)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(45, 19)
        Me.TextBox47.TabIndex = 1
        Me.TextBox47.Tag = "施設_食事_主食区分1,varchar,50"
        Me.TextBox47.Text = "ご飯"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(11, 25)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(17, 12)
        Me.Label364.TabIndex = 0
        Me.Label364.Text = "1："
        '
        'Link療養食加算
        '
        Me.Link療養食加算.AutoSize = True
        Me.Link療養食加算.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Link療養食加算.Location = New System.Drawing.Point(25, 215)
        Me.Link療養食加算.Name = "Link療養食加算"
        Me.Link療養食加算.Size = New System.Drawing.Size(130, 12)
        Me.Link療養食加算.TabIndex = 618
        Me.Link療養食加算.TabStop = True
        Me.Link療養食加算.Text = "詳しい登録方法はこちら"
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(9, 123)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(519, 14)
        Me.Label29.TabIndex = 613
        Me.Label29.Text = "※食事箋で算定有無を判断する場合、中止期間中（食止めなど）は療養食加算を算定しません。"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(9, 144)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(798, 14)
        Me.Label30.TabIndex = 614
        Me.Label30.Text = "※食事記録と連動して療養食加算を算定する場合、全×の食事記録（欠食）は食事が提供されたものとして扱い、"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(9, 160)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(798, 12)
        Me.Label31.TabIndex = 615
        Me.Label31.Text = "   老企４０号「療養食が提供された場合に算定」に基づき、療養食加算を算定します。外出や入院など、あらかじめ食事を提供しない"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(9, 176)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(798, 14)
        Me.Label32.TabIndex = 616
        Me.Label32.Text = "   場合でも、全×の食事記録を登録する場合は、月間個人実績画面で療養食加算の算定を確認し、必要に応じて変更してください。"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'f登録_初期値情報画面
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1012, 671)
        Me.Controls.Add(Me.tabControlメイン)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f登録_初期値情報画面"
        Me.ShowInTaskbar = False
        Me.Text = "登録_初期情報画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlメイン.ResumeLayout(False)
        Me.tabPage共通.ResumeLayout(False)
        Me.tabControl共通.ResumeLayout(False)
        Me.tabPage画面操作.ResumeLayout(False)
        Me.tabPage画面操作.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp印刷位置調整.ResumeLayout(False)
        Me.grp印刷位置調整.PerformLayout()
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox85.PerformLayout()
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        Me.zBase保存と一覧.ResumeLayout(False)
        Me.zBase保存と一覧.PerformLayout()
        Me.zBase老健版_経過記録への反映オプション.ResumeLayout(False)
        Me.zBase老健版_経過記録への反映オプション.PerformLayout()
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox84.PerformLayout()
        Me.tabPage判定会登録メンバー.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.TabPage支援経過.ResumeLayout(False)
        Me.TabPage支援経過.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgv経過記録_場所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv経過記録_文例, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv経過記録_分類, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage食事関係.ResumeLayout(False)
        Me.tabPage食事関係.PerformLayout()
        Me.gb食事_水分摂取.ResumeLayout(False)
        Me.gb食事_水分摂取.PerformLayout()
        CType(Me.dgvその他水分摂取_内容, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grb食事時間.ResumeLayout(False)
        Me.grb食事時間.PerformLayout()
        Me.gb食事_記入リスト.ResumeLayout(False)
        Me.gb食事_記入リスト.PerformLayout()
        Me.gb食事_コメント設定.ResumeLayout(False)
        Me.gb食事_コメント設定.PerformLayout()
        Me.gb食事_おやつ.ResumeLayout(False)
        Me.gb食事_おやつ.PerformLayout()
        Me.gb食事_副食形態.ResumeLayout(False)
        Me.gb食事_副食形態.PerformLayout()
        Me.gb食事_主食形態.ResumeLayout(False)
        Me.gb食事_主食形態.PerformLayout()
        Me.tabPageバイタル関係.ResumeLayout(False)
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox81.PerformLayout()
        Me.tabPage排泄関係.ResumeLayout(False)
        Me.tabPage排泄関係.PerformLayout()
        CType(Me.排泄記録_排泄アイコンリスト, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv排泄記録_排泄用具, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv排泄記録_排便形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv排泄記録_排便量, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv排泄記録_排尿形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv排泄記録_排尿量, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage入浴.ResumeLayout(False)
        Me.tabPage入浴.PerformLayout()
        CType(Me.dgv入浴記録_入浴方法, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage勤務帯.ResumeLayout(False)
        Me.tabPage勤務帯.PerformLayout()
        Me.tabPage送迎車.ResumeLayout(False)
        Me.tabPage送迎車.PerformLayout()
        CType(Me.dgv送迎車_送迎車, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage療養食.ResumeLayout(False)
        Me.tabPage療養食.PerformLayout()
        Me.gb療養食加算.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.tabPageショートステイ_付帯サービス.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl11.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.TabPage25.ResumeLayout(False)
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.tabPage入所_付帯サービス.ResumeLayout(False)
        Me.TabControl12.ResumeLayout(False)
        Me.TabPage27.ResumeLayout(False)
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.tabPageGH_特定_付帯サービス.ResumeLayout(False)
        Me.TabControl10.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.TabPageTMS.ResumeLayout(False)
        Me.TabPageTMS.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
