Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        '
        'TextBox8
        '
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(33, 19)
        Me.TextBox8.TabIndex = 15
        Me.TextBox8.Tag = "種類21_割引_短期生活,varchar,10"
        Me.TextBox8.Text = "12.34"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(16, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 12)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "割引率"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox3.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox3.TabIndex = 12
        Me.ComboBox3.Tag = "種類21_コメント_短期生活,varchar,100"
        Me.ComboBox3.Text = "1.なし"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(16, 40)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(53, 12)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "適用条件"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.radio短期生活_施設区分_4)
        Me.GroupBox16.Controls.Add(Me.radio短期生活_施設区分_2)
        Me.GroupBox16.Controls.Add(Me.radio短期生活_施設区分_1)
        Me.GroupBox16.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(175, 77)
        Me.GroupBox16.TabIndex = 22
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "施設等の区分(従来型)"
        '
        'radio短期生活_施設区分_4
        '
        Me.radio短期生活_施設区分_4.AutoSize = True
        Me.radio短期生活_施設区分_4.Location = New System.Drawing.Point(16, 16)
        Me.radio短期生活_施設区分_4.Name = "radio短期生活_施設区分_4"
        Me.radio短期生活_施設区分_4.Size = New System.Drawing.Size(42, 16)
        Me.radio短期生活_施設区分_4.TabIndex = 3
        Me.radio短期生活_施設区分_4.TabStop = True
        Me.radio短期生活_施設区分_4.Tag = "詳細_短期生活_施設区分,varchar,50,0.なし"
        Me.radio短期生活_施設区分_4.Text = "なし"
        Me.radio短期生活_施設区分_4.UseVisualStyleBackColor = True
        '
        'radio短期生活_施設区分_2
        '
        Me.radio短期生活_施設区分_2.AutoSize = True
        Me.radio短期生活_施設区分_2.Location = New System.Drawing.Point(16, 54)
        Me.radio短期生活_施設区分_2.Name = "radio短期生活_施設区分_2"
        Me.radio短期生活_施設区分_2.Size = New System.Drawing.Size(109, 16)
        Me.radio短期生活_施設区分_2.TabIndex = 1
        Me.radio短期生活_施設区分_2.TabStop = True
        Me.radio短期生活_施設区分_2.Tag = "詳細_短期生活_施設区分,varchar,50,2.併設型"
        Me.radio短期生活_施設区分_2.Text = "2.併設型・空床型"
        Me.radio短期生活_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio短期生活_施設区分_1
        '
        Me.radio短期生活_施設区分_1.AutoSize = True
        Me.radio短期生活_施設区分_1.Location = New System.Drawing.Point(16, 35)
        Me.radio短期生活_施設区分_1.Name = "radio短期生活_施設区分_1"
        Me.radio短期生活_施設区分_1.Size = New System.Drawing.Size(67, 16)
        Me.radio短期生活_施設区分_1.TabIndex = 0
        Me.radio短期生活_施設区分_1.TabStop = True
        Me.radio短期生活_施設区分_1.Tag = "詳細_短期生活_施設区分,varchar,50,1.単独型"
        Me.radio短期生活_施設区分_1.Text = "1.単独型"
        Me.radio短期生活_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Panel77)
        Me.GroupBox17.Controls.Add(Me.Label99)
        Me.GroupBox17.Controls.Add(Me.Panel76)
        Me.GroupBox17.Controls.Add(Me.Label98)
        Me.GroupBox17.Controls.Add(Me.Panel75)
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Controls.Add(Me.Panel74)
        Me.GroupBox17.Controls.Add(Me.Label93)
        Me.GroupBox17.Controls.Add(Me.Panel73)
        Me.GroupBox17.Controls.Add(Me.Label92)
        Me.GroupBox17.Controls.Add(Me.Panel72)
        Me.GroupBox17.Controls.Add(Me.Label91)
        Me.GroupBox17.Controls.Add(Me.Panel246)
        Me.GroupBox17.Controls.Add(Me.Label333)
        Me.GroupBox17.Controls.Add(Me.Panel245)
        Me.GroupBox17.Controls.Add(Me.Label332)
        Me.GroupBox17.Controls.Add(Me.Panel40)
        Me.GroupBox17.Controls.Add(Me.Panel108)
        Me.GroupBox17.Controls.Add(Me.Label316)
        Me.GroupBox17.Controls.Add(Me.Panel46)
        Me.GroupBox17.Controls.Add(Me.Label77)
        Me.GroupBox17.Controls.Add(Me.Panel162)
        Me.GroupBox17.Controls.Add(Me.Label257)
        Me.GroupBox17.Controls.Add(Me.Label75)
        Me.GroupBox17.Controls.Add(Me.Panel161)
        Me.GroupBox17.Controls.Add(Me.Label256)
        Me.GroupBox17.Controls.Add(Me.Panel160)
        Me.GroupBox17.Controls.Add(Me.Label255)
        Me.GroupBox17.Controls.Add(Me.Panel42)
        Me.GroupBox17.Controls.Add(Me.Label73)
        Me.GroupBox17.Controls.Add(Me.Panel39)
        Me.GroupBox17.Controls.Add(Me.Panel51)
        Me.GroupBox17.Controls.Add(Me.Panel52)
        Me.GroupBox17.Controls.Add(Me.Panel53)
        Me.GroupBox17.Controls.Add(Me.Label74)
        Me.GroupBox17.Controls.Add(Me.Label78)
        Me.GroupBox17.Controls.Add(Me.Label79)
        Me.GroupBox17.Controls.Add(Me.Label80)
        Me.GroupBox17.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(634, 410)
        Me.GroupBox17.TabIndex = 21
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "その他該当する体制等"
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.RadioButton278)
        Me.Panel77.Controls.Add(Me.RadioButton279)
        Me.Panel77.Controls.Add(Me.RadioButton280)
        Me.Panel77.Location = New System.Drawing.Point(202, 342)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(297, 20)
        Me.Panel77.TabIndex = 84
        '
        'RadioButton278
        '
        Me.RadioButton278.AutoSize = True
        Me.RadioButton278.Location = New System.Drawing.Point(208, 3)
        Me.RadioButton278.Name = "RadioButton278"
        Me.RadioButton278.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton278.TabIndex = 2
        Me.RadioButton278.TabStop = True
        Me.RadioButton278.Tag = "詳細_短期生活_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton278.Text = "3.加算Ⅱ"
        Me.RadioButton278.UseVisualStyleBackColor = True
        '
        'RadioButton279
        '
        Me.RadioButton279.AutoSize = True
        Me.RadioButton279.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton279.Name = "RadioButton279"
        Me.RadioButton279.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton279.TabIndex = 1
        Me.RadioButton279.TabStop = True
        Me.RadioButton279.Tag = "詳細_短期生活_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton279.Text = "2.加算Ⅰ"
        Me.RadioButton279.UseVisualStyleBackColor = True
        '
        'RadioButton280
        '
        Me.RadioButton280.AutoSize = True
        Me.RadioButton280.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton280.Name = "RadioButton280"
        Me.RadioButton280.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton280.TabIndex = 0
        Me.RadioButton280.TabStop = True
        Me.RadioButton280.Tag = "詳細_短期生活_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton280.Text = "1.なし"
        Me.RadioButton280.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(16, 347)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(107, 12)
        Me.Label99.TabIndex = 83
        Me.Label99.Text = "認知症専門ケア加算"
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.RadioButton276)
        Me.Panel76.Controls.Add(Me.RadioButton277)
        Me.Panel76.Location = New System.Drawing.Point(202, 262)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(297, 20)
        Me.Panel76.TabIndex = 82
        '
        'RadioButton276
        '
        Me.RadioButton276.AutoSize = True
        Me.RadioButton276.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton276.Name = "RadioButton276"
        Me.RadioButton276.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton276.TabIndex = 1
        Me.RadioButton276.TabStop = True
        Me.RadioButton276.Tag = "詳細_短期生活_介護ロボットの導入,varchar,50,2.あり"
        Me.RadioButton276.Text = "2.あり"
        Me.RadioButton276.UseVisualStyleBackColor = True
        '
        'RadioButton277
        '
        Me.RadioButton277.AutoSize = True
        Me.RadioButton277.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton277.Name = "RadioButton277"
        Me.RadioButton277.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton277.TabIndex = 0
        Me.RadioButton277.TabStop = True
        Me.RadioButton277.Tag = "詳細_短期生活_介護ロボットの導入,varchar,50,1.なし"
        Me.RadioButton277.Text = "1.なし"
        Me.RadioButton277.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(17, 268)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(97, 12)
        Me.Label98.TabIndex = 81
        Me.Label98.Text = "介護ロボットの導入"
        '
        'Panel75
        '
        Me.Panel75.Controls.Add(Me.RadioButton273)
        Me.Panel75.Controls.Add(Me.RadioButton274)
        Me.Panel75.Controls.Add(Me.RadioButton275)
        Me.Panel75.Location = New System.Drawing.Point(202, 202)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(297, 20)
        Me.Panel75.TabIndex = 80
        '
        'RadioButton273
        '
        Me.RadioButton273.AutoSize = True
        Me.RadioButton273.Location = New System.Drawing.Point(208, 3)
        Me.RadioButton273.Name = "RadioButton273"
        Me.RadioButton273.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton273.TabIndex = 2
        Me.RadioButton273.TabStop = True
        Me.RadioButton273.Tag = "詳細_短期生活_看護体制加算Ⅱ又はⅣ,varchar,50,3.加算Ⅳ"
        Me.RadioButton273.Text = "3.加算Ⅳ"
        Me.RadioButton273.UseVisualStyleBackColor = True
        '
        'RadioButton274
        '
        Me.RadioButton274.AutoSize = True
        Me.RadioButton274.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton274.Name = "RadioButton274"
        Me.RadioButton274.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton274.TabIndex = 1
        Me.RadioButton274.TabStop = True
        Me.RadioButton274.Tag = "詳細_短期生活_看護体制加算Ⅱ又はⅣ,varchar,50,2.加算Ⅱ"
        Me.RadioButton274.Text = "2.加算Ⅱ"
        Me.RadioButton274.UseVisualStyleBackColor = True
        '
        'RadioButton275
        '
        Me.RadioButton275.AutoSize = True
        Me.RadioButton275.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton275.Name = "RadioButton275"
        Me.RadioButton275.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton275.TabIndex = 0
        Me.RadioButton275.TabStop = True
        Me.RadioButton275.Tag = "詳細_短期生活_看護体制加算Ⅱ又はⅣ,varchar,50,1.なし"
        Me.RadioButton275.Text = "1.なし"
        Me.RadioButton275.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(16, 208)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(123, 12)
        Me.Label94.TabIndex = 79
        Me.Label94.Text = "看護体制加算Ⅱ又はⅣ"
        '
        'Panel74
        '
        Me.Panel74.Controls.Add(Me.RadioButton270)
        Me.Panel74.Controls.Add(Me.RadioButton271)
        Me.Panel74.Location = New System.Drawing.Point(202, 122)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(297, 20)
        Me.Panel74.TabIndex = 78
        '
        'RadioButton270
        '
        Me.RadioButton270.AutoSize = True
        Me.RadioButton270.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton270.Name = "RadioButton270"
        Me.RadioButton270.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton270.TabIndex = 1
        Me.RadioButton270.TabStop = True
        Me.RadioButton270.Tag = "詳細_短期生活_生活機能向上連携加算,varchar,50,2.あり"
        Me.RadioButton270.Text = "2.あり"
        Me.RadioButton270.UseVisualStyleBackColor = True
        '
        'RadioButton271
        '
        Me.RadioButton271.AutoSize = True
        Me.RadioButton271.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton271.Name = "RadioButton271"
        Me.RadioButton271.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton271.TabIndex = 0
        Me.RadioButton271.TabStop = True
        Me.RadioButton271.Tag = "詳細_短期生活_生活機能向上連携加算,varchar,50,1.なし"
        Me.RadioButton271.Text = "1.なし"
        Me.RadioButton271.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(16, 127)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(125, 12)
        Me.Label93.TabIndex = 77
        Me.Label93.Text = "生活機能向上連携加算"
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.RadioButton268)
        Me.Panel73.Controls.Add(Me.RadioButton269)
        Me.Panel73.Location = New System.Drawing.Point(202, 102)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(297, 20)
        Me.Panel73.TabIndex = 76
        '
        'RadioButton268
        '
        Me.RadioButton268.AutoSize = True
        Me.RadioButton268.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton268.Name = "RadioButton268"
        Me.RadioButton268.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton268.TabIndex = 1
        Me.RadioButton268.TabStop = True
        Me.RadioButton268.Tag = "詳細_短期生活_生活相談員配置等加算,varchar,50,2.あり"
        Me.RadioButton268.Text = "2.あり"
        Me.RadioButton268.UseVisualStyleBackColor = True
        '
        'RadioButton269
        '
        Me.RadioButton269.AutoSize = True
        Me.RadioButton269.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton269.Name = "RadioButton269"
        Me.RadioButton269.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton269.TabIndex = 0
        Me.RadioButton269.TabStop = True
        Me.RadioButton269.Tag = "詳細_短期生活_生活相談員配置等加算,varchar,50,1.なし"
        Me.RadioButton269.Text = "1.なし"
        Me.RadioButton269.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(16, 107)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(125, 12)
        Me.Label92.TabIndex = 75
        Me.Label92.Text = "生活相談員配置等加算"
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.RadioButton266)
        Me.Panel72.Controls.Add(Me.RadioButton267)
        Me.Panel72.Location = New System.Drawing.Point(202, 77)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(297, 20)
        Me.Panel72.TabIndex = 74
        '
        'RadioButton266
        '
        Me.RadioButton266.AutoSize = True
        Me.RadioButton266.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton266.Name = "RadioButton266"
        Me.RadioButton266.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton266.TabIndex = 1
        Me.RadioButton266.TabStop = True
        Me.RadioButton266.Tag = "詳細_短期生活_共生型サービスの提供,varchar,50,2.あり"
        Me.RadioButton266.Text = "2.あり"
        Me.RadioButton266.UseVisualStyleBackColor = True
        '
        'RadioButton267
        '
        Me.RadioButton267.AutoSize = True
        Me.RadioButton267.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton267.Name = "RadioButton267"
        Me.RadioButton267.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton267.TabIndex = 0
        Me.RadioButton267.TabStop = True
        Me.RadioButton267.Tag = "詳細_短期生活_共生型サービスの提供,varchar,50,1.なし"
        Me.RadioButton267.Text = "1.なし"
        Me.RadioButton267.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(16, 77)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(112, 24)
        Me.Label91.TabIndex = 73
        Me.Label91.Text = "共生型サービスの提供" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（短期入所事業所）"
        '
        'Panel246
        '
        Me.Panel246.Controls.Add(Me.RadioButton742)
        Me.Panel246.Controls.Add(Me.RadioButton743)
        Me.Panel246.Location = New System.Drawing.Point(202, 222)
        Me.Panel246.Name = "Panel246"
        Me.Panel246.Size = New System.Drawing.Size(297, 20)
        Me.Panel246.TabIndex = 72
        '
        'RadioButton742
        '
        Me.RadioButton742.AutoSize = True
        Me.RadioButton742.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton742.Name = "RadioButton742"
        Me.RadioButton742.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton742.TabIndex = 1
        Me.RadioButton742.TabStop = True
        Me.RadioButton742.Tag = "詳細_短期生活_医療連携強化加算,varchar,50,2.あり"
        Me.RadioButton742.Text = "2.あり"
        Me.RadioButton742.UseVisualStyleBackColor = True
        '
        'RadioButton743
        '
        Me.RadioButton743.AutoSize = True
        Me.RadioButton743.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton743.Name = "RadioButton743"
        Me.RadioButton743.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton743.TabIndex = 0
        Me.RadioButton743.TabStop = True
        Me.RadioButton743.Tag = "詳細_短期生活_医療連携強化加算,varchar,50,1.なし"
        Me.RadioButton743.Text = "1.なし"
        Me.RadioButton743.UseVisualStyleBackColor = True
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(16, 228)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(101, 12)
        Me.Label333.TabIndex = 71
        Me.Label333.Text = "医療連携強化加算"
        '
        'Panel245
        '
        Me.Panel245.Controls.Add(Me.RadioButton740)
        Me.Panel245.Controls.Add(Me.RadioButton741)
        Me.Panel245.Location = New System.Drawing.Point(202, 162)
        Me.Panel245.Name = "Panel245"
        Me.Panel245.Size = New System.Drawing.Size(297, 20)
        Me.Panel245.TabIndex = 70
        '
        'RadioButton740
        '
        Me.RadioButton740.AutoSize = True
        Me.RadioButton740.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton740.Name = "RadioButton740"
        Me.RadioButton740.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton740.TabIndex = 1
        Me.RadioButton740.TabStop = True
        Me.RadioButton740.Tag = "詳細_短期生活_個別機能訓練体制,varchar,50,2.あり"
        Me.RadioButton740.Text = "2.あり"
        Me.RadioButton740.UseVisualStyleBackColor = True
        '
        'RadioButton741
        '
        Me.RadioButton741.AutoSize = True
        Me.RadioButton741.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton741.Name = "RadioButton741"
        Me.RadioButton741.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton741.TabIndex = 0
        Me.RadioButton741.TabStop = True
        Me.RadioButton741.Tag = "詳細_短期生活_個別機能訓練体制,varchar,50,1.なし"
        Me.RadioButton741.Text = "1.なし"
        Me.RadioButton741.UseVisualStyleBackColor = True
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(16, 167)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(101, 12)
        Me.Label332.TabIndex = 69
        Me.Label332.Text = "個別機能訓練体制"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.RadioButton186)
        Me.Panel40.Controls.Add(Me.RadioButton692)
        Me.Panel40.Controls.Add(Me.RadioButton3)
        Me.Panel40.Controls.Add(Me.RadioButton4)
        Me.Panel40.Controls.Add(Me.RadioButton5)
        Me.Panel40.Controls.Add(Me.RadioButton6)
        Me.Panel40.Location = New System.Drawing.Point(202, 382)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(424, 20)
        Me.Panel40.TabIndex = 68
        '
        'RadioButton186
        '
        Me.RadioButton186.AutoSize = True
        Me.RadioButton186.Location = New System.Drawing.Point(58, 3)
        Me.RadioButton186.Name = "RadioButton186"
        Me.RadioButton186.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton186.TabIndex = 10
        Me.RadioButton186.TabStop = True
        Me.RadioButton186.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton186.Text = "6.加算Ⅰ"
        Me.RadioButton186.UseVisualStyleBackColor = True
        '
        'RadioButton692
        '
        Me.RadioButton692.AutoSize = True
        Me.RadioButton692.Location = New System.Drawing.Point(130, 3)
        Me.RadioButton692.Name = "RadioButton692"
        Me.RadioButton692.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton692.TabIndex = 9
        Me.RadioButton692.TabStop = True
        Me.RadioButton692.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton692.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton692.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(358, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton3.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(282, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton4.TabIndex = 7
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton4.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(206, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton5.TabIndex = 6
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton5.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton6.Text = "1.なし"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Panel108
        '
        Me.Panel108.Controls.Add(Me.RadioButton691)
        Me.Panel108.Controls.Add(Me.RadioButton7)
        Me.Panel108.Controls.Add(Me.RadioButton8)
        Me.Panel108.Controls.Add(Me.RadioButton9)
        Me.Panel108.Controls.Add(Me.RadioButton10)
        Me.Panel108.Location = New System.Drawing.Point(202, 362)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(436, 20)
        Me.Panel108.TabIndex = 67
        '
        'RadioButton691
        '
        Me.RadioButton691.AutoSize = True
        Me.RadioButton691.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton691.Name = "RadioButton691"
        Me.RadioButton691.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton691.TabIndex = 4
        Me.RadioButton691.TabStop = True
        Me.RadioButton691.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton691.Text = "5.加算Ⅰイ"
        Me.RadioButton691.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(362, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton7.TabIndex = 3
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton7.Text = "4.加算Ⅲ"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton8.TabIndex = 2
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton8.Text = "3.加算Ⅱ"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton9.Text = "2.加算Ⅰロ"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton10.Text = "1.なし"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(17, 386)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(125, 12)
        Me.Label316.TabIndex = 65
        Me.Label316.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.RadioButton169)
        Me.Panel46.Controls.Add(Me.RadioButton179)
        Me.Panel46.Location = New System.Drawing.Point(202, 322)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(297, 20)
        Me.Panel46.TabIndex = 64
        '
        'RadioButton169
        '
        Me.RadioButton169.AutoSize = True
        Me.RadioButton169.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton169.Name = "RadioButton169"
        Me.RadioButton169.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton169.TabIndex = 1
        Me.RadioButton169.TabStop = True
        Me.RadioButton169.Tag = "詳細_短期生活_療養食加算,varchar,50,2.あり"
        Me.RadioButton169.Text = "2.あり"
        Me.RadioButton169.UseVisualStyleBackColor = True
        '
        'RadioButton179
        '
        Me.RadioButton179.AutoSize = True
        Me.RadioButton179.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton179.Name = "RadioButton179"
        Me.RadioButton179.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton179.TabIndex = 0
        Me.RadioButton179.TabStop = True
        Me.RadioButton179.Tag = "詳細_短期生活_療養食加算,varchar,50,1.なし"
        Me.RadioButton179.Text = "1.なし"
        Me.RadioButton179.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(17, 327)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(65, 12)
        Me.Label77.TabIndex = 63
        Me.Label77.Text = "療養食加算"
        '
        'Panel162
        '
        Me.Panel162.Controls.Add(Me.RadioButton151)
        Me.Panel162.Controls.Add(Me.RadioButton152)
        Me.Panel162.Location = New System.Drawing.Point(202, 282)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(297, 20)
        Me.Panel162.TabIndex = 61
        '
        'RadioButton151
        '
        Me.RadioButton151.AutoSize = True
        Me.RadioButton151.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton151.Name = "RadioButton151"
        Me.RadioButton151.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton151.TabIndex = 1
        Me.RadioButton151.TabStop = True
        Me.RadioButton151.Tag = "詳細_短期生活_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton151.Text = "2.あり"
        Me.RadioButton151.UseVisualStyleBackColor = True
        '
        'RadioButton152
        '
        Me.RadioButton152.AutoSize = True
        Me.RadioButton152.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton152.Name = "RadioButton152"
        Me.RadioButton152.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton152.TabIndex = 0
        Me.RadioButton152.TabStop = True
        Me.RadioButton152.Tag = "詳細_短期生活_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton152.Text = "1.なし"
        Me.RadioButton152.UseVisualStyleBackColor = True
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(17, 288)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(161, 12)
        Me.Label257.TabIndex = 60
        Me.Label257.Text = "若年性認知症利用者受入加算"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(17, 366)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(138, 12)
        Me.Label75.TabIndex = 58
        Me.Label75.Text = "サービス提供体制強化加算"
        '
        'Panel161
        '
        Me.Panel161.Controls.Add(Me.RadioButton290)
        Me.Panel161.Controls.Add(Me.RadioButton168)
        Me.Panel161.Controls.Add(Me.RadioButton180)
        Me.Panel161.Location = New System.Drawing.Point(202, 242)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(337, 20)
        Me.Panel161.TabIndex = 54
        '
        'RadioButton290
        '
        Me.RadioButton290.AutoSize = True
        Me.RadioButton290.Location = New System.Drawing.Point(208, 3)
        Me.RadioButton290.Name = "RadioButton290"
        Me.RadioButton290.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton290.TabIndex = 3
        Me.RadioButton290.TabStop = True
        Me.RadioButton290.Tag = "詳細_短期生活_夜勤職員配置加算,varchar,50,3.加算Ⅲ・加算Ⅳ"
        Me.RadioButton290.Text = "3.加算Ⅲ・加算Ⅳ"
        Me.RadioButton290.UseVisualStyleBackColor = True
        '
        'RadioButton168
        '
        Me.RadioButton168.AutoSize = True
        Me.RadioButton168.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton168.Name = "RadioButton168"
        Me.RadioButton168.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton168.TabIndex = 1
        Me.RadioButton168.TabStop = True
        Me.RadioButton168.Tag = "詳細_短期生活_夜勤職員配置加算,varchar,50,2.加算Ⅰ・加算Ⅱ"
        Me.RadioButton168.Text = "2.加算Ⅰ・加算Ⅱ"
        Me.RadioButton168.UseVisualStyleBackColor = True
        '
        'RadioButton180
        '
        Me.RadioButton180.AutoSize = True
        Me.RadioButton180.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton180.Name = "RadioButton180"
        Me.RadioButton180.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton180.TabIndex = 0
        Me.RadioButton180.TabStop = True
        Me.RadioButton180.Tag = "詳細_短期生活_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton180.Text = "1.なし"
        Me.RadioButton180.UseVisualStyleBackColor = True
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(17, 247)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(101, 12)
        Me.Label256.TabIndex = 53
        Me.Label256.Text = "夜勤職員配置加算"
        '
        'Panel160
        '
        Me.Panel160.Controls.Add(Me.RadioButton272)
        Me.Panel160.Controls.Add(Me.RadioButton181)
        Me.Panel160.Controls.Add(Me.RadioButton182)
        Me.Panel160.Location = New System.Drawing.Point(202, 182)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(297, 20)
        Me.Panel160.TabIndex = 52
        '
        'RadioButton272
        '
        Me.RadioButton272.AutoSize = True
        Me.RadioButton272.Location = New System.Drawing.Point(208, 1)
        Me.RadioButton272.Name = "RadioButton272"
        Me.RadioButton272.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton272.TabIndex = 2
        Me.RadioButton272.TabStop = True
        Me.RadioButton272.Tag = "詳細_短期生活_看護体制加算Ⅰ又はⅢ,varchar,50,3.加算Ⅲ"
        Me.RadioButton272.Text = "3.加算Ⅲ"
        Me.RadioButton272.UseVisualStyleBackColor = True
        '
        'RadioButton181
        '
        Me.RadioButton181.AutoSize = True
        Me.RadioButton181.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton181.Name = "RadioButton181"
        Me.RadioButton181.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton181.TabIndex = 1
        Me.RadioButton181.TabStop = True
        Me.RadioButton181.Tag = "詳細_短期生活_看護体制加算Ⅰ又はⅢ,varchar,50,2.加算Ⅰ"
        Me.RadioButton181.Text = "2.加算Ⅰ"
        Me.RadioButton181.UseVisualStyleBackColor = True
        '
        'RadioButton182
        '
        Me.RadioButton182.AutoSize = True
        Me.RadioButton182.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton182.Name = "RadioButton182"
        Me.RadioButton182.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton182.TabIndex = 0
        Me.RadioButton182.TabStop = True
        Me.RadioButton182.Tag = "詳細_短期生活_看護体制加算Ⅰ又はⅢ,varchar,50,1.なし"
        Me.RadioButton182.Text = "1.なし"
        Me.RadioButton182.UseVisualStyleBackColor = True
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(16, 188)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(123, 12)
        Me.Label255.TabIndex = 51
        Me.Label255.Text = "看護体制加算Ⅰ又はⅢ"
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.RadioButton183)
        Me.Panel42.Controls.Add(Me.RadioButton184)
        Me.Panel42.Controls.Add(Me.RadioButton185)
        Me.Panel42.Location = New System.Drawing.Point(202, 32)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(297, 20)
        Me.Panel42.TabIndex = 50
        '
        'RadioButton183
        '
        Me.RadioButton183.AutoSize = True
        Me.RadioButton183.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton183.Name = "RadioButton183"
        Me.RadioButton183.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton183.TabIndex = 2
        Me.RadioButton183.TabStop = True
        Me.RadioButton183.Tag = "詳細_H15_短期生活_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton183.Text = "3.介護職員"
        Me.RadioButton183.UseVisualStyleBackColor = True
        '
        'RadioButton184
        '
        Me.RadioButton184.AutoSize = True
        Me.RadioButton184.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton184.Name = "RadioButton184"
        Me.RadioButton184.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton184.TabIndex = 1
        Me.RadioButton184.TabStop = True
        Me.RadioButton184.Tag = "詳細_H15_短期生活_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton184.Text = "2.看護職員"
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
        Me.RadioButton185.Tag = "詳細_H15_短期生活_職員欠員,varchar,50,1.なし"
        Me.RadioButton185.Text = "1.なし"
        Me.RadioButton185.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(16, 38)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(148, 12)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "職員の欠員による減算の状況"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.radio短期生活_ユニットケア体制_2)
        Me.Panel39.Controls.Add(Me.radio短期生活_ユニットケア体制_1)
        Me.Panel39.Location = New System.Drawing.Point(202, 52)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(297, 20)
        Me.Panel39.TabIndex = 16
        '
        'radio短期生活_ユニットケア体制_2
        '
        Me.radio短期生活_ユニットケア体制_2.AutoSize = True
        Me.radio短期生活_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio短期生活_ユニットケア体制_2.Name = "radio短期生活_ユニットケア体制_2"
        Me.radio短期生活_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio短期生活_ユニットケア体制_2.TabIndex = 1
        Me.radio短期生活_ユニットケア体制_2.TabStop = True
        Me.radio短期生活_ユニットケア体制_2.Tag = "詳細_短期生活_ユニットケア体制,varchar,50,2.対応可"
        Me.radio短期生活_ユニットケア体制_2.Text = "2.対応可"
        Me.radio短期生活_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio短期生活_ユニットケア体制_1
        '
        Me.radio短期生活_ユニットケア体制_1.AutoSize = True
        Me.radio短期生活_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio短期生活_ユニットケア体制_1.Name = "radio短期生活_ユニットケア体制_1"
        Me.radio短期生活_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio短期生活_ユニットケア体制_1.TabIndex = 0
        Me.radio短期生活_ユニットケア体制_1.TabStop = True
        Me.radio短期生活_ユニットケア体制_1.Tag = "詳細_短期生活_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio短期生活_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio短期生活_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.RadioButton377)
        Me.Panel51.Controls.Add(Me.RadioButton378)
        Me.Panel51.Location = New System.Drawing.Point(202, 302)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(297, 20)
        Me.Panel51.TabIndex = 12
        '
        'RadioButton377
        '
        Me.RadioButton377.AutoSize = True
        Me.RadioButton377.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton377.Name = "RadioButton377"
        Me.RadioButton377.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton377.TabIndex = 1
        Me.RadioButton377.TabStop = True
        Me.RadioButton377.Tag = "詳細_短期生活_送迎体制,varchar,50,2.対応可"
        Me.RadioButton377.Text = "2.対応可"
        Me.RadioButton377.UseVisualStyleBackColor = True
        '
        'RadioButton378
        '
        Me.RadioButton378.AutoSize = True
        Me.RadioButton378.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton378.Name = "RadioButton378"
        Me.RadioButton378.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton378.TabIndex = 0
        Me.RadioButton378.TabStop = True
        Me.RadioButton378.Tag = "詳細_短期生活_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton378.Text = "1.対応不可"
        Me.RadioButton378.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.RadioButton379)
        Me.Panel52.Controls.Add(Me.RadioButton380)
        Me.Panel52.Location = New System.Drawing.Point(202, 142)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(297, 20)
        Me.Panel52.TabIndex = 11
        '
        'RadioButton379
        '
        Me.RadioButton379.AutoSize = True
        Me.RadioButton379.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton379.Name = "RadioButton379"
        Me.RadioButton379.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton379.TabIndex = 1
        Me.RadioButton379.TabStop = True
        Me.RadioButton379.Tag = "詳細_短期生活_機能訓練体制,varchar,50,2.あり"
        Me.RadioButton379.Text = "2.あり"
        Me.RadioButton379.UseVisualStyleBackColor = True
        '
        'RadioButton380
        '
        Me.RadioButton380.AutoSize = True
        Me.RadioButton380.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton380.Name = "RadioButton380"
        Me.RadioButton380.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton380.TabIndex = 0
        Me.RadioButton380.TabStop = True
        Me.RadioButton380.Tag = "詳細_短期生活_機能訓練体制,varchar,50,1.なし"
        Me.RadioButton380.Text = "1.なし"
        Me.RadioButton380.UseVisualStyleBackColor = True
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.RadioButton381)
        Me.Panel53.Controls.Add(Me.RadioButton382)
        Me.Panel53.Location = New System.Drawing.Point(202, 13)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(297, 20)
        Me.Panel53.TabIndex = 9
        '
        'RadioButton381
        '
        Me.RadioButton381.AutoSize = True
        Me.RadioButton381.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton381.Name = "RadioButton381"
        Me.RadioButton381.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton381.TabIndex = 1
        Me.RadioButton381.TabStop = True
        Me.RadioButton381.Tag = "詳細_短期生活_夜間勤務条件,varchar,50,6.減算型"
        Me.RadioButton381.Text = "6.減算型"
        Me.RadioButton381.UseVisualStyleBackColor = True
        '
        'RadioButton382
        '
        Me.RadioButton382.AutoSize = True
        Me.RadioButton382.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton382.Name = "RadioButton382"
        Me.RadioButton382.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton382.TabIndex = 0
        Me.RadioButton382.TabStop = True
        Me.RadioButton382.Tag = "詳細_短期生活_夜間勤務条件,varchar,50,1.基準型"
        Me.RadioButton382.Text = "1.基準型"
        Me.RadioButton382.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(16, 57)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(81, 12)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "ユニットケア体制"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(17, 307)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(53, 12)
        Me.Label78.TabIndex = 4
        Me.Label78.Text = "送迎体制"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(16, 147)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(101, 12)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "機能訓練指導体制"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(16, 20)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(101, 12)
        Me.Label80.TabIndex = 1
        Me.Label80.Text = "夜間勤務条件基準"
        '
        'grp36_地域密着型特定施設
        '
        Me.grp36_地域密着型特定施設.Controls.Add(Me.GroupBox8)
        Me.grp36_地域密着型特定施設.Controls.Add(Me.GroupBox97)
        Me.grp36_地域密着型特定施設.Controls.Add(Me.GroupBox98)
        Me.grp36_地域密着型特定施設.Location = New System.Drawing.Point(5, 9825)
        Me.grp36_地域密着型特定施設.Name = "grp36_地域密着型特定施設"
        Me.grp36_地域密着型特定施設.Size = New System.Drawing.Size(915, 366)
        Me.grp36_地域密着型特定施設.TabIndex = 141
        Me.grp36_地域密着型特定施設.TabStop = False
        Me.grp36_地域密着型特定施設.Text = "36.地域密着型特定施設入居者生活介護"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel102)
        Me.GroupBox8.Controls.Add(Me.Label124)
        Me.GroupBox8.Location = New System.Drawing.Point(275, 295)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(616, 53)
        Me.GroupBox8.TabIndex = 210
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "その他"
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.rb36_口腔衛生管理体制加算_2)
        Me.Panel102.Controls.Add(Me.rb36_口腔衛生管理体制加算_1)
        Me.Panel102.Location = New System.Drawing.Point(200, 18)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(297, 20)
        Me.Panel102.TabIndex = 112
        '
        'rb36_口腔衛生管理体制加算_2
        '
        Me.rb36_口腔衛生管理体制加算_2.AutoSize = True
        Me.rb36_口腔衛生管理体制加算_2.Location = New System.Drawing.Point(96, 3)
        Me.rb36_口腔衛生管理体制加算_2.Name = "rb36_口腔衛生管理体制加算_2"
        Me.rb36_口腔衛生管理体制加算_2.Size = New System.Drawing.Size(49, 16)
        Me.rb36_口腔衛生管理体制加算_2.TabIndex = 1
        Me.rb36_口腔衛生管理体制加算_2.TabStop = True
        Me.rb36_口腔衛生管理体制加算_2.Tag = "詳細_地域密着型特定施設_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.rb36_口腔衛生管理体制加算_2.Text = "2.あり"
        Me.rb36_口腔衛生管理体制加算_2.UseVisualStyleBackColor = True
        '
        'rb36_口腔衛生管理体制加算_1
        '
        Me.rb36_口腔衛生管理体制加算_1.AutoSize = True
        Me.rb36_口腔衛生管理体制加算_1.Location = New System.Drawing.Point(3, 3)
        Me.rb36_口腔衛生管理体制加算_1.Name = "rb36_口腔衛生管理体制加算_1"
        Me.rb36_口腔衛生管理体制加算_1.Size = New System.Drawing.Size(50, 16)
        Me.rb36_口腔衛生管理体制加算_1.TabIndex = 0
        Me.rb36_口腔衛生管理体制加算_1.TabStop = True
        Me.rb36_口腔衛生管理体制加算_1.Tag = "詳細_地域密着型特定施設_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.rb36_口腔衛生管理体制加算_1.Text = "1.なし"
        Me.rb36_口腔衛生管理体制加算_1.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(16, 24)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(125, 12)
        Me.Label124.TabIndex = 111
        Me.Label124.Text = "口腔衛生管理体制加算"
        '
        'GroupBox97
        '
        Me.GroupBox97.Controls.Add(Me.RadioButton166)
        Me.GroupBox97.Controls.Add(Me.RadioButton91)
        Me.GroupBox97.Controls.Add(Me.RadioButton606)
        Me.GroupBox97.Controls.Add(Me.RadioButton607)
        Me.GroupBox97.Controls.Add(Me.RadioButton610)
        Me.GroupBox97.Controls.Add(Me.RadioButton611)
        Me.GroupBox97.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.Size = New System.Drawing.Size(178, 169)
        Me.GroupBox97.TabIndex = 41
        Me.GroupBox97.TabStop = False
        Me.GroupBox97.Text = "施設等の区分"
        '
        'RadioButton166
        '
        Me.RadioButton166.AutoSize = True
        Me.RadioButton166.Location = New System.Drawing.Point(6, 140)
        Me.RadioButton166.Name = "RadioButton166"
        Me.RadioButton166.Size = New System.Drawing.Size(165, 16)
        Me.RadioButton166.TabIndex = 14
        Me.RadioButton166.TabStop = True
        Me.RadioButton166.Tag = "詳細_地域密着型特定施設_施設区分,varchar,50,7.サテライト型養護老人ホーム"
        Me.RadioButton166.Text = "7.サテライト型養護老人ホーム"
        Me.RadioButton166.UseVisualStyleBackColor = True
        '
        'RadioButton91
        '
        Me.RadioButton91.AutoSize = True
        Me.RadioButton91.Location = New System.Drawing.Point(6, 68)
        Me.RadioButton91.Name = "RadioButton91"
        Me.RadioButton91.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton91.TabIndex = 13
        Me.RadioButton91.TabStop = True
        Me.RadioButton91.Tag = "詳細_地域密着型特定施設_施設区分,varchar,50,3.養護老人ホーム"
        Me.RadioButton91.Text = "3.養護老人ホーム"
        Me.RadioButton91.UseVisualStyleBackColor = True
        '
        'RadioButton606
        '
        Me.RadioButton606.AutoSize = True
        Me.RadioButton606.Location = New System.Drawing.Point(6, 116)
        Me.RadioButton606.Name = "RadioButton606"
        Me.RadioButton606.Size = New System.Drawing.Size(165, 16)
    End Sub
End Class
