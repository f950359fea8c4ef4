Partial Public Class f登録_初期値情報画面
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'ComboBox133
        '
        Me.ComboBox133.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox133.FormattingEnabled = True
        Me.ComboBox133.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox133.Name = "ComboBox133"
        Me.ComboBox133.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox133.TabIndex = 610
        Me.ComboBox133.Tag = ""
        '
        'ComboBox134
        '
        Me.ComboBox134.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox134.FormattingEnabled = True
        Me.ComboBox134.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox134.Name = "ComboBox134"
        Me.ComboBox134.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox134.TabIndex = 606
        Me.ComboBox134.Tag = ""
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label309.Location = New System.Drawing.Point(684, 28)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(29, 12)
        Me.Label309.TabIndex = 613
        Me.Label309.Text = "分類"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label310.Location = New System.Drawing.Point(148, 30)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(29, 12)
        Me.Label310.TabIndex = 597
        Me.Label310.Text = "分類"
        '
        'ComboBox135
        '
        Me.ComboBox135.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox135.FormattingEnabled = True
        Me.ComboBox135.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox135.Name = "ComboBox135"
        Me.ComboBox135.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox135.TabIndex = 602
        Me.ComboBox135.Tag = ""
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label311.Location = New System.Drawing.Point(14, 56)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(29, 12)
        Me.Label311.TabIndex = 595
        Me.Label311.Text = "名称"
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label312.Location = New System.Drawing.Point(550, 56)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(29, 12)
        Me.Label312.TabIndex = 611
        Me.Label312.Text = "名称"
        '
        'ComboBox136
        '
        Me.ComboBox136.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox136.FormattingEnabled = True
        Me.ComboBox136.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox136.Name = "ComboBox136"
        Me.ComboBox136.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox136.TabIndex = 604
        Me.ComboBox136.Tag = ""
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label313.Location = New System.Drawing.Point(416, 30)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(29, 12)
        Me.Label313.TabIndex = 605
        Me.Label313.Text = "分類"
        '
        'ComboBox137
        '
        Me.ComboBox137.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox137.FormattingEnabled = True
        Me.ComboBox137.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox137.Name = "ComboBox137"
        Me.ComboBox137.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox137.TabIndex = 612
        Me.ComboBox137.Tag = ""
        '
        'ComboBox138
        '
        Me.ComboBox138.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox138.FormattingEnabled = True
        Me.ComboBox138.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox138.Name = "ComboBox138"
        Me.ComboBox138.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox138.TabIndex = 596
        Me.ComboBox138.Tag = ""
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label314.Location = New System.Drawing.Point(282, 58)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(29, 12)
        Me.Label314.TabIndex = 603
        Me.Label314.Text = "名称"
        '
        'tabPage入所_付帯サービス
        '
        Me.tabPage入所_付帯サービス.Controls.Add(Me.TabControl12)
        Me.tabPage入所_付帯サービス.Location = New System.Drawing.Point(4, 22)
        Me.tabPage入所_付帯サービス.Name = "tabPage入所_付帯サービス"
        Me.tabPage入所_付帯サービス.Size = New System.Drawing.Size(941, 502)
        Me.tabPage入所_付帯サービス.TabIndex = 3
        Me.tabPage入所_付帯サービス.Text = "入所・付帯サービス"
        '
        'TabControl12
        '
        Me.TabControl12.Controls.Add(Me.TabPage27)
        Me.TabControl12.Location = New System.Drawing.Point(8, 10)
        Me.TabControl12.Name = "TabControl12"
        Me.TabControl12.SelectedIndex = 0
        Me.TabControl12.Size = New System.Drawing.Size(900, 447)
        Me.TabControl12.TabIndex = 592
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage27.Controls.Add(Me.GroupBox73)
        Me.TabPage27.Controls.Add(Me.GroupBox70)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage27.Size = New System.Drawing.Size(892, 421)
        Me.TabPage27.TabIndex = 0
        Me.TabPage27.Text = "介護給付"
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.Label329)
        Me.GroupBox73.Controls.Add(Me.Label330)
        Me.GroupBox73.Controls.Add(Me.ComboBox139)
        Me.GroupBox73.Controls.Add(Me.ComboBox140)
        Me.GroupBox73.Controls.Add(Me.Label331)
        Me.GroupBox73.Controls.Add(Me.ComboBox141)
        Me.GroupBox73.Controls.Add(Me.Label332)
        Me.GroupBox73.Controls.Add(Me.ComboBox142)
        Me.GroupBox73.Controls.Add(Me.ComboBox143)
        Me.GroupBox73.Controls.Add(Me.Label333)
        Me.GroupBox73.Controls.Add(Me.ComboBox144)
        Me.GroupBox73.Controls.Add(Me.Label334)
        Me.GroupBox73.Controls.Add(Me.Label335)
        Me.GroupBox73.Controls.Add(Me.ComboBox145)
        Me.GroupBox73.Controls.Add(Me.Label336)
        Me.GroupBox73.Controls.Add(Me.ComboBox146)
        Me.GroupBox73.Controls.Add(Me.ComboBox147)
        Me.GroupBox73.Controls.Add(Me.Label337)
        Me.GroupBox73.Controls.Add(Me.ComboBox148)
        Me.GroupBox73.Controls.Add(Me.Label338)
        Me.GroupBox73.Controls.Add(Me.Label339)
        Me.GroupBox73.Controls.Add(Me.ComboBox149)
        Me.GroupBox73.Controls.Add(Me.Label340)
        Me.GroupBox73.Controls.Add(Me.ComboBox150)
        Me.GroupBox73.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(861, 83)
        Me.GroupBox73.TabIndex = 241
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "付帯サービス"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label329.Location = New System.Drawing.Point(23, 27)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(29, 12)
        Me.Label329.TabIndex = 593
        Me.Label329.Text = "分類"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label330.Location = New System.Drawing.Point(693, 53)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(29, 12)
        Me.Label330.TabIndex = 615
        Me.Label330.Text = "名称"
        '
        'ComboBox139
        '
        Me.ComboBox139.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox139.FormattingEnabled = True
        Me.ComboBox139.Location = New System.Drawing.Point(454, 22)
        Me.ComboBox139.Name = "ComboBox139"
        Me.ComboBox139.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox139.TabIndex = 604
        Me.ComboBox139.Tag = ""
        '
        'ComboBox140
        '
        Me.ComboBox140.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox140.FormattingEnabled = True
        Me.ComboBox140.Location = New System.Drawing.Point(52, 22)
        Me.ComboBox140.Name = "ComboBox140"
        Me.ComboBox140.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox140.TabIndex = 592
        Me.ComboBox140.Tag = ""
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label331.Location = New System.Drawing.Point(291, 55)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(29, 12)
        Me.Label331.TabIndex = 603
        Me.Label331.Text = "名称"
        '
        'ComboBox141
        '
        Me.ComboBox141.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox141.FormattingEnabled = True
        Me.ComboBox141.Location = New System.Drawing.Point(722, 48)
        Me.ComboBox141.Name = "ComboBox141"
        Me.ComboBox141.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox141.TabIndex = 614
        Me.ComboBox141.Tag = ""
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label332.Location = New System.Drawing.Point(425, 27)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(29, 12)
        Me.Label332.TabIndex = 605
        Me.Label332.Text = "分類"
        '
        'ComboBox142
        '
        Me.ComboBox142.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox142.FormattingEnabled = True
        Me.ComboBox142.Location = New System.Drawing.Point(52, 48)
        Me.ComboBox142.Name = "ComboBox142"
        Me.ComboBox142.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox142.TabIndex = 594
        Me.ComboBox142.Tag = ""
        '
        'ComboBox143
        '
        Me.ComboBox143.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox143.FormattingEnabled = True
        Me.ComboBox143.Location = New System.Drawing.Point(320, 50)
        Me.ComboBox143.Name = "ComboBox143"
        Me.ComboBox143.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox143.TabIndex = 602
        Me.ComboBox143.Tag = ""
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label333.Location = New System.Drawing.Point(693, 25)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(29, 12)
        Me.Label333.TabIndex = 613
        Me.Label333.Text = "分類"
        '
        'ComboBox144
        '
        Me.ComboBox144.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox144.FormattingEnabled = True
        Me.ComboBox144.Location = New System.Drawing.Point(454, 48)
        Me.ComboBox144.Name = "ComboBox144"
        Me.ComboBox144.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox144.TabIndex = 606
        Me.ComboBox144.Tag = ""
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label334.Location = New System.Drawing.Point(23, 53)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(29, 12)
        Me.Label334.TabIndex = 595
        Me.Label334.Text = "名称"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label335.Location = New System.Drawing.Point(291, 27)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(29, 12)
        Me.Label335.TabIndex = 601
        Me.Label335.Text = "分類"
        '
        'ComboBox145
        '
        Me.ComboBox145.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox145.FormattingEnabled = True
        Me.ComboBox145.Location = New System.Drawing.Point(722, 20)
        Me.ComboBox145.Name = "ComboBox145"
        Me.ComboBox145.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox145.TabIndex = 612
        Me.ComboBox145.Tag = ""
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label336.Location = New System.Drawing.Point(425, 53)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(29, 12)
        Me.Label336.TabIndex = 607
        Me.Label336.Text = "名称"
        '
        'ComboBox146
        '
        Me.ComboBox146.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox146.FormattingEnabled = True
        Me.ComboBox146.Location = New System.Drawing.Point(186, 22)
        Me.ComboBox146.Name = "ComboBox146"
        Me.ComboBox146.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox146.TabIndex = 596
        Me.ComboBox146.Tag = ""
        '
        'ComboBox147
        '
        Me.ComboBox147.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox147.FormattingEnabled = True
        Me.ComboBox147.Location = New System.Drawing.Point(320, 22)
        Me.ComboBox147.Name = "ComboBox147"
        Me.ComboBox147.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox147.TabIndex = 600
        Me.ComboBox147.Tag = ""
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label337.Location = New System.Drawing.Point(559, 53)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(29, 12)
        Me.Label337.TabIndex = 611
        Me.Label337.Text = "名称"
        '
        'ComboBox148
        '
        Me.ComboBox148.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox148.FormattingEnabled = True
        Me.ComboBox148.Location = New System.Drawing.Point(588, 20)
        Me.ComboBox148.Name = "ComboBox148"
        Me.ComboBox148.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox148.TabIndex = 608
        Me.ComboBox148.Tag = ""
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label338.Location = New System.Drawing.Point(157, 27)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(29, 12)
        Me.Label338.TabIndex = 597
        Me.Label338.Text = "分類"
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label339.Location = New System.Drawing.Point(157, 55)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(29, 12)
        Me.Label339.TabIndex = 599
        Me.Label339.Text = "名称"
        '
        'ComboBox149
        '
        Me.ComboBox149.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox149.FormattingEnabled = True
        Me.ComboBox149.Location = New System.Drawing.Point(588, 48)
        Me.ComboBox149.Name = "ComboBox149"
        Me.ComboBox149.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox149.TabIndex = 610
        Me.ComboBox149.Tag = ""
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label340.Location = New System.Drawing.Point(559, 25)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(29, 12)
        Me.Label340.TabIndex = 609
        Me.Label340.Text = "分類"
        '
        'ComboBox150
        '
        Me.ComboBox150.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox150.FormattingEnabled = True
        Me.ComboBox150.Location = New System.Drawing.Point(186, 50)
        Me.ComboBox150.Name = "ComboBox150"
        Me.ComboBox150.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox150.TabIndex = 598
        Me.ComboBox150.Tag = ""
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.Label115)
        Me.GroupBox70.Controls.Add(Me.Panel70)
        Me.GroupBox70.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(861, 275)
        Me.GroupBox70.TabIndex = 242
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "加減算サービス"
        Me.GroupBox70.Visible = False
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label115.Location = New System.Drawing.Point(18, 249)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(187, 21)
        Me.Label115.TabIndex = 409
        Me.Label115.Text = "非表示にしておきます"
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.Color.Silver
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel70.Controls.Add(Me.GroupBox67)
        Me.Panel70.Controls.Add(Me.GroupBox71)
        Me.Panel70.Controls.Add(Me.Label328)
        Me.Panel70.Location = New System.Drawing.Point(8, 40)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(843, 221)
        Me.Panel70.TabIndex = 407
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.RadioButton229)
        Me.GroupBox67.Controls.Add(Me.RadioButton228)
        Me.GroupBox67.Controls.Add(Me.RadioButton161)
        Me.GroupBox67.Controls.Add(Me.RadioButton162)
        Me.GroupBox67.Controls.Add(Me.RadioButton163)
        Me.GroupBox67.Controls.Add(Me.RadioButton164)
        Me.GroupBox67.Location = New System.Drawing.Point(7, 25)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(176, 150)
        Me.GroupBox67.TabIndex = 43
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "施設等の区分"
        '
        'RadioButton229
        '
        Me.RadioButton229.AutoSize = True
        Me.RadioButton229.Location = New System.Drawing.Point(5, 119)
        Me.RadioButton229.Name = "RadioButton229"
        Me.RadioButton229.Size = New System.Drawing.Size(169, 16)
        Me.RadioButton229.TabIndex = 12
        Me.RadioButton229.TabStop = True
        Me.RadioButton229.Tag = ""
        Me.RadioButton229.Text = "8.ユニット型介護保健施設(Ⅲ)"
        Me.RadioButton229.UseVisualStyleBackColor = True
        '
        'RadioButton228
        '
        Me.RadioButton228.AutoSize = True
        Me.RadioButton228.Location = New System.Drawing.Point(5, 97)
        Me.RadioButton228.Name = "RadioButton228"
        Me.RadioButton228.Size = New System.Drawing.Size(147, 16)
        Me.RadioButton228.TabIndex = 11
        Me.RadioButton228.TabStop = True
        Me.RadioButton228.Tag = ""
        Me.RadioButton228.Text = "7.介護老人保健施設(Ⅲ)"
        Me.RadioButton228.UseVisualStyleBackColor = True
        '
        'RadioButton161
        '
        Me.RadioButton161.AutoSize = True
        Me.RadioButton161.Location = New System.Drawing.Point(5, 76)
        Me.RadioButton161.Name = "RadioButton161"
        Me.RadioButton161.Size = New System.Drawing.Size(169, 16)
        Me.RadioButton161.TabIndex = 10
        Me.RadioButton161.TabStop = True
        Me.RadioButton161.Tag = ""
        Me.RadioButton161.Text = "6.ユニット型介護保健施設(Ⅱ)"
        Me.RadioButton161.UseVisualStyleBackColor = True
        '
        'RadioButton162
        '
        Me.RadioButton162.AutoSize = True
        Me.RadioButton162.Location = New System.Drawing.Point(5, 57)
        Me.RadioButton162.Name = "RadioButton162"
        Me.RadioButton162.Size = New System.Drawing.Size(147, 16)
        Me.RadioButton162.TabIndex = 9
        Me.RadioButton162.TabStop = True
        Me.RadioButton162.Tag = ""
        Me.RadioButton162.Text = "5.介護老人保健施設(Ⅱ)"
        Me.RadioButton162.UseVisualStyleBackColor = True
        '
        'RadioButton163
        '
        Me.RadioButton163.AutoSize = True
        Me.RadioButton163.Location = New System.Drawing.Point(5, 38)
        Me.RadioButton163.Name = "RadioButton163"
        Me.RadioButton163.Size = New System.Drawing.Size(169, 16)
        Me.RadioButton163.TabIndex = 4
        Me.RadioButton163.TabStop = True
        Me.RadioButton163.Tag = ""
        Me.RadioButton163.Text = "2.ユニット型介護保健施設(Ⅰ)"
        Me.RadioButton163.UseVisualStyleBackColor = True
        '
        'RadioButton164
        '
        Me.RadioButton164.AutoSize = True
        Me.RadioButton164.Location = New System.Drawing.Point(5, 20)
        Me.RadioButton164.Name = "RadioButton164"
        Me.RadioButton164.Size = New System.Drawing.Size(123, 16)
        Me.RadioButton164.TabIndex = 0
        Me.RadioButton164.TabStop = True
        Me.RadioButton164.Tag = ""
        Me.RadioButton164.Text = "1.介護保健施設(Ⅰ)"
        Me.RadioButton164.UseVisualStyleBackColor = True
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.Panel85)
        Me.GroupBox71.Controls.Add(Me.Label410)
        Me.GroupBox71.Controls.Add(Me.Panel45)
        Me.GroupBox71.Controls.Add(Me.Label170)
        Me.GroupBox71.Controls.Add(Me.Panel72)
        Me.GroupBox71.Controls.Add(Me.Label316)
        Me.GroupBox71.Controls.Add(Me.Panel73)
        Me.GroupBox71.Controls.Add(Me.Label317)
        Me.GroupBox71.Controls.Add(Me.Panel78)
        Me.GroupBox71.Controls.Add(Me.Label322)
        Me.GroupBox71.Controls.Add(Me.Panel82)
        Me.GroupBox71.Controls.Add(Me.Panel83)
        Me.GroupBox71.Controls.Add(Me.Label326)
        Me.GroupBox71.Controls.Add(Me.Label327)
        Me.GroupBox71.Location = New System.Drawing.Point(189, 25)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(634, 183)
        Me.GroupBox71.TabIndex = 42
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "その他該当する体制等"
        '
        'Panel85
        '
        Me.Panel85.Controls.Add(Me.RadioButton230)
        Me.Panel85.Controls.Add(Me.RadioButton231)
        Me.Panel85.Location = New System.Drawing.Point(167, 71)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(160, 20)
        Me.Panel85.TabIndex = 83
        '
        'RadioButton230
        '
        Me.RadioButton230.AutoSize = True
        Me.RadioButton230.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton230.Name = "RadioButton230"
        Me.RadioButton230.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton230.TabIndex = 1
        Me.RadioButton230.TabStop = True
        Me.RadioButton230.Tag = ""
        Me.RadioButton230.Text = "2.あり"
        Me.RadioButton230.UseVisualStyleBackColor = True
        '
        'RadioButton231
        '
        Me.RadioButton231.AutoSize = True
        Me.RadioButton231.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton231.Name = "RadioButton231"
        Me.RadioButton231.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton231.TabIndex = 0
        Me.RadioButton231.TabStop = True
        Me.RadioButton231.Tag = ""
        Me.RadioButton231.Text = "1.なし"
        Me.RadioButton231.UseVisualStyleBackColor = True
        '
        'Label410
        '
        Me.Label410.AutoSize = True
        Me.Label410.Location = New System.Drawing.Point(15, 76)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(65, 12)
        Me.Label410.TabIndex = 82
        Me.Label410.Text = "療養食加算"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.RadioButton171)
        Me.Panel45.Controls.Add(Me.RadioButton172)
        Me.Panel45.Location = New System.Drawing.Point(167, 149)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(160, 20)
        Me.Panel45.TabIndex = 81
        '
        'RadioButton171
        '
        Me.RadioButton171.AutoSize = True
        Me.RadioButton171.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton171.Name = "RadioButton171"
        Me.RadioButton171.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton171.TabIndex = 1
        Me.RadioButton171.TabStop = True
        Me.RadioButton171.Tag = ""
        Me.RadioButton171.Text = "2.あり"
        Me.RadioButton171.UseVisualStyleBackColor = True
        '
        'RadioButton172
        '
        Me.RadioButton172.AutoSize = True
        Me.RadioButton172.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton172.Name = "RadioButton172"
        Me.RadioButton172.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton172.TabIndex = 0
        Me.RadioButton172.TabStop = True
        Me.RadioButton172.Tag = ""
        Me.RadioButton172.Text = "1.なし"
        Me.RadioButton172.UseVisualStyleBackColor = True
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(16, 153)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(125, 12)
        Me.Label170.TabIndex = 80
        Me.Label170.Text = "療養体制維持特別加算"
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.RadioButton173)
        Me.Panel72.Controls.Add(Me.RadioButton174)
        Me.Panel72.Location = New System.Drawing.Point(167, 129)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(160, 20)
        Me.Panel72.TabIndex = 79
        '
        'RadioButton173
        '
        Me.RadioButton173.AutoSize = True
        Me.RadioButton173.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton173.Name = "RadioButton173"
        Me.RadioButton173.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton173.TabIndex = 1
        Me.RadioButton173.TabStop = True
        Me.RadioButton173.Tag = ""
        Me.RadioButton173.Text = "2.あり"
        Me.RadioButton173.UseVisualStyleBackColor = True
        '
        'RadioButton174
        '
        Me.RadioButton174.AutoSize = True
        Me.RadioButton174.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton174.Name = "RadioButton174"
        Me.RadioButton174.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton174.TabIndex = 0
        Me.RadioButton174.TabStop = True
        Me.RadioButton174.Tag = ""
        Me.RadioButton174.Text = "1.なし"
        Me.RadioButton174.UseVisualStyleBackColor = True
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(16, 133)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(135, 12)
        Me.Label316.TabIndex = 78
        Me.Label316.Text = "身体拘束廃止取組の有無"
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.RadioButton175)
        Me.Panel73.Controls.Add(Me.RadioButton176)
        Me.Panel73.Location = New System.Drawing.Point(167, 109)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(160, 20)
        Me.Panel73.TabIndex = 77
        '
        'RadioButton175
        '
        Me.RadioButton175.AutoSize = True
        Me.RadioButton175.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton175.Name = "RadioButton175"
        Me.RadioButton175.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton175.TabIndex = 1
        Me.RadioButton175.TabStop = True
        Me.RadioButton175.Tag = ""
        Me.RadioButton175.Text = "2.あり"
        Me.RadioButton175.UseVisualStyleBackColor = True
        '
        'RadioButton176
        '
        Me.RadioButton176.AutoSize = True
        Me.RadioButton176.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton176.Name = "RadioButton176"
        Me.RadioButton176.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton176.TabIndex = 0
        Me.RadioButton176.TabStop = True
        Me.RadioButton176.Tag = ""
        Me.RadioButton176.Text = "1.なし"
        Me.RadioButton176.UseVisualStyleBackColor = True
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(15, 114)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(83, 12)
        Me.Label317.TabIndex = 76
        Me.Label317.Text = "認知症ケア加算"
        '
        'Panel78
        '
        Me.Panel78.Controls.Add(Me.RadioButton185)
        Me.Panel78.Controls.Add(Me.RadioButton186)
        Me.Panel78.Location = New System.Drawing.Point(167, 88)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(160, 20)
        Me.Panel78.TabIndex = 59
        '
        'RadioButton185
        '
        Me.RadioButton185.AutoSize = True
        Me.RadioButton185.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton185.Name = "RadioButton185"
        Me.RadioButton185.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton185.TabIndex = 1
        Me.RadioButton185.TabStop = True
        Me.RadioButton185.Tag = ""
        Me.RadioButton185.Text = "2.対応可"
        Me.RadioButton185.UseVisualStyleBackColor = True
        '
        'RadioButton186
        '
        Me.RadioButton186.AutoSize = True
        Me.RadioButton186.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton186.Name = "RadioButton186"
        Me.RadioButton186.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton186.TabIndex = 0
        Me.RadioButton186.TabStop = True
        Me.RadioButton186.Tag = ""
        Me.RadioButton186.Text = "1.対応不可"
        Me.RadioButton186.UseVisualStyleBackColor = True
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(16, 93)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(81, 12)
        Me.Label322.TabIndex = 54
        Me.Label322.Text = "ユニットケア体制"
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.RadioButton179)
        Me.Panel82.Controls.Add(Me.RadioButton178)
        Me.Panel82.Controls.Add(Me.RadioButton177)
        Me.Panel82.Controls.Add(Me.RadioButton195)
        Me.Panel82.Controls.Add(Me.RadioButton196)
        Me.Panel82.Controls.Add(Me.RadioButton197)
        Me.Panel82.Controls.Add(Me.RadioButton198)
        Me.Panel82.Location = New System.Drawing.Point(167, 35)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(460, 35)
        Me.Panel82.TabIndex = 49
        '
        'RadioButton179
        '
        Me.RadioButton179.AutoSize = True
        Me.RadioButton179.Location = New System.Drawing.Point(192, 19)
        Me.RadioButton179.Name = "RadioButton179"
        Me.RadioButton179.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton179.TabIndex = 6
        Me.RadioButton179.TabStop = True
        Me.RadioButton179.Tag = ""
        Me.RadioButton179.Text = "7.介護支援専門員"
        Me.RadioButton179.UseVisualStyleBackColor = True
        '
        'RadioButton178
        '
        Me.RadioButton178.AutoSize = True
        Me.RadioButton178.Location = New System.Drawing.Point(97, 19)
        Me.RadioButton178.Name = "RadioButton178"
        Me.RadioButton178.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton178.TabIndex = 5
        Me.RadioButton178.TabStop = True
        Me.RadioButton178.Tag = ""
        Me.RadioButton178.Text = "6.作業療法士"
        Me.RadioButton178.UseVisualStyleBackColor = True
        '
        'RadioButton177
        '
        Me.RadioButton177.AutoSize = True
        Me.RadioButton177.Location = New System.Drawing.Point(3, 19)
        Me.RadioButton177.Name = "RadioButton177"
        Me.RadioButton177.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton177.TabIndex = 4
        Me.RadioButton177.TabStop = True
        Me.RadioButton177.Tag = ""
        Me.RadioButton177.Text = "5.理学療法士"
        Me.RadioButton177.UseVisualStyleBackColor = True
        '
        'RadioButton195
        '
        Me.RadioButton195.AutoSize = True
        Me.RadioButton195.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton195.Name = "RadioButton195"
        Me.RadioButton195.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton195.TabIndex = 3
        Me.RadioButton195.TabStop = True
        Me.RadioButton195.Tag = ""
        Me.RadioButton195.Text = "4.介護職員"
        Me.RadioButton195.UseVisualStyleBackColor = True
        '
        'RadioButton196
        '
        Me.RadioButton196.AutoSize = True
        Me.RadioButton196.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton196.Name = "RadioButton196"
        Me.RadioButton196.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton196.TabIndex = 2
        Me.RadioButton196.TabStop = True
        Me.RadioButton196.Tag = ""
        Me.RadioButton196.Text = "3.看護職員"
        Me.RadioButton196.UseVisualStyleBackColor = True
        '
        'RadioButton197
        '
        Me.RadioButton197.AutoSize = True
        Me.RadioButton197.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton197.Name = "RadioButton197"
        Me.RadioButton197.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton197.TabIndex = 1
        Me.RadioButton197.TabStop = True
        Me.RadioButton197.Tag = ""
        Me.RadioButton197.Text = "2.医師"
        Me.RadioButton197.UseVisualStyleBackColor = True
        '
        'RadioButton198
        '
        Me.RadioButton198.AutoSize = True
        Me.RadioButton198.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton198.Name = "RadioButton198"
        Me.RadioButton198.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton198.TabIndex = 0
        Me.RadioButton198.TabStop = True
        Me.RadioButton198.Tag = ""
        Me.RadioButton198.Text = "1.なし"
        Me.RadioButton198.UseVisualStyleBackColor = True
        '
        'Panel83
        '
        Me.Panel83.Controls.Add(Me.RadioButton199)
        Me.Panel83.Controls.Add(Me.RadioButton200)
        Me.Panel83.Location = New System.Drawing.Point(167, 15)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(160, 20)
        Me.Panel83.TabIndex = 9
        '
        'RadioButton199
        '
        Me.RadioButton199.AutoSize = True
        Me.RadioButton199.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton199.Name = "RadioButton199"
        Me.RadioButton199.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton199.TabIndex = 1
        Me.RadioButton199.Tag = ""
        Me.RadioButton199.Text = "2.減算型"
        Me.RadioButton199.UseVisualStyleBackColor = True
        '
        'RadioButton200
        '
        Me.RadioButton200.AutoSize = True
        Me.RadioButton200.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton200.Name = "RadioButton200"
        Me.RadioButton200.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton200.TabIndex = 0
        Me.RadioButton200.Tag = ""
        Me.RadioButton200.Text = "1.基準型"
        Me.RadioButton200.UseVisualStyleBackColor = True
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(16, 40)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(148, 12)
        Me.Label326.TabIndex = 2
        Me.Label326.Text = "職員の欠員による減算の状況"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(16, 20)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(101, 12)
        Me.Label327.TabIndex = 1
        Me.Label327.Text = "夜間勤務条件基準"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.ForeColor = System.Drawing.Color.White
        Me.Label328.Location = New System.Drawing.Point(5, 7)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(192, 12)
        Me.Label328.TabIndex = 0
        Me.Label328.Text = "【事業所情報の登録内容（表示のみ）】"
        '
        'tabPageGH_特定_付帯サービス
        '
        Me.tabPageGH_特定_付帯サービス.BackColor = System.Drawing.SystemColors.Control
        Me.tabPageGH_特定_付帯サービス.Controls.Add(Me.TabControl10)
        Me.tabPageGH_特定_付帯サービス.Location = New System.Drawing.Point(4, 22)
        Me.tabPageGH_特定_付帯サービス.Name = "tabPageGH_特定_付帯サービス"
        Me.tabPageGH_特定_付帯サービス.Size = New System.Drawing.Size(941, 502)
        Me.tabPageGH_特定_付帯サービス.TabIndex = 4
        Me.tabPageGH_特定_付帯サービス.Text = "付帯サービス"
        '
        'TabControl10
        '
        Me.TabControl10.Controls.Add(Me.TabPage22)
        Me.TabControl10.Controls.Add(Me.TabPage23)
        Me.TabControl10.Location = New System.Drawing.Point(8, 10)
        Me.TabControl10.Name = "TabControl10"
        Me.TabControl10.SelectedIndex = 0
        Me.TabControl10.Size = New System.Drawing.Size(900, 447)
        Me.TabControl10.TabIndex = 593
        '
        'TabPage22
        '
        Me.TabPage22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage22.Controls.Add(Me.GroupBox37)
        Me.TabPage22.Controls.Add(Me.GroupBox38)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(892, 421)
        Me.TabPage22.TabIndex = 0
        Me.TabPage22.Text = "介護給付"
        '
        'GroupBox37
        '
        Me.GroupBox37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox37.Controls.Add(Me.Label137)
        Me.GroupBox37.Controls.Add(Me.Label138)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_分類1)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_分類4)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_名称6)
        Me.GroupBox37.Controls.Add(Me.Label139)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_名称1)
        Me.GroupBox37.Controls.Add(Me.Label140)
        Me.GroupBox37.Controls.Add(Me.Label141)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_名称3)
        Me.GroupBox37.Controls.Add(Me.Label142)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_名称4)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_分類6)
        Me.GroupBox37.Controls.Add(Me.Label143)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_分類2)
        Me.GroupBox37.Controls.Add(Me.Label144)
        Me.GroupBox37.Controls.Add(Me.Label145)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_分類3)
        Me.GroupBox37.Controls.Add(Me.Label152)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_分類5)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_名称5)
        Me.GroupBox37.Controls.Add(Me.Label153)
        Me.GroupBox37.Controls.Add(Me.cmb生活介護_介護給付_付帯サービス_名称2)
        Me.GroupBox37.Controls.Add(Me.Label154)
        Me.GroupBox37.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(861, 83)
        Me.GroupBox37.TabIndex = 404
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label137.Location = New System.Drawing.Point(14, 30)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 12)
        Me.Label137.TabIndex = 593
        Me.Label137.Text = "分類"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label138.Location = New System.Drawing.Point(684, 56)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(29, 12)
        Me.Label138.TabIndex = 615
        Me.Label138.Text = "名称"
        '
        'cmb生活介護_介護給付_付帯サービス_分類1
        '
        Me.cmb生活介護_介護給付_付帯サービス_分類1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_分類1.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_分類1.Location = New System.Drawing.Point(43, 25)
        Me.cmb生活介護_介護給付_付帯サービス_分類1.Name = "cmb生活介護_介護給付_付帯サービス_分類1"
        Me.cmb生活介護_介護給付_付帯サービス_分類1.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_分類1.TabIndex = 592
        Me.cmb生活介護_介護給付_付帯サービス_分類1.Tag = ""
        '
        'cmb生活介護_介護給付_付帯サービス_分類4
        '
        Me.cmb生活介護_介護給付_付帯サービス_分類4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_分類4.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_分類4.Location = New System.Drawing.Point(445, 25)
        Me.cmb生活介護_介護給付_付帯サービス_分類4.Name = "cmb生活介護_介護給付_付帯サービス_分類4"
        Me.cmb生活介護_介護給付_付帯サービス_分類4.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_分類4.TabIndex = 604
        Me.cmb生活介護_介護給付_付帯サービス_分類4.Tag = ""
        '
        'cmb生活介護_介護給付_付帯サービス_名称6
        '
        Me.cmb生活介護_介護給付_付帯サービス_名称6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_名称6.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_名称6.Location = New System.Drawing.Point(713, 51)
        Me.cmb生活介護_介護給付_付帯サービス_名称6.Name = "cmb生活介護_介護給付_付帯サービス_名称6"
        Me.cmb生活介護_介護給付_付帯サービス_名称6.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_名称6.TabIndex = 614
        Me.cmb生活介護_介護給付_付帯サービス_名称6.Tag = ""
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(282, 58)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(29, 12)
        Me.Label139.TabIndex = 603
        Me.Label139.Text = "名称"
        '
        'cmb生活介護_介護給付_付帯サービス_名称1
        '
        Me.cmb生活介護_介護給付_付帯サービス_名称1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_名称1.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_名称1.Location = New System.Drawing.Point(43, 51)
        Me.cmb生活介護_介護給付_付帯サービス_名称1.Name = "cmb生活介護_介護給付_付帯サービス_名称1"
        Me.cmb生活介護_介護給付_付帯サービス_名称1.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_名称1.TabIndex = 594
        Me.cmb生活介護_介護給付_付帯サービス_名称1.Tag = ""
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label140.Location = New System.Drawing.Point(416, 30)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(29, 12)
        Me.Label140.TabIndex = 605
        Me.Label140.Text = "分類"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(684, 28)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(29, 12)
        Me.Label141.TabIndex = 613
        Me.Label141.Text = "分類"
        '
        'cmb生活介護_介護給付_付帯サービス_名称3
        '
        Me.cmb生活介護_介護給付_付帯サービス_名称3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_名称3.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_名称3.Location = New System.Drawing.Point(311, 53)
        Me.cmb生活介護_介護給付_付帯サービス_名称3.Name = "cmb生活介護_介護給付_付帯サービス_名称3"
        Me.cmb生活介護_介護給付_付帯サービス_名称3.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_名称3.TabIndex = 602
        Me.cmb生活介護_介護給付_付帯サービス_名称3.Tag = ""
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(14, 56)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(29, 12)
        Me.Label142.TabIndex = 595
        Me.Label142.Text = "名称"
        '
        'cmb生活介護_介護給付_付帯サービス_名称4
        '
        Me.cmb生活介護_介護給付_付帯サービス_名称4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_名称4.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_名称4.Location = New System.Drawing.Point(445, 51)
        Me.cmb生活介護_介護給付_付帯サービス_名称4.Name = "cmb生活介護_介護給付_付帯サービス_名称4"
        Me.cmb生活介護_介護給付_付帯サービス_名称4.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_名称4.TabIndex = 606
        Me.cmb生活介護_介護給付_付帯サービス_名称4.Tag = ""
        '
        'cmb生活介護_介護給付_付帯サービス_分類6
        '
        Me.cmb生活介護_介護給付_付帯サービス_分類6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_分類6.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_分類6.Location = New System.Drawing.Point(713, 23)
        Me.cmb生活介護_介護給付_付帯サービス_分類6.Name = "cmb生活介護_介護給付_付帯サービス_分類6"
        Me.cmb生活介護_介護給付_付帯サービス_分類6.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_分類6.TabIndex = 612
        Me.cmb生活介護_介護給付_付帯サービス_分類6.Tag = ""
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label143.Location = New System.Drawing.Point(282, 30)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 12)
        Me.Label143.TabIndex = 601
        Me.Label143.Text = "分類"
        '
        'cmb生活介護_介護給付_付帯サービス_分類2
        '
        Me.cmb生活介護_介護給付_付帯サービス_分類2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb生活介護_介護給付_付帯サービス_分類2.FormattingEnabled = True
        Me.cmb生活介護_介護給付_付帯サービス_分類2.Location = New System.Drawing.Point(177, 25)
        Me.cmb生活介護_介護給付_付帯サービス_分類2.Name = "cmb生活介護_介護給付_付帯サービス_分類2"
        Me.cmb生活介護_介護給付_付帯サービス_分類2.Size = New System.Drawing.Size(102, 20)
        Me.cmb生活介護_介護給付_付帯サービス_分類2.TabIndex = 596
        Me.cmb生活介護_介護給付_付帯サービス_分類2.Tag = ""
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    End Sub
End Class
