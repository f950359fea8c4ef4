Partial Class サービス事業所用
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'RadioButton229
        '
        Me.RadioButton229.TabStop = True
        Me.RadioButton229.Text = "1.なし"
        Me.RadioButton229.UseVisualStyleBackColor = True
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.RadioButton230)
        Me.Panel66.Controls.Add(Me.RadioButton231)
        Me.Panel66.Location = New System.Drawing.Point(167, 118)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(297, 20)
        Me.Panel66.TabIndex = 14
        '
        'RadioButton230
        '
        Me.RadioButton230.AutoSize = True
        Me.RadioButton230.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton230.Name = "RadioButton230"
        Me.RadioButton230.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton230.TabIndex = 1
        Me.RadioButton230.TabStop = True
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
        Me.RadioButton231.Text = "1.なし"
        Me.RadioButton231.UseVisualStyleBackColor = True
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.RadioButton232)
        Me.Panel67.Controls.Add(Me.RadioButton233)
        Me.Panel67.Location = New System.Drawing.Point(167, 98)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(297, 20)
        Me.Panel67.TabIndex = 13
        '
        'RadioButton232
        '
        Me.RadioButton232.AutoSize = True
        Me.RadioButton232.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton232.Name = "RadioButton232"
        Me.RadioButton232.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton232.TabIndex = 1
        Me.RadioButton232.TabStop = True
        Me.RadioButton232.Text = "2.あり"
        Me.RadioButton232.UseVisualStyleBackColor = True
        '
        'RadioButton233
        '
        Me.RadioButton233.AutoSize = True
        Me.RadioButton233.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton233.Name = "RadioButton233"
        Me.RadioButton233.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton233.TabIndex = 0
        Me.RadioButton233.TabStop = True
        Me.RadioButton233.Text = "1.なし"
        Me.RadioButton233.UseVisualStyleBackColor = True
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.RadioButton234)
        Me.Panel68.Controls.Add(Me.RadioButton235)
        Me.Panel68.Location = New System.Drawing.Point(167, 78)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(297, 20)
        Me.Panel68.TabIndex = 12
        '
        'RadioButton234
        '
        Me.RadioButton234.AutoSize = True
        Me.RadioButton234.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton234.Name = "RadioButton234"
        Me.RadioButton234.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton234.TabIndex = 1
        Me.RadioButton234.TabStop = True
        Me.RadioButton234.Text = "2.あり"
        Me.RadioButton234.UseVisualStyleBackColor = True
        '
        'RadioButton235
        '
        Me.RadioButton235.AutoSize = True
        Me.RadioButton235.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton235.Name = "RadioButton235"
        Me.RadioButton235.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton235.TabIndex = 0
        Me.RadioButton235.TabStop = True
        Me.RadioButton235.Text = "1.なし"
        Me.RadioButton235.UseVisualStyleBackColor = True
        '
        'Panel69
        '
        Me.Panel69.Controls.Add(Me.RadioButton236)
        Me.Panel69.Controls.Add(Me.RadioButton237)
        Me.Panel69.Location = New System.Drawing.Point(167, 38)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(297, 20)
        Me.Panel69.TabIndex = 11
        '
        'RadioButton236
        '
        Me.RadioButton236.AutoSize = True
        Me.RadioButton236.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton236.Name = "RadioButton236"
        Me.RadioButton236.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton236.TabIndex = 1
        Me.RadioButton236.TabStop = True
        Me.RadioButton236.Text = "2.対応可"
        Me.RadioButton236.UseVisualStyleBackColor = True
        '
        'RadioButton237
        '
        Me.RadioButton237.AutoSize = True
        Me.RadioButton237.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton237.Name = "RadioButton237"
        Me.RadioButton237.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton237.TabIndex = 0
        Me.RadioButton237.TabStop = True
        Me.RadioButton237.Text = "1.対応不可"
        Me.RadioButton237.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(16, 143)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(101, 12)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "口腔機能向上体制"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(16, 123)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(107, 12)
        Me.Label73.TabIndex = 6
        Me.Label73.Text = "栄養マネジメント体制"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(16, 103)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(119, 12)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "若年性認知症ケア体制"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(16, 83)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(77, 12)
        Me.Label75.TabIndex = 4
        Me.Label75.Text = "入浴介助体制"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(16, 43)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(114, 12)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "時間延長サービス体制"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.GroupBox47)
        Me.GroupBox34.Controls.Add(Me.GroupBox35)
        Me.GroupBox34.Location = New System.Drawing.Point(19, 1939)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(915, 150)
        Me.GroupBox34.TabIndex = 52
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "65.介護予防通所介護"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.Label94)
        Me.GroupBox47.Controls.Add(Me.Label95)
        Me.GroupBox47.Controls.Add(Me.TextBox4)
        Me.GroupBox47.Controls.Add(Me.Label96)
        Me.GroupBox47.Controls.Add(Me.ComboBox4)
        Me.GroupBox47.Controls.Add(Me.Label97)
        Me.GroupBox47.Location = New System.Drawing.Point(10, 20)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox47.TabIndex = 24
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "割引率・適用条件"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(20, 55)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(50, 12)
        Me.Label94.TabIndex = 17
        Me.Label94.Text = "（コメント）"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(111, 20)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(11, 12)
        Me.Label95.TabIndex = 16
        Me.Label95.Text = "%"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(75, 15)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(33, 19)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.Text = "12.34"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(16, 20)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(41, 12)
        Me.Label96.TabIndex = 13
        Me.Label96.Text = "割引率"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox4.TabIndex = 12
        Me.ComboBox4.Text = "1.なし"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(16, 40)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(53, 12)
        Me.Label97.TabIndex = 11
        Me.Label97.Text = "適用条件"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Panel70)
        Me.GroupBox35.Controls.Add(Me.Label77)
        Me.GroupBox35.Controls.Add(Me.Panel71)
        Me.GroupBox35.Controls.Add(Me.Panel72)
        Me.GroupBox35.Controls.Add(Me.Panel73)
        Me.GroupBox35.Controls.Add(Me.Panel74)
        Me.GroupBox35.Controls.Add(Me.Label78)
        Me.GroupBox35.Controls.Add(Me.Label79)
        Me.GroupBox35.Controls.Add(Me.Label80)
        Me.GroupBox35.Controls.Add(Me.Label81)
        Me.GroupBox35.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(634, 125)
        Me.GroupBox35.TabIndex = 21
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "その他該当する体制等"
        '
        'Panel70
        '
        Me.Panel70.Controls.Add(Me.RadioButton238)
        Me.Panel70.Controls.Add(Me.RadioButton239)
        Me.Panel70.Controls.Add(Me.RadioButton240)
        Me.Panel70.Location = New System.Drawing.Point(167, 18)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(297, 20)
        Me.Panel70.TabIndex = 51
        '
        'RadioButton238
        '
        Me.RadioButton238.AutoSize = True
        Me.RadioButton238.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton238.Name = "RadioButton238"
        Me.RadioButton238.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton238.TabIndex = 2
        Me.RadioButton238.TabStop = True
        Me.RadioButton238.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton238.Text = "3.介護職員"
        Me.RadioButton238.UseVisualStyleBackColor = True
        '
        'RadioButton239
        '
        Me.RadioButton239.AutoSize = True
        Me.RadioButton239.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton239.Name = "RadioButton239"
        Me.RadioButton239.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton239.TabIndex = 1
        Me.RadioButton239.TabStop = True
        Me.RadioButton239.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton239.Text = "2.看護職員"
        Me.RadioButton239.UseVisualStyleBackColor = True
        '
        'RadioButton240
        '
        Me.RadioButton240.AutoSize = True
        Me.RadioButton240.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton240.Name = "RadioButton240"
        Me.RadioButton240.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton240.TabIndex = 0
        Me.RadioButton240.TabStop = True
        Me.RadioButton240.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton240.Text = "1.なし"
        Me.RadioButton240.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(16, 23)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(148, 12)
        Me.Label77.TabIndex = 17
        Me.Label77.Text = "職員の欠員による減算の状況"
        '
        'Panel71
        '
        Me.Panel71.Controls.Add(Me.RadioButton245)
        Me.Panel71.Controls.Add(Me.RadioButton246)
        Me.Panel71.Location = New System.Drawing.Point(167, 38)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(297, 20)
        Me.Panel71.TabIndex = 16
        '
        'RadioButton245
        '
        Me.RadioButton245.AutoSize = True
        Me.RadioButton245.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton245.Name = "RadioButton245"
        Me.RadioButton245.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton245.TabIndex = 1
        Me.RadioButton245.TabStop = True
        Me.RadioButton245.Text = "2.あり"
        Me.RadioButton245.UseVisualStyleBackColor = True
        '
        'RadioButton246
        '
        Me.RadioButton246.AutoSize = True
        Me.RadioButton246.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton246.Name = "RadioButton246"
        Me.RadioButton246.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton246.TabIndex = 0
        Me.RadioButton246.TabStop = True
        Me.RadioButton246.Text = "1.なし"
        Me.RadioButton246.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.RadioButton247)
        Me.Panel72.Controls.Add(Me.RadioButton248)
        Me.Panel72.Location = New System.Drawing.Point(167, 98)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(297, 20)
        Me.Panel72.TabIndex = 13
        '
        'RadioButton247
        '
        Me.RadioButton247.AutoSize = True
        Me.RadioButton247.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton247.Name = "RadioButton247"
        Me.RadioButton247.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton247.TabIndex = 1
        Me.RadioButton247.TabStop = True
        Me.RadioButton247.Text = "2.あり"
        Me.RadioButton247.UseVisualStyleBackColor = True
        '
        'RadioButton248
        '
        Me.RadioButton248.AutoSize = True
        Me.RadioButton248.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton248.Name = "RadioButton248"
        Me.RadioButton248.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton248.TabIndex = 0
        Me.RadioButton248.TabStop = True
        Me.RadioButton248.Text = "1.なし"
        Me.RadioButton248.UseVisualStyleBackColor = True
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.RadioButton249)
        Me.Panel73.Controls.Add(Me.RadioButton250)
        Me.Panel73.Location = New System.Drawing.Point(167, 78)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(297, 20)
        Me.Panel73.TabIndex = 12
        '
        'RadioButton249
        '
        Me.RadioButton249.AutoSize = True
        Me.RadioButton249.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton249.Name = "RadioButton249"
        Me.RadioButton249.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton249.TabIndex = 1
        Me.RadioButton249.TabStop = True
        Me.RadioButton249.Text = "2.あり"
        Me.RadioButton249.UseVisualStyleBackColor = True
        '
        'RadioButton250
        '
        Me.RadioButton250.AutoSize = True
        Me.RadioButton250.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton250.Name = "RadioButton250"
        Me.RadioButton250.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton250.TabIndex = 0
        Me.RadioButton250.TabStop = True
        Me.RadioButton250.Text = "1.なし"
        Me.RadioButton250.UseVisualStyleBackColor = True
        '
        'Panel74
        '
        Me.Panel74.Controls.Add(Me.RadioButton251)
        Me.Panel74.Controls.Add(Me.RadioButton252)
        Me.Panel74.Location = New System.Drawing.Point(167, 58)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(297, 20)
        Me.Panel74.TabIndex = 11
        '
        'RadioButton251
        '
        Me.RadioButton251.AutoSize = True
        Me.RadioButton251.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton251.Name = "RadioButton251"
        Me.RadioButton251.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton251.TabIndex = 1
        Me.RadioButton251.TabStop = True
        Me.RadioButton251.Text = "2.あり"
        Me.RadioButton251.UseVisualStyleBackColor = True
        '
        'RadioButton252
        '
        Me.RadioButton252.AutoSize = True
        Me.RadioButton252.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton252.Name = "RadioButton252"
        Me.RadioButton252.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton252.TabIndex = 0
        Me.RadioButton252.TabStop = True
        Me.RadioButton252.Text = "1.なし"
        Me.RadioButton252.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(16, 43)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(113, 12)
        Me.Label78.TabIndex = 8
        Me.Label78.Text = "運動器機能向上体制"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(16, 103)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(131, 12)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "事業所評価[申出]の有無"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(16, 83)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(101, 12)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "口腔機能向上体制"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(16, 63)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(77, 12)
        Me.Label81.TabIndex = 3
        Me.Label81.Text = "栄養改善体制"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.GroupBox79)
        Me.GroupBox27.Controls.Add(Me.GroupBox30)
        Me.GroupBox27.Controls.Add(Me.GroupBox31)
        Me.GroupBox27.Location = New System.Drawing.Point(19, 2095)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(915, 204)
        Me.GroupBox27.TabIndex = 51
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "16.通所リハビリテーション"
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.CheckBox4)
        Me.GroupBox79.Controls.Add(Me.CheckBox3)
        Me.GroupBox79.Controls.Add(Me.CheckBox2)
        Me.GroupBox79.Controls.Add(Me.Label157)
        Me.GroupBox79.Controls.Add(Me.Label158)
        Me.GroupBox79.Controls.Add(Me.Label160)
        Me.GroupBox79.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox79.Location = New System.Drawing.Point(7, 107)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(262, 91)
        Me.GroupBox79.TabIndex = 56
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "年度別事業所規模設定"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(111, 68)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox4.TabIndex = 60
        Me.CheckBox4.Text = "大規模事業所"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(111, 47)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox3.TabIndex = 59
        Me.CheckBox3.Text = "大規模事業所"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(111, 25)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox2.TabIndex = 58
        Me.CheckBox2.Text = "大規模事業所"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(40, 70)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(65, 12)
        Me.Label157.TabIndex = 5
        Me.Label157.Text = "平成20年度"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(40, 48)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(65, 12)
        Me.Label158.TabIndex = 3
        Me.Label158.Text = "平成19年度"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(40, 26)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(65, 12)
        Me.Label160.TabIndex = 0
        Me.Label160.Text = "平成18年度"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.RadioButton190)
        Me.GroupBox30.Controls.Add(Me.RadioButton202)
        Me.GroupBox30.Controls.Add(Me.RadioButton203)
        Me.GroupBox30.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(175, 81)
        Me.GroupBox30.TabIndex = 22
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "施設等の区分"
        '
        'RadioButton190
        '
        Me.RadioButton190.AutoSize = True
        Me.RadioButton190.Location = New System.Drawing.Point(16, 60)
        Me.RadioButton190.Name = "RadioButton190"
        Me.RadioButton190.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton190.TabIndex = 2
        Me.RadioButton190.TabStop = True
        Me.RadioButton190.Text = "3.介護老人保健施設"
        Me.RadioButton190.UseVisualStyleBackColor = True
        '
        'RadioButton202
        '
        Me.RadioButton202.AutoSize = True
        Me.RadioButton202.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton202.Name = "RadioButton202"
        Me.RadioButton202.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton202.TabIndex = 1
        Me.RadioButton202.TabStop = True
        Me.RadioButton202.Text = "2.小規模診療所"
        Me.RadioButton202.UseVisualStyleBackColor = True
        '
        'RadioButton203
        '
        Me.RadioButton203.AutoSize = True
        Me.RadioButton203.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton203.Name = "RadioButton203"
        Me.RadioButton203.Size = New System.Drawing.Size(137, 16)
        Me.RadioButton203.TabIndex = 0
        Me.RadioButton203.TabStop = True
        Me.RadioButton203.Text = "1.通常規模の医療機関"
        Me.RadioButton203.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Panel58)
        Me.GroupBox31.Controls.Add(Me.Label53)
        Me.GroupBox31.Controls.Add(Me.Panel60)
        Me.GroupBox31.Controls.Add(Me.Panel61)
        Me.GroupBox31.Controls.Add(Me.Panel62)
        Me.GroupBox31.Controls.Add(Me.Panel63)
        Me.GroupBox31.Controls.Add(Me.Panel64)
        Me.GroupBox31.Controls.Add(Me.Label59)
        Me.GroupBox31.Controls.Add(Me.Label60)
        Me.GroupBox31.Controls.Add(Me.Label69)
        Me.GroupBox31.Controls.Add(Me.Label70)
        Me.GroupBox31.Controls.Add(Me.Label71)
        Me.GroupBox31.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(634, 181)
        Me.GroupBox31.TabIndex = 21
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "その他該当する体制等"
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.RadioButton204)
        Me.Panel58.Controls.Add(Me.RadioButton205)
        Me.Panel58.Controls.Add(Me.RadioButton206)
        Me.Panel58.Controls.Add(Me.RadioButton207)
        Me.Panel58.Controls.Add(Me.RadioButton208)
        Me.Panel58.Controls.Add(Me.RadioButton209)
        Me.Panel58.Controls.Add(Me.RadioButton210)
        Me.Panel58.Location = New System.Drawing.Point(167, 16)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(352, 40)
        Me.Panel58.TabIndex = 50
        '
        'RadioButton204
        '
        Me.RadioButton204.AutoSize = True
        Me.RadioButton204.Location = New System.Drawing.Point(183, 20)
        Me.RadioButton204.Name = "RadioButton204"
        Me.RadioButton204.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton204.TabIndex = 8
        Me.RadioButton204.TabStop = True
        Me.RadioButton204.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,c.僻地計画届出なし医師60%未満"
        Me.RadioButton204.Text = "7.言語聴覚士"
        Me.RadioButton204.UseVisualStyleBackColor = True
        '
        'RadioButton205
        '
        Me.RadioButton205.AutoSize = True
        Me.RadioButton205.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton205.Name = "RadioButton205"
        Me.RadioButton205.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton205.TabIndex = 7
        Me.RadioButton205.TabStop = True
        Me.RadioButton205.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,c.僻地計画届出なし医師60%未満"
        Me.RadioButton205.Text = "6.作業療法士"
        Me.RadioButton205.UseVisualStyleBackColor = True
        '
        'RadioButton206
        '
        Me.RadioButton206.AutoSize = True
        Me.RadioButton206.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton206.Name = "RadioButton206"
        Me.RadioButton206.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton206.TabIndex = 6
        Me.RadioButton206.TabStop = True
        Me.RadioButton206.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,b.僻地計画届出あり医師60%未満"
        Me.RadioButton206.Text = "5.理学療法士"
        Me.RadioButton206.UseVisualStyleBackColor = True
        '
        'RadioButton207
        '
        Me.RadioButton207.AutoSize = True
        Me.RadioButton207.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton207.Name = "RadioButton207"
        Me.RadioButton207.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton207.TabIndex = 3
        Me.RadioButton207.TabStop = True
        Me.RadioButton207.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton207.Text = "4.介護職員"
        Me.RadioButton207.UseVisualStyleBackColor = True
        '
        'RadioButton208
        '
        Me.RadioButton208.AutoSize = True
        Me.RadioButton208.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton208.Name = "RadioButton208"
        Me.RadioButton208.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton208.TabIndex = 2
        Me.RadioButton208.TabStop = True
        Me.RadioButton208.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton208.Text = "3.看護職員"
        Me.RadioButton208.UseVisualStyleBackColor = True
        '
        'RadioButton209
        '
        Me.RadioButton209.AutoSize = True
        Me.RadioButton209.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton209.Name = "RadioButton209"
        Me.RadioButton209.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton209.TabIndex = 1
        Me.RadioButton209.TabStop = True
        Me.RadioButton209.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.医師"
        Me.RadioButton209.Text = "2.医師"
        Me.RadioButton209.UseVisualStyleBackColor = True
        '
        'RadioButton210
        '
        Me.RadioButton210.AutoSize = True
        Me.RadioButton210.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton210.Name = "RadioButton210"
        Me.RadioButton210.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton210.TabIndex = 0
        Me.RadioButton210.TabStop = True
        Me.RadioButton210.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton210.Text = "1.なし"
        Me.RadioButton210.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(16, 23)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(148, 12)
        Me.Label53.TabIndex = 17
        Me.Label53.Text = "職員の欠員による減算の状況"
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.RadioButton213)
        Me.Panel60.Controls.Add(Me.RadioButton214)
        Me.Panel60.Location = New System.Drawing.Point(167, 136)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(297, 20)
        Me.Panel60.TabIndex = 15
        '
        'RadioButton213
        '
        Me.RadioButton213.AutoSize = True
        Me.RadioButton213.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton213.Name = "RadioButton213"
        Me.RadioButton213.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton213.TabIndex = 1
        Me.RadioButton213.TabStop = True
        Me.RadioButton213.Text = "2.あり"
        Me.RadioButton213.UseVisualStyleBackColor = True
        '
        'RadioButton214
        '
        Me.RadioButton214.AutoSize = True
        Me.RadioButton214.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton214.Name = "RadioButton214"
        Me.RadioButton214.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton214.TabIndex = 0
        Me.RadioButton214.TabStop = True
        Me.RadioButton214.Text = "1.なし"
        Me.RadioButton214.UseVisualStyleBackColor = True
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.RadioButton215)
        Me.Panel61.Controls.Add(Me.RadioButton216)
        Me.Panel61.Location = New System.Drawing.Point(167, 116)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(297, 20)
        Me.Panel61.TabIndex = 14
        '
        'RadioButton215
        '
        Me.RadioButton215.AutoSize = True
        Me.RadioButton215.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton215.Name = "RadioButton215"
        Me.RadioButton215.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton215.TabIndex = 1
        Me.RadioButton215.TabStop = True
        Me.RadioButton215.Text = "2.あり"
        Me.RadioButton215.UseVisualStyleBackColor = True
        '
        'RadioButton216
        '
        Me.RadioButton216.AutoSize = True
        Me.RadioButton216.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton216.Name = "RadioButton216"
        Me.RadioButton216.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton216.TabIndex = 0
        Me.RadioButton216.TabStop = True
        Me.RadioButton216.Text = "1.なし"
        Me.RadioButton216.UseVisualStyleBackColor = True
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.RadioButton217)
        Me.Panel62.Controls.Add(Me.RadioButton218)
        Me.Panel62.Location = New System.Drawing.Point(167, 96)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(297, 20)
        Me.Panel62.TabIndex = 13
        '
        'RadioButton217
        '
        Me.RadioButton217.AutoSize = True
        Me.RadioButton217.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton217.Name = "RadioButton217"
        Me.RadioButton217.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton217.TabIndex = 1
        Me.RadioButton217.TabStop = True
        Me.RadioButton217.Text = "2.あり"
        Me.RadioButton217.UseVisualStyleBackColor = True
        '
        'RadioButton218
        '
        Me.RadioButton218.AutoSize = True
        Me.RadioButton218.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton218.Name = "RadioButton218"
        Me.RadioButton218.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton218.TabIndex = 0
        Me.RadioButton218.TabStop = True
        Me.RadioButton218.Text = "1.なし"
        Me.RadioButton218.UseVisualStyleBackColor = True
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.RadioButton219)
        Me.Panel63.Controls.Add(Me.RadioButton220)
        Me.Panel63.Location = New System.Drawing.Point(167, 76)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(297, 20)
        Me.Panel63.TabIndex = 12
        '
        'RadioButton219
        '
        Me.RadioButton219.AutoSize = True
        Me.RadioButton219.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton219.Name = "RadioButton219"
        Me.RadioButton219.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton219.TabIndex = 1
        Me.RadioButton219.TabStop = True
        Me.RadioButton219.Text = "2.あり"
        Me.RadioButton219.UseVisualStyleBackColor = True
        '
        'RadioButton220
        '
        Me.RadioButton220.AutoSize = True
        Me.RadioButton220.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton220.Name = "RadioButton220"
        Me.RadioButton220.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton220.TabIndex = 0
        Me.RadioButton220.TabStop = True
        Me.RadioButton220.Text = "1.なし"
        Me.RadioButton220.UseVisualStyleBackColor = True
        '
        'Panel64
        '
        Me.Panel64.Controls.Add(Me.RadioButton221)
        Me.Panel64.Controls.Add(Me.RadioButton222)
        Me.Panel64.Location = New System.Drawing.Point(167, 56)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(297, 20)
        Me.Panel64.TabIndex = 11
        '
        'RadioButton221
        '
        Me.RadioButton221.AutoSize = True
        Me.RadioButton221.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton221.Name = "RadioButton221"
        Me.RadioButton221.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton221.TabIndex = 1
        Me.RadioButton221.TabStop = True
        Me.RadioButton221.Text = "2.対応可"
        Me.RadioButton221.UseVisualStyleBackColor = True
        '
        'RadioButton222
        '
        Me.RadioButton222.AutoSize = True
        Me.RadioButton222.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton222.Name = "RadioButton222"
        Me.RadioButton222.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton222.TabIndex = 0
        Me.RadioButton222.TabStop = True
        Me.RadioButton222.Text = "1.対応不可"
        Me.RadioButton222.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(16, 141)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(101, 12)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "口腔機能向上体制"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(16, 121)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(107, 12)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "栄養マネジメント体制"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(16, 101)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(119, 12)
        Me.Label69.TabIndex = 5
        Me.Label69.Text = "若年性認知症ケア体制"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(16, 81)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(77, 12)
        Me.Label70.TabIndex = 4
        Me.Label70.Text = "入浴介助体制"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(16, 61)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(114, 12)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "時間延長サービス体制"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.GroupBox29)
        Me.GroupBox26.Location = New System.Drawing.Point(19, 2305)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(915, 166)
        Me.GroupBox26.TabIndex = 50
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "66.介護予防通所リハビリテーション"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Panel46)
        Me.GroupBox29.Controls.Add(Me.Label61)
        Me.GroupBox29.Controls.Add(Me.Panel51)
        Me.GroupBox29.Controls.Add(Me.Panel54)
        Me.GroupBox29.Controls.Add(Me.Panel55)
        Me.GroupBox29.Controls.Add(Me.Panel57)
        Me.GroupBox29.Controls.Add(Me.Label62)
        Me.GroupBox29.Controls.Add(Me.Label65)
        Me.GroupBox29.Controls.Add(Me.Label66)
        Me.GroupBox29.Controls.Add(Me.Label68)
        Me.GroupBox29.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(634, 140)
        Me.GroupBox29.TabIndex = 21
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "その他該当する体制等"
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.RadioButton201)
        Me.Panel46.Controls.Add(Me.RadioButton168)
        Me.Panel46.Controls.Add(Me.RadioButton181)
        Me.Panel46.Controls.Add(Me.RadioButton182)
        Me.Panel46.Controls.Add(Me.RadioButton183)
        Me.Panel46.Controls.Add(Me.RadioButton199)
        Me.Panel46.Controls.Add(Me.RadioButton200)
        Me.Panel46.Location = New System.Drawing.Point(167, 16)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(460, 40)
        Me.Panel46.TabIndex = 50
        '
        'RadioButton201
        '
        Me.RadioButton201.AutoSize = True
        Me.RadioButton201.Location = New System.Drawing.Point(183, 20)
        Me.RadioButton201.Name = "RadioButton201"
        Me.RadioButton201.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton201.TabIndex = 8
        Me.RadioButton201.TabStop = True
        Me.RadioButton201.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,c.僻地計画届出なし医師60%未満"
        Me.RadioButton201.Text = "7.言語聴覚士"
        Me.RadioButton201.UseVisualStyleBackColor = True
        '
        'RadioButton168
        '
        Me.RadioButton168.AutoSize = True
        Me.RadioButton168.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton168.Name = "RadioButton168"
        Me.RadioButton168.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton168.TabIndex = 7
        Me.RadioButton168.TabStop = True
        Me.RadioButton168.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,c.僻地計画届出なし医師60%未満"
        Me.RadioButton168.Text = "6.作業療法士"
        Me.RadioButton168.UseVisualStyleBackColor = True
        '
        'RadioButton181
        '
        Me.RadioButton181.AutoSize = True
        Me.RadioButton181.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton181.Name = "RadioButton181"
        Me.RadioButton181.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton181.TabIndex = 6
        Me.RadioButton181.TabStop = True
        Me.RadioButton181.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,b.僻地計画届出あり医師60%未満"
        Me.RadioButton181.Text = "5.理学療法士"
        Me.RadioButton181.UseVisualStyleBackColor = True
        '
        'RadioButton182
        '
        Me.RadioButton182.AutoSize = True
        Me.RadioButton182.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton182.Name = "RadioButton182"
        Me.RadioButton182.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton182.TabIndex = 3
        Me.RadioButton182.TabStop = True
        Me.RadioButton182.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton182.Text = "4.介護職員"
        Me.RadioButton182.UseVisualStyleBackColor = True
        '
        'RadioButton183
        '
        Me.RadioButton183.AutoSize = True
        Me.RadioButton183.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton183.Name = "RadioButton183"
        Me.RadioButton183.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton183.TabIndex = 2
        Me.RadioButton183.TabStop = True
        Me.RadioButton183.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton183.Text = "3.看護職員"
        Me.RadioButton183.UseVisualStyleBackColor = True
        '
        'RadioButton199
        '
        Me.RadioButton199.AutoSize = True
        Me.RadioButton199.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton199.Name = "RadioButton199"
        Me.RadioButton199.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton199.TabIndex = 1
        Me.RadioButton199.TabStop = True
        Me.RadioButton199.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.医師"
        Me.RadioButton199.Text = "2.医師"
        Me.RadioButton199.UseVisualStyleBackColor = True
        '
        'RadioButton200
        '
        Me.RadioButton200.AutoSize = True
        Me.RadioButton200.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton200.Name = "RadioButton200"
        Me.RadioButton200.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton200.TabIndex = 0
        Me.RadioButton200.TabStop = True
        Me.RadioButton200.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton200.Text = "1.なし"
        Me.RadioButton200.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(148, 12)
        Me.Label61.TabIndex = 17
        Me.Label61.Text = "職員の欠員による減算の状況"
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.RadioButton184)
        Me.Panel51.Controls.Add(Me.RadioButton185)
        Me.Panel51.Location = New System.Drawing.Point(167, 55)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(297, 20)
        Me.Panel51.TabIndex = 16
        '
        'RadioButton184
        '
        Me.RadioButton184.AutoSize = True
        Me.RadioButton184.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton184.Name = "RadioButton184"
        Me.RadioButton184.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton184.TabIndex = 1
        Me.RadioButton184.TabStop = True
        Me.RadioButton184.Text = "2.あり"
        Me.RadioButton184.UseVisualStyleBackColor = True
        '
        'RadioButton185
        '
        Me.RadioButton185.AutoSize = True
        Me.RadioButton185.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton185.Name = "RadioButton185"
        Me.RadioButton185.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton185.TabIndex = 0
        Me.RadioButton185.TabStop = True
        Me.RadioButton185.Text = "1.なし"
        Me.RadioButton185.UseVisualStyleBackColor = True
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.RadioButton191)
        Me.Panel54.Controls.Add(Me.RadioButton192)
        Me.Panel54.Location = New System.Drawing.Point(167, 115)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(297, 20)
        Me.Panel54.TabIndex = 13
        '
        'RadioButton191
        '
        Me.RadioButton191.AutoSize = True
        Me.RadioButton191.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton191.Name = "RadioButton191"
        Me.RadioButton191.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton191.TabIndex = 1
        Me.RadioButton191.TabStop = True
        Me.RadioButton191.Text = "2.あり"
        Me.RadioButton191.UseVisualStyleBackColor = True
        '
        'RadioButton192
        '
        Me.RadioButton192.AutoSize = True
        Me.RadioButton192.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton192.Name = "RadioButton192"
        Me.RadioButton192.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton192.TabIndex = 0
        Me.RadioButton192.TabStop = True
        Me.RadioButton192.Text = "1.なし"
        Me.RadioButton192.UseVisualStyleBackColor = True
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.RadioButton193)
        Me.Panel55.Controls.Add(Me.RadioButton194)
        Me.Panel55.Location = New System.Drawing.Point(167, 95)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(297, 20)
        Me.Panel55.TabIndex = 12
        '
        'RadioButton193
        '
        Me.RadioButton193.AutoSize = True
        Me.RadioButton193.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton193.Name = "RadioButton193"
        Me.RadioButton193.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton193.TabIndex = 1
        Me.RadioButton193.TabStop = True
        Me.RadioButton193.Text = "2.あり"
        Me.RadioButton193.UseVisualStyleBackColor = True
        '
        'RadioButton194
        '
        Me.RadioButton194.AutoSize = True
        Me.RadioButton194.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton194.Name = "RadioButton194"
        Me.RadioButton194.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton194.TabIndex = 0
        Me.RadioButton194.TabStop = True
        Me.RadioButton194.Text = "1.なし"
        Me.RadioButton194.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.RadioButton197)
        Me.Panel57.Controls.Add(Me.RadioButton198)
        Me.Panel57.Location = New System.Drawing.Point(167, 75)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(297, 20)
        Me.Panel57.TabIndex = 11
        '
        'RadioButton197
        '
        Me.RadioButton197.AutoSize = True
        Me.RadioButton197.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton197.Name = "RadioButton197"
        Me.RadioButton197.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton197.TabIndex = 1
        Me.RadioButton197.TabStop = True
        Me.RadioButton197.Text = "2.あり"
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
        Me.RadioButton198.Text = "1.なし"
        Me.RadioButton198.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(16, 60)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(113, 12)
        Me.Label62.TabIndex = 8
        Me.Label62.Text = "運動器機能向上体制"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(16, 120)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(131, 12)
        Me.Label65.TabIndex = 5
        Me.Label65.Text = "事業所評価[申出]の有無"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(16, 100)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(101, 12)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "口腔機能向上体制"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(16, 80)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(77, 12)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "栄養改善体制"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.GroupBox24)
        Me.GroupBox23.Location = New System.Drawing.Point(19, 2552)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(915, 69)
        Me.GroupBox23.TabIndex = 49
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "67.介護予防福祉用具貸与"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Panel45)
        Me.GroupBox24.Controls.Add(Me.Label52)
        Me.GroupBox24.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(634, 43)
        Me.GroupBox24.TabIndex = 21
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "その他該当する体制等"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.RadioButton166)
        Me.Panel45.Controls.Add(Me.RadioButton167)
        Me.Panel45.Location = New System.Drawing.Point(167, 16)

    End Sub

End Class
