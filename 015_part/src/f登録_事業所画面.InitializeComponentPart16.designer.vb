Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        '
        'Panel65
        '
        Me.Panel65.Size = New System.Drawing.Size(297, 20)
        Me.Panel65.TabIndex = 96
        '
        'RadioButton201
        '
        Me.RadioButton201.AutoSize = True
        Me.RadioButton201.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton201.Name = "RadioButton201"
        Me.RadioButton201.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton201.TabIndex = 1
        Me.RadioButton201.TabStop = True
        Me.RadioButton201.Tag = "詳細_福祉施設_日常生活継続支援加算,varchar,50,2.あり"
        Me.RadioButton201.Text = "2.あり"
        Me.RadioButton201.UseVisualStyleBackColor = True
        '
        'RadioButton223
        '
        Me.RadioButton223.AutoSize = True
        Me.RadioButton223.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton223.Name = "RadioButton223"
        Me.RadioButton223.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton223.TabIndex = 0
        Me.RadioButton223.TabStop = True
        Me.RadioButton223.Tag = "詳細_福祉施設_日常生活継続支援加算,varchar,50,1.なし"
        Me.RadioButton223.Text = "1.なし"
        Me.RadioButton223.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.RadioButton256)
        Me.Panel23.Controls.Add(Me.RadioButton187)
        Me.Panel23.Controls.Add(Me.RadioButton188)
        Me.Panel23.Location = New System.Drawing.Point(200, 135)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(420, 20)
        Me.Panel23.TabIndex = 95
        '
        'RadioButton256
        '
        Me.RadioButton256.AutoSize = True
        Me.RadioButton256.Location = New System.Drawing.Point(206, 3)
        Me.RadioButton256.Name = "RadioButton256"
        Me.RadioButton256.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton256.TabIndex = 2
        Me.RadioButton256.TabStop = True
        Me.RadioButton256.Tag = "詳細_福祉施設_夜勤職員配置加算,varchar,50,3.加算Ⅲ・加算Ⅳ"
        Me.RadioButton256.Text = "3.加算Ⅲ・加算Ⅳ"
        Me.RadioButton256.UseVisualStyleBackColor = True
        '
        'RadioButton187
        '
        Me.RadioButton187.AutoSize = True
        Me.RadioButton187.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton187.Name = "RadioButton187"
        Me.RadioButton187.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton187.TabIndex = 1
        Me.RadioButton187.TabStop = True
        Me.RadioButton187.Tag = "詳細_福祉施設_夜勤職員配置加算,varchar,50,2.加算Ⅰ・加算Ⅱ"
        Me.RadioButton187.Text = "2.加算Ⅰ・加算Ⅱ"
        Me.RadioButton187.UseVisualStyleBackColor = True
        '
        'RadioButton188
        '
        Me.RadioButton188.AutoSize = True
        Me.RadioButton188.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton188.Name = "RadioButton188"
        Me.RadioButton188.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton188.TabIndex = 0
        Me.RadioButton188.TabStop = True
        Me.RadioButton188.Tag = "詳細_福祉施設_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton188.Text = "1.なし"
        Me.RadioButton188.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(18, 140)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(101, 12)
        Me.Label41.TabIndex = 94
        Me.Label41.Text = "夜勤職員配置加算"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.CheckBox6)
        Me.Panel22.Controls.Add(Me.CheckBox5)
        Me.Panel22.Controls.Add(Me.Label321)
        Me.Panel22.Controls.Add(Me.RadioButton13)
        Me.Panel22.Controls.Add(Me.RadioButton14)
        Me.Panel22.Location = New System.Drawing.Point(200, 95)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(420, 20)
        Me.Panel22.TabIndex = 93
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(169, 4)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox6.TabIndex = 95
        Me.CheckBox6.Tag = "詳細_福祉施設_看護体制_加算Ⅰ,varchar,1"
        Me.CheckBox6.Text = "Ⅰ"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(217, 4)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox5.TabIndex = 94
        Me.CheckBox5.Tag = "詳細_福祉施設_看護体制_加算Ⅱ,varchar,1"
        Me.CheckBox5.Text = "Ⅱ"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(155, 5)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(109, 12)
        Me.Label321.TabIndex = 93
        Me.Label321.Text = "(　　　　　　　　　　　　)"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton13.TabIndex = 1
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "詳細_福祉施設_看護体制,varchar,50,2.あり"
        Me.RadioButton13.Text = "2.あり"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "詳細_福祉施設_看護体制,varchar,50,1.なし"
        Me.RadioButton14.Text = "1.なし"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 100)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 12)
        Me.Label40.TabIndex = 92
        Me.Label40.Text = "看護体制加算"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.RadioButton101)
        Me.Panel21.Controls.Add(Me.RadioButton102)
        Me.Panel21.Location = New System.Drawing.Point(200, 316)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(297, 20)
        Me.Panel21.TabIndex = 91
        '
        'RadioButton101
        '
        Me.RadioButton101.AutoSize = True
        Me.RadioButton101.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton101.Name = "RadioButton101"
        Me.RadioButton101.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton101.TabIndex = 1
        Me.RadioButton101.TabStop = True
        Me.RadioButton101.Tag = "詳細_福祉施設_療養食加算,varchar,50,2.あり"
        Me.RadioButton101.Text = "2.あり"
        Me.RadioButton101.UseVisualStyleBackColor = True
        '
        'RadioButton102
        '
        Me.RadioButton102.AutoSize = True
        Me.RadioButton102.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton102.Name = "RadioButton102"
        Me.RadioButton102.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton102.TabIndex = 0
        Me.RadioButton102.TabStop = True
        Me.RadioButton102.Tag = "詳細_福祉施設_療養食加算,varchar,50,1.なし"
        Me.RadioButton102.Text = "1.なし"
        Me.RadioButton102.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 321)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 12)
        Me.Label39.TabIndex = 90
        Me.Label39.Text = "療養食加算"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.RadioButton75)
        Me.Panel20.Controls.Add(Me.RadioButton76)
        Me.Panel20.Location = New System.Drawing.Point(200, 296)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(297, 20)
        Me.Panel20.TabIndex = 89
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton75.TabIndex = 1
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "詳細_福祉施設_栄養マネジメント体制,varchar,50,2.あり"
        Me.RadioButton75.Text = "2.あり"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton76.TabIndex = 0
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "詳細_福祉施設_栄養マネジメント体制,varchar,50,1.なし"
        Me.RadioButton76.Text = "1.なし"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(16, 301)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(107, 12)
        Me.Label35.TabIndex = 88
        Me.Label35.Text = "栄養マネジメント体制"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.RadioButton15)
        Me.Panel19.Controls.Add(Me.RadioButton74)
        Me.Panel19.Location = New System.Drawing.Point(200, 216)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(360, 21)
        Me.Panel19.TabIndex = 87
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "詳細_福祉施設_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton15.Text = "2.あり"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton74.TabIndex = 0
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "詳細_福祉施設_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton74.Text = "1.なし"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(16, 222)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(161, 12)
        Me.Label34.TabIndex = 86
        Me.Label34.Text = "若年性認知症入所者受入加算"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(15, 461)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(138, 12)
        Me.Label28.TabIndex = 84
        Me.Label28.Text = "サービス提供体制強化加算"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.RadioButton98)
        Me.Panel18.Controls.Add(Me.RadioButton99)
        Me.Panel18.Controls.Add(Me.RadioButton100)
        Me.Panel18.Location = New System.Drawing.Point(200, 416)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(297, 20)
        Me.Panel18.TabIndex = 83
        '
        'RadioButton98
        '
        Me.RadioButton98.AutoSize = True
        Me.RadioButton98.Location = New System.Drawing.Point(206, 2)
        Me.RadioButton98.Name = "RadioButton98"
        Me.RadioButton98.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton98.TabIndex = 2
        Me.RadioButton98.TabStop = True
        Me.RadioButton98.Tag = "詳細_福祉施設_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton98.Text = "3.加算Ⅱ"
        Me.RadioButton98.UseVisualStyleBackColor = True
        '
        'RadioButton99
        '
        Me.RadioButton99.AutoSize = True
        Me.RadioButton99.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton99.Name = "RadioButton99"
        Me.RadioButton99.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton99.TabIndex = 1
        Me.RadioButton99.TabStop = True
        Me.RadioButton99.Tag = "詳細_福祉施設_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton99.Text = "2.加算Ⅰ"
        Me.RadioButton99.UseVisualStyleBackColor = True
        '
        'RadioButton100
        '
        Me.RadioButton100.AutoSize = True
        Me.RadioButton100.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton100.Name = "RadioButton100"
        Me.RadioButton100.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton100.TabIndex = 0
        Me.RadioButton100.TabStop = True
        Me.RadioButton100.Tag = "詳細_福祉施設_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton100.Text = "1.なし"
        Me.RadioButton100.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(16, 421)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(107, 12)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "認知症専門ケア加算"
        '
        'Panel135
        '
        Me.Panel135.Controls.Add(Me.RadioButton79)
        Me.Panel135.Controls.Add(Me.RadioButton80)
        Me.Panel135.Location = New System.Drawing.Point(200, 396)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(298, 20)
        Me.Panel135.TabIndex = 81
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton79.TabIndex = 1
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "詳細_福祉施設_在宅入所相互利用体制,varchar,50,2.対応可"
        Me.RadioButton79.Text = "2.対応可"
        Me.RadioButton79.UseVisualStyleBackColor = True
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton80.TabIndex = 0
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "詳細_福祉施設_在宅入所相互利用体制,varchar,50,1.対応不可"
        Me.RadioButton80.Text = "1.対応不可"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(16, 401)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(131, 12)
        Me.Label231.TabIndex = 80
        Me.Label231.Text = "在宅・入所相互利用体制"
        '
        'Panel134
        '
        Me.Panel134.Controls.Add(Me.RadioButton259)
        Me.Panel134.Controls.Add(Me.RadioButton45)
        Me.Panel134.Controls.Add(Me.RadioButton48)
        Me.Panel134.Location = New System.Drawing.Point(200, 376)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(298, 20)
        Me.Panel134.TabIndex = 79
        '
        'RadioButton259
        '
        Me.RadioButton259.AutoSize = True
        Me.RadioButton259.Location = New System.Drawing.Point(206, 3)
        Me.RadioButton259.Name = "RadioButton259"
        Me.RadioButton259.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton259.TabIndex = 4
        Me.RadioButton259.TabStop = True
        Me.RadioButton259.Tag = "詳細_福祉施設_看取り介護体制,varchar,50,3.加算Ⅱ"
        Me.RadioButton259.Text = "3.加算Ⅱ"
        Me.RadioButton259.UseVisualStyleBackColor = True
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton45.TabIndex = 1
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "詳細_福祉施設_看取り介護体制,varchar,50,2.加算Ⅰ"
        Me.RadioButton45.Text = "2.加算Ⅰ"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton48.TabIndex = 0
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "詳細_福祉施設_看取り介護体制,varchar,50,1.なし"
        Me.RadioButton48.Text = "1.なし"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(16, 381)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(85, 12)
        Me.Label230.TabIndex = 78
        Me.Label230.Text = "看取り介護体制"
        '
        'Panel133
        '
        Me.Panel133.Controls.Add(Me.RadioButton22)
        Me.Panel133.Controls.Add(Me.RadioButton44)
        Me.Panel133.Location = New System.Drawing.Point(200, 356)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(298, 20)
        Me.Panel133.TabIndex = 77
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "詳細_福祉施設_身体拘束廃止取組の有無,varchar,50,2.基準型"
        Me.RadioButton22.Text = "2.基準型"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton44.TabIndex = 0
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "詳細_福祉施設_身体拘束廃止取組の有無,varchar,50,1.減算型"
        Me.RadioButton44.Text = "1.減算型"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(16, 361)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(135, 12)
        Me.Label229.TabIndex = 76
        Me.Label229.Text = "身体拘束廃止取組の有無"
        '
        'Panel123
        '
        Me.Panel123.Controls.Add(Me.RadioButton46)
        Me.Panel123.Controls.Add(Me.RadioButton47)
        Me.Panel123.Location = New System.Drawing.Point(200, 236)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(297, 20)
        Me.Panel123.TabIndex = 73
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton46.TabIndex = 1
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "詳細_福祉施設_常勤専従医師配置,varchar,50,2.あり"
        Me.RadioButton46.Text = "2.あり"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton47.TabIndex = 0
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "詳細_福祉施設_常勤専従医師配置,varchar,50,1.なし"
        Me.RadioButton47.Text = "1.なし"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(16, 241)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(101, 12)
        Me.Label219.TabIndex = 72
        Me.Label219.Text = "常勤専従医師配置"
        '
        'Panel124
        '
        Me.Panel124.Controls.Add(Me.RadioButton258)
        Me.Panel124.Controls.Add(Me.RadioButton49)
        Me.Panel124.Controls.Add(Me.RadioButton67)
        Me.Panel124.Location = New System.Drawing.Point(200, 276)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(298, 20)
        Me.Panel124.TabIndex = 71
        '
        'RadioButton258
        '
        Me.RadioButton258.AutoSize = True
        Me.RadioButton258.Location = New System.Drawing.Point(205, 3)
        Me.RadioButton258.Name = "RadioButton258"
        Me.RadioButton258.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton258.TabIndex = 3
        Me.RadioButton258.TabStop = True
        Me.RadioButton258.Tag = "詳細_福祉施設_障害者生活支援体制,varchar,50,3.加算Ⅱ"
        Me.RadioButton258.Text = "3.加算Ⅱ"
        Me.RadioButton258.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton49.TabIndex = 1
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "詳細_福祉施設_障害者生活支援体制,varchar,50,2.加算Ⅰ"
        Me.RadioButton49.Text = "2.加算Ⅰ"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton67.TabIndex = 0
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Tag = "詳細_福祉施設_障害者生活支援体制,varchar,50,1.なし"
        Me.RadioButton67.Text = "1.なし"
        Me.RadioButton67.UseVisualStyleBackColor = True
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(16, 281)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(113, 12)
        Me.Label220.TabIndex = 70
        Me.Label220.Text = "障害者生活支援体制"
        '
        'Panel125
        '
        Me.Panel125.Controls.Add(Me.RadioButton68)
        Me.Panel125.Controls.Add(Me.RadioButton69)
        Me.Panel125.Location = New System.Drawing.Point(200, 256)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(297, 20)
        Me.Panel125.TabIndex = 69
        '
        'RadioButton68
        '
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton68.TabIndex = 1
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Tag = "詳細_福祉施設_精神科医師定期的療養指導,varchar,50,2.あり"
        Me.RadioButton68.Text = "2.あり"
        Me.RadioButton68.UseVisualStyleBackColor = True
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton69.TabIndex = 0
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "詳細_福祉施設_精神科医師定期的療養指導,varchar,50,1.なし"
        Me.RadioButton69.Text = "1.なし"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(16, 261)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(149, 12)
        Me.Label221.TabIndex = 68
        Me.Label221.Text = "精神科医師定期的療養指導"
        '
        'Panel126
        '
        Me.Panel126.Controls.Add(Me.RadioButton70)
        Me.Panel126.Controls.Add(Me.RadioButton71)
        Me.Panel126.Location = New System.Drawing.Point(200, 55)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(297, 20)
        Me.Panel126.TabIndex = 59
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton70.TabIndex = 1
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "詳細_福祉施設_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton70.Text = "2.対応可"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton71.TabIndex = 0
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "詳細_福祉施設_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton71.Text = "1.対応不可"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'Panel127
        '
        Me.Panel127.Controls.Add(Me.RadioButton72)
        Me.Panel127.Controls.Add(Me.RadioButton73)
        Me.Panel127.Location = New System.Drawing.Point(200, 75)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(297, 20)
        Me.Panel127.TabIndex = 58
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton72.TabIndex = 1
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Tag = "詳細_福祉施設_準ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton72.Text = "2.対応可"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton73.TabIndex = 0
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "詳細_福祉施設_準ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton73.Text = "1.対応不可"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'Panel129
        '
        Me.Panel129.Controls.Add(Me.RadioButton77)
        Me.Panel129.Controls.Add(Me.RadioButton78)
        Me.Panel129.Location = New System.Drawing.Point(200, 176)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(297, 20)
        Me.Panel129.TabIndex = 55
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton77.TabIndex = 1
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "詳細_福祉施設_個別機能訓練体制,varchar,50,2.あり"
        Me.RadioButton77.Text = "2.あり"
        Me.RadioButton77.UseVisualStyleBackColor = True
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton78.TabIndex = 0
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "詳細_福祉施設_個別機能訓練体制,varchar,50,1.なし"
        Me.RadioButton78.Text = "1.なし"
        Me.RadioButton78.UseVisualStyleBackColor = True
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(16, 60)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(81, 12)
        Me.Label222.TabIndex = 54
        Me.Label222.Text = "ユニットケア体制"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(16, 80)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(93, 12)
        Me.Label223.TabIndex = 53
        Me.Label223.Text = "準ユニットケア体制"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(16, 181)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(101, 12)
        Me.Label225.TabIndex = 50
        Me.Label225.Text = "個別機能訓練体制"
        '
        'Panel130
        '
        Me.Panel130.Controls.Add(Me.radio福祉施設_減算_4介護支援専門員)
        Me.Panel130.Controls.Add(Me.radio福祉施設_減算_3介護職員)
        Me.Panel130.Controls.Add(Me.radio福祉施設_減算_2看護職員)
        Me.Panel130.Controls.Add(Me.radio福祉施設_減算_1なし)
        Me.Panel130.Location = New System.Drawing.Point(200, 35)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(420, 21)
        Me.Panel130.TabIndex = 49
        '
        'radio福祉施設_減算_4介護支援専門員
        '
        Me.radio福祉施設_減算_4介護支援専門員.AutoSize = True
        Me.radio福祉施設_減算_4介護支援専門員.Location = New System.Drawing.Point(277, 3)
        Me.radio福祉施設_減算_4介護支援専門員.Name = "radio福祉施設_減算_4介護支援専門員"
        Me.radio福祉施設_減算_4介護支援専門員.Size = New System.Drawing.Size(115, 16)
        Me.radio福祉施設_減算_4介護支援専門員.TabIndex = 3
        Me.radio福祉施設_減算_4介護支援専門員.TabStop = True
        Me.radio福祉施設_減算_4介護支援専門員.Tag = "詳細_福祉施設_職員欠員,varchar,50,4.介護支援専門員"
        Me.radio福祉施設_減算_4介護支援専門員.Text = "4.介護支援専門員"
        Me.radio福祉施設_減算_4介護支援専門員.UseVisualStyleBackColor = True
        '
        'radio福祉施設_減算_3介護職員
        '
        Me.radio福祉施設_減算_3介護職員.AutoSize = True
        Me.radio福祉施設_減算_3介護職員.Location = New System.Drawing.Point(186, 3)
        Me.radio福祉施設_減算_3介護職員.Name = "radio福祉施設_減算_3介護職員"
        Me.radio福祉施設_減算_3介護職員.Size = New System.Drawing.Size(79, 16)
        Me.radio福祉施設_減算_3介護職員.TabIndex = 2
        Me.radio福祉施設_減算_3介護職員.TabStop = True
        Me.radio福祉施設_減算_3介護職員.Tag = "詳細_福祉施設_職員欠員,varchar,50,3.介護職員"
        Me.radio福祉施設_減算_3介護職員.Text = "3.介護職員"
        Me.radio福祉施設_減算_3介護職員.UseVisualStyleBackColor = True
        '
        'radio福祉施設_減算_2看護職員
        '
        Me.radio福祉施設_減算_2看護職員.AutoSize = True
        Me.radio福祉施設_減算_2看護職員.Location = New System.Drawing.Point(95, 3)
        Me.radio福祉施設_減算_2看護職員.Name = "radio福祉施設_減算_2看護職員"
        Me.radio福祉施設_減算_2看護職員.Size = New System.Drawing.Size(79, 16)
        Me.radio福祉施設_減算_2看護職員.TabIndex = 1
        Me.radio福祉施設_減算_2看護職員.TabStop = True
        Me.radio福祉施設_減算_2看護職員.Tag = "詳細_福祉施設_職員欠員,varchar,50,2.看護職員"
        Me.radio福祉施設_減算_2看護職員.Text = "2.看護職員"
        Me.radio福祉施設_減算_2看護職員.UseVisualStyleBackColor = True
        '
        'radio福祉施設_減算_1なし
        '
        Me.radio福祉施設_減算_1なし.AutoSize = True
        Me.radio福祉施設_減算_1なし.Location = New System.Drawing.Point(3, 3)
        Me.radio福祉施設_減算_1なし.Name = "radio福祉施設_減算_1なし"
        Me.radio福祉施設_減算_1なし.Size = New System.Drawing.Size(50, 16)
        Me.radio福祉施設_減算_1なし.TabIndex = 0
        Me.radio福祉施設_減算_1なし.TabStop = True
        Me.radio福祉施設_減算_1なし.Tag = "詳細_福祉施設_職員欠員,varchar,50,1.なし"
        Me.radio福祉施設_減算_1なし.Text = "1.なし"
        Me.radio福祉施設_減算_1なし.UseVisualStyleBackColor = True
        '
        'Panel131
        '
        Me.Panel131.Controls.Add(Me.RadioButton87)
        Me.Panel131.Controls.Add(Me.RadioButton88)
        Me.Panel131.Location = New System.Drawing.Point(200, 15)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(420, 20)
        Me.Panel131.TabIndex = 9
        '
        'RadioButton87
        '
        Me.RadioButton87.AutoSize = True
        Me.RadioButton87.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton87.TabIndex = 1
        Me.RadioButton87.Tag = "詳細_福祉施設_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton87.Text = "6.減算型"
        Me.RadioButton87.UseVisualStyleBackColor = True
        '
        'RadioButton88
        '
        Me.RadioButton88.AutoSize = True
        Me.RadioButton88.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton88.TabIndex = 0
        Me.RadioButton88.Tag = "詳細_福祉施設_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton88.Text = "1.基準型"
        Me.RadioButton88.UseVisualStyleBackColor = True
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(16, 40)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(148, 12)
        Me.Label226.TabIndex = 2
        Me.Label226.Text = "職員の欠員による減算の状況"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(16, 20)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(101, 12)
        Me.Label227.TabIndex = 1
        Me.Label227.Text = "夜間勤務条件基準"
        '
        'grp22_短期老健
        '
        Me.grp22_短期老健.Controls.Add(Me.GroupBox86)
        Me.grp22_短期老健.Controls.Add(Me.GroupBox85)
        Me.grp22_短期老健.Controls.Add(Me.GroupBox82)
        Me.grp22_短期老健.Controls.Add(Me.GroupBox7)
        Me.grp22_短期老健.Controls.Add(Me.GroupBox11)
        Me.grp22_短期老健.Location = New System.Drawing.Point(5, 2825)
        Me.grp22_短期老健.Name = "grp22_短期老健"
        Me.grp22_短期老健.Size = New System.Drawing.Size(915, 419)
        Me.grp22_短期老健.TabIndex = 134
        Me.grp22_短期老健.TabStop = False
        Me.grp22_短期老健.Text = "22.短期入所老健"
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.RadioButton227)
        Me.GroupBox86.Controls.Add(Me.RadioButton544)
        Me.GroupBox86.Controls.Add(Me.RadioButton545)
        Me.GroupBox86.Location = New System.Drawing.Point(246, 116)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Size = New System.Drawing.Size(122, 95)
        Me.GroupBox86.TabIndex = 43
        Me.GroupBox86.TabStop = False
        Me.GroupBox86.Text = "人員区分(ユニット型)"
        '
        'RadioButton227
        '
        Me.RadioButton227.AutoSize = True
        Me.RadioButton227.Location = New System.Drawing.Point(16, 53)
        Me.RadioButton227.Name = "RadioButton227"
        Me.RadioButton227.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton227.TabIndex = 9
        Me.RadioButton227.TabStop = True
        Me.RadioButton227.Tag = "詳細_短期老健_人員区分_ユニット型,varchar,50,4.ユニット型在宅強化型"
        Me.RadioButton227.Text = "2.在宅強化型"
        Me.RadioButton227.UseVisualStyleBackColor = True
        '
        'RadioButton544
        '
        Me.RadioButton544.AutoSize = True
        Me.RadioButton544.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton544.Name = "RadioButton544"
        Me.RadioButton544.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton544.TabIndex = 4
        Me.RadioButton544.TabStop = True
        Me.RadioButton544.Tag = "詳細_短期老健_人員区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton544.Text = "なし"
        Me.RadioButton544.UseVisualStyleBackColor = True
        '
        'RadioButton545
        '
        Me.RadioButton545.AutoSize = True
        Me.RadioButton545.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton545.Name = "RadioButton545"
        Me.RadioButton545.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton545.TabIndex = 0
        Me.RadioButton545.TabStop = True
        Me.RadioButton545.Tag = "詳細_短期老健_人員区分_ユニット型,varchar,50,3.ユニット型従来型"
        Me.RadioButton545.Text = "1.基本型"
        Me.RadioButton545.UseVisualStyleBackColor = True
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me.RadioButton541)
        Me.GroupBox85.Controls.Add(Me.RadioButton542)
        Me.GroupBox85.Controls.Add(Me.RadioButton543)
        Me.GroupBox85.Location = New System.Drawing.Point(246, 19)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Size = New System.Drawing.Size(122, 92)
        Me.GroupBox85.TabIndex = 42
        Me.GroupBox85.TabStop = False
        Me.GroupBox85.Text = "人員区分(従来型)"
        '
        'RadioButton541
        '
        Me.RadioButton541.AutoSize = True
        Me.RadioButton541.Location = New System.Drawing.Point(16, 53)
        Me.RadioButton541.Name = "RadioButton541"
        Me.RadioButton541.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton541.TabIndex = 9
        Me.RadioButton541.TabStop = True
        Me.RadioButton541.Tag = "詳細_短期老健_人員区分,varchar,50,2.在宅強化型"
        Me.RadioButton541.Text = "2.在宅強化型"
        Me.RadioButton541.UseVisualStyleBackColor = True
        '
        'RadioButton542
        '
        Me.RadioButton542.AutoSize = True
        Me.RadioButton542.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton542.Name = "RadioButton542"
        Me.RadioButton542.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton542.TabIndex = 4
        Me.RadioButton542.TabStop = True
        Me.RadioButton542.Tag = "詳細_短期老健_人員区分,varchar,50,0.なし"
        Me.RadioButton542.Text = "なし"
        Me.RadioButton542.UseVisualStyleBackColor = True
        '
        'RadioButton543
        '
        Me.RadioButton543.AutoSize = True
        Me.RadioButton543.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton543.Name = "RadioButton543"
        Me.RadioButton543.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton543.TabIndex = 0
        Me.RadioButton543.TabStop = True
        Me.RadioButton543.Tag = "詳細_短期老健_人員区分,varchar,50,1.従来型"
        Me.RadioButton543.Text = "1.基本型"
        Me.RadioButton543.UseVisualStyleBackColor = True
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me.RadioButton310)
        Me.GroupBox82.Controls.Add(Me.RadioButton521)
        Me.GroupBox82.Controls.Add(Me.RadioButton523)
        Me.GroupBox82.Controls.Add(Me.RadioButton525)
        Me.GroupBox82.Controls.Add(Me.RadioButton526)
        Me.GroupBox82.Location = New System.Drawing.Point(5, 144)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Size = New System.Drawing.Size(234, 121)
        Me.GroupBox82.TabIndex = 41
        Me.GroupBox82.TabStop = False
        Me.GroupBox82.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton310
        '
        Me.RadioButton310.AutoSize = True
        Me.RadioButton310.Location = New System.Drawing.Point(16, 96)
        Me.RadioButton310.Name = "RadioButton310"
        Me.RadioButton310.Size = New System.Drawing.Size(199, 16)
        Me.RadioButton310.TabIndex = 13
        Me.RadioButton310.TabStop = True
        Me.RadioButton310.Tag = "詳細_短期老健_施設区分_ユニット型,varchar,50,A.ユ型介護老人保健施設（Ⅳ）"
        Me.RadioButton310.Text = "A.ユニット型介護老人保健施設（Ⅳ）"
        Me.RadioButton310.UseVisualStyleBackColor = True
        '
        'RadioButton521
        '
        Me.RadioButton521.AutoSize = True
        Me.RadioButton521.Location = New System.Drawing.Point(16, 75)
        Me.RadioButton521.Name = "RadioButton521"
        Me.RadioButton521.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton521.TabIndex = 12
        Me.RadioButton521.TabStop = True
        Me.RadioButton521.Tag = "詳細_短期老健_施設区分_ユニット型,varchar,50,8.ユ型介護老人保健施設（Ⅲ）"
        Me.RadioButton521.Text = "8.ユニット型介護老人保健施設（Ⅲ）"
        Me.RadioButton521.UseVisualStyleBackColor = True
        '
        'RadioButton523
        '
        Me.RadioButton523.AutoSize = True
        Me.RadioButton523.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton523.Name = "RadioButton523"
        Me.RadioButton523.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton523.TabIndex = 10
        Me.RadioButton523.TabStop = True
        Me.RadioButton523.Tag = "詳細_短期老健_施設区分_ユニット型,varchar,50,6.ユ型介護老人保健施設（Ⅱ）"
        Me.RadioButton523.Text = "6.ユニット型介護老人保健施設（Ⅱ）"
        Me.RadioButton523.UseVisualStyleBackColor = True
        '
        'RadioButton525
        '
        Me.RadioButton525.AutoSize = True
        Me.RadioButton525.Location = New System.Drawing.Point(16, 36)
        Me.RadioButton525.Name = "RadioButton525"
        Me.RadioButton525.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton525.TabIndex = 4
        Me.RadioButton525.TabStop = True
        Me.RadioButton525.Tag = "詳細_短期老健_施設区分_ユニット型,varchar,50,2.ユニット型介護老人保健施設"
        Me.RadioButton525.Text = "2.ユニット型介護老人保健施設（Ⅰ）"
        Me.RadioButton525.UseVisualStyleBackColor = True
        '
        'RadioButton526
        '
        Me.RadioButton526.AutoSize = True
        Me.RadioButton526.Location = New System.Drawing.Point(16, 17)
        Me.RadioButton526.Name = "RadioButton526"
        Me.RadioButton526.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton526.TabIndex = 0
        Me.RadioButton526.TabStop = True
        Me.RadioButton526.Tag = "詳細_短期老健_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton526.Text = "なし"
        Me.RadioButton526.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton293)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_7)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_5)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_2)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_1)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(234, 115)
        Me.GroupBox7.TabIndex = 40
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "施設等の区分(従来型)"
        '
        'RadioButton293
        '
        Me.RadioButton293.AutoSize = True
        Me.RadioButton293.Location = New System.Drawing.Point(16, 93)
        Me.RadioButton293.Name = "RadioButton293"
        Me.RadioButton293.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton293.TabIndex = 12
        Me.RadioButton293.TabStop = True
        Me.RadioButton293.Tag = "詳細_短期老健_施設区分,varchar,50,9.介護老人保健施設（Ⅳ）"
        Me.RadioButton293.Text = "9.介護老人保健施設（Ⅳ）"
        Me.RadioButton293.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_7
        '
        Me.radio短期老健_施設区分_7.AutoSize = True
        Me.radio短期老健_施設区分_7.Location = New System.Drawing.Point(16, 73)
        Me.radio短期老健_施設区分_7.Name = "radio短期老健_施設区分_7"
        Me.radio短期老健_施設区分_7.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_7.TabIndex = 11
        Me.radio短期老健_施設区分_7.TabStop = True
        Me.radio短期老健_施設区分_7.Tag = "詳細_短期老健_施設区分,varchar,50,7.介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_7.Text = "7.介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_7.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_5
        '
        Me.radio短期老健_施設区分_5.AutoSize = True
        Me.radio短期老健_施設区分_5.Location = New System.Drawing.Point(16, 53)
        Me.radio短期老健_施設区分_5.Name = "radio短期老健_施設区分_5"
        Me.radio短期老健_施設区分_5.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_5.TabIndex = 9
        Me.radio短期老健_施設区分_5.TabStop = True
        Me.radio短期老健_施設区分_5.Tag = "詳細_短期老健_施設区分,varchar,50,5.介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_5.Text = "5.介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_5.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_2
        '
        Me.radio短期老健_施設区分_2.AutoSize = True
        Me.radio短期老健_施設区分_2.Location = New System.Drawing.Point(15, 16)
        Me.radio短期老健_施設区分_2.Name = "radio短期老健_施設区分_2"
        Me.radio短期老健_施設区分_2.Size = New System.Drawing.Size(42, 16)
        Me.radio短期老健_施設区分_2.TabIndex = 4
        Me.radio短期老健_施設区分_2.TabStop = True
        Me.radio短期老健_施設区分_2.Tag = "詳細_短期老健_施設区分,varchar,50,0.なし"
        Me.radio短期老健_施設区分_2.Text = "なし"
        Me.radio短期老健_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_1
        '
        Me.radio短期老健_施設区分_1.AutoSize = True
        Me.radio短期老健_施設区分_1.Location = New System.Drawing.Point(15, 34)
        Me.radio短期老健_施設区分_1.Name = "radio短期老健_施設区分_1"
        Me.radio短期老健_施設区分_1.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_1.TabIndex = 0
        Me.radio短期老健_施設区分_1.TabStop = True
        Me.radio短期老健_施設区分_1.Tag = "詳細_短期老健_施設区分,varchar,50,1.介護老人保健施設"
        Me.radio短期老健_施設区分_1.Text = "1.介護老人保健施設（Ⅰ）"
        Me.radio短期老健_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel96)
        Me.GroupBox11.Controls.Add(Me.Label118)
        Me.GroupBox11.Controls.Add(Me.Panel83)
        Me.GroupBox11.Controls.Add(Me.Panel26)
        Me.GroupBox11.Controls.Add(Me.Panel84)
        Me.GroupBox11.Controls.Add(Me.Label106)
        Me.GroupBox11.Controls.Add(Me.Label105)
        Me.GroupBox11.Controls.Add(Me.Label324)
        Me.GroupBox11.Controls.Add(Me.Panel167)
        Me.GroupBox11.Controls.Add(Me.Label262)
        Me.GroupBox11.Controls.Add(Me.Panel166)
        Me.GroupBox11.Controls.Add(Me.Label261)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Controls.Add(Me.Panel27)
        Me.GroupBox11.Controls.Add(Me.Panel165)
        Me.GroupBox11.Controls.Add(Me.Panel32)
        Me.GroupBox11.Controls.Add(Me.Label260)
        Me.GroupBox11.Controls.Add(Me.Panel12)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.Panel13)
        Me.GroupBox11.Controls.Add(Me.Label15)
        Me.GroupBox11.Controls.Add(Me.Panel25)
        Me.GroupBox11.Controls.Add(Me.Panel28)
        Me.GroupBox11.Controls.Add(Me.Panel3)
        Me.GroupBox11.Controls.Add(Me.Panel30)
        Me.GroupBox11.Controls.Add(Me.Label9)
        Me.GroupBox11.Controls.Add(Me.Label50)
        Me.GroupBox11.Controls.Add(Me.Label53)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.Panel37)
        Me.GroupBox11.Controls.Add(Me.Panel38)
        Me.GroupBox11.Controls.Add(Me.Label56)
        Me.GroupBox11.Controls.Add(Me.Label57)
        Me.GroupBox11.Location = New System.Drawing.Point(375, 19)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(534, 388)
        Me.GroupBox11.TabIndex = 39
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "その他該当する体制等"
        '
        'Panel96
        '
        Me.Panel96.Controls.Add(Me.RadioButton327)
        Me.Panel96.Controls.Add(Me.RadioButton330)
        Me.Panel96.Location = New System.Drawing.Point(187, 276)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(297, 20)
        Me.Panel96.TabIndex = 75
        '
        'RadioButton327
        '
        Me.RadioButton327.AutoSize = True
        Me.RadioButton327.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton327.Name = "RadioButton327"
        Me.RadioButton327.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton327.TabIndex = 1
        Me.RadioButton327.TabStop = True
        Me.RadioButton327.Tag = "詳細_短期老健_療養体制維持特別加算Ⅱ,varchar,50,2.あり"
        Me.RadioButton327.Text = "2.あり"
        Me.RadioButton327.UseVisualStyleBackColor = True
        '
        'RadioButton330
        '
        Me.RadioButton330.AutoSize = True
        Me.RadioButton330.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton330.Name = "RadioButton330"
        Me.RadioButton330.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton330.TabIndex = 0
        Me.RadioButton330.TabStop = True
        Me.RadioButton330.Tag = "詳細_短期老健_療養体制維持特別加算Ⅱ,varchar,50,1.なし"
        Me.RadioButton330.Text = "1.なし"
    End Sub
End Class
