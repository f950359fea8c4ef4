Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'Panel88
        '
        Me.Panel88.Size = New System.Drawing.Size(297, 20)
        Me.Panel88.TabIndex = 112
        '
        'RadioButton313
        '
        Me.RadioButton313.AutoSize = True
        Me.RadioButton313.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton313.Name = "RadioButton313"
        Me.RadioButton313.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton313.TabIndex = 1
        Me.RadioButton313.TabStop = True
        Me.RadioButton313.Tag = "詳細_小規模特養_配置医師緊急時対応加算,varchar,50,2.あり"
        Me.RadioButton313.Text = "2.あり"
        Me.RadioButton313.UseVisualStyleBackColor = True
        '
        'RadioButton314
        '
        Me.RadioButton314.AutoSize = True
        Me.RadioButton314.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton314.Name = "RadioButton314"
        Me.RadioButton314.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton314.TabIndex = 0
        Me.RadioButton314.TabStop = True
        Me.RadioButton314.Tag = "詳細_小規模特養_配置医師緊急時対応加算,varchar,50,1.なし"
        Me.RadioButton314.Text = "1.なし"
        Me.RadioButton314.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(17, 341)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(137, 12)
        Me.Label110.TabIndex = 111
        Me.Label110.Text = "配置医師緊急時対応加算"
        '
        'Panel87
        '
        Me.Panel87.Controls.Add(Me.RadioButton311)
        Me.Panel87.Controls.Add(Me.RadioButton312)
        Me.Panel87.Location = New System.Drawing.Point(180, 155)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(360, 21)
        Me.Panel87.TabIndex = 110
        '
        'RadioButton311
        '
        Me.RadioButton311.AutoSize = True
        Me.RadioButton311.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton311.Name = "RadioButton311"
        Me.RadioButton311.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton311.TabIndex = 1
        Me.RadioButton311.TabStop = True
        Me.RadioButton311.Tag = "詳細_小規模特養_介護ロボットの導入,varchar,50,2.あり"
        Me.RadioButton311.Text = "2.あり"
        Me.RadioButton311.UseVisualStyleBackColor = True
        '
        'RadioButton312
        '
        Me.RadioButton312.AutoSize = True
        Me.RadioButton312.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton312.Name = "RadioButton312"
        Me.RadioButton312.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton312.TabIndex = 0
        Me.RadioButton312.TabStop = True
        Me.RadioButton312.Tag = "詳細_小規模特養_介護ロボットの導入,varchar,50,1.なし"
        Me.RadioButton312.Text = "1.なし"
        Me.RadioButton312.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(16, 161)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(97, 12)
        Me.Label109.TabIndex = 109
        Me.Label109.Text = "介護ロボットの導入"
        '
        'Panel184
        '
        Me.Panel184.Controls.Add(Me.RadioButton202)
        Me.Panel184.Controls.Add(Me.RadioButton458)
        Me.Panel184.Controls.Add(Me.RadioButton459)
        Me.Panel184.Controls.Add(Me.RadioButton460)
        Me.Panel184.Controls.Add(Me.RadioButton461)
        Me.Panel184.Controls.Add(Me.RadioButton576)
        Me.Panel184.Location = New System.Drawing.Point(180, 496)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(417, 20)
        Me.Panel184.TabIndex = 108
        '
        'RadioButton202
        '
        Me.RadioButton202.AutoSize = True
        Me.RadioButton202.Location = New System.Drawing.Point(55, 2)
        Me.RadioButton202.Name = "RadioButton202"
        Me.RadioButton202.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton202.TabIndex = 10
        Me.RadioButton202.TabStop = True
        Me.RadioButton202.Tag = "詳細_小規模特養_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton202.Text = "6.加算Ⅰ"
        Me.RadioButton202.UseVisualStyleBackColor = True
        '
        'RadioButton458
        '
        Me.RadioButton458.AutoSize = True
        Me.RadioButton458.Location = New System.Drawing.Point(124, 2)
        Me.RadioButton458.Name = "RadioButton458"
        Me.RadioButton458.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton458.TabIndex = 9
        Me.RadioButton458.TabStop = True
        Me.RadioButton458.Tag = "詳細_小規模特養_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton458.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton458.UseVisualStyleBackColor = True
        '
        'RadioButton459
        '
        Me.RadioButton459.AutoSize = True
        Me.RadioButton459.Location = New System.Drawing.Point(343, 2)
        Me.RadioButton459.Name = "RadioButton459"
        Me.RadioButton459.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton459.TabIndex = 8
        Me.RadioButton459.TabStop = True
        Me.RadioButton459.Tag = "詳細_小規模特養_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton459.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton459.UseVisualStyleBackColor = True
        '
        'RadioButton460
        '
        Me.RadioButton460.AutoSize = True
        Me.RadioButton460.Location = New System.Drawing.Point(270, 2)
        Me.RadioButton460.Name = "RadioButton460"
        Me.RadioButton460.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton460.TabIndex = 7
        Me.RadioButton460.TabStop = True
        Me.RadioButton460.Tag = "詳細_小規模特養_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton460.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton460.UseVisualStyleBackColor = True
        '
        'RadioButton461
        '
        Me.RadioButton461.AutoSize = True
        Me.RadioButton461.Location = New System.Drawing.Point(197, 2)
        Me.RadioButton461.Name = "RadioButton461"
        Me.RadioButton461.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton461.TabIndex = 6
        Me.RadioButton461.TabStop = True
        Me.RadioButton461.Tag = "詳細_小規模特養_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton461.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton461.UseVisualStyleBackColor = True
        '
        'RadioButton576
        '
        Me.RadioButton576.AutoSize = True
        Me.RadioButton576.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton576.Name = "RadioButton576"
        Me.RadioButton576.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton576.TabIndex = 5
        Me.RadioButton576.TabStop = True
        Me.RadioButton576.Tag = "詳細_小規模特養_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton576.Text = "1.なし"
        Me.RadioButton576.UseVisualStyleBackColor = True
        '
        'Panel211
        '
        Me.Panel211.Controls.Add(Me.RadioButton577)
        Me.Panel211.Controls.Add(Me.RadioButton578)
        Me.Panel211.Controls.Add(Me.RadioButton579)
        Me.Panel211.Controls.Add(Me.RadioButton686)
        Me.Panel211.Controls.Add(Me.RadioButton687)
        Me.Panel211.Location = New System.Drawing.Point(180, 476)
        Me.Panel211.Name = "Panel211"
        Me.Panel211.Size = New System.Drawing.Size(417, 20)
        Me.Panel211.TabIndex = 107
        '
        'RadioButton577
        '
        Me.RadioButton577.AutoSize = True
        Me.RadioButton577.Location = New System.Drawing.Point(73, 2)
        Me.RadioButton577.Name = "RadioButton577"
        Me.RadioButton577.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton577.TabIndex = 4
        Me.RadioButton577.TabStop = True
        Me.RadioButton577.Tag = "詳細_小規模特養_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton577.Text = "5.加算Ⅰイ"
        Me.RadioButton577.UseVisualStyleBackColor = True
        '
        'RadioButton578
        '
        Me.RadioButton578.AutoSize = True
        Me.RadioButton578.Location = New System.Drawing.Point(343, 3)
        Me.RadioButton578.Name = "RadioButton578"
        Me.RadioButton578.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton578.TabIndex = 3
        Me.RadioButton578.TabStop = True
        Me.RadioButton578.Tag = "詳細_小規模特養_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton578.Text = "4.加算Ⅲ"
        Me.RadioButton578.UseVisualStyleBackColor = True
        '
        'RadioButton579
        '
        Me.RadioButton579.AutoSize = True
        Me.RadioButton579.Location = New System.Drawing.Point(254, 3)
        Me.RadioButton579.Name = "RadioButton579"
        Me.RadioButton579.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton579.TabIndex = 2
        Me.RadioButton579.TabStop = True
        Me.RadioButton579.Tag = "詳細_小規模特養_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton579.Text = "3.加算Ⅱ"
        Me.RadioButton579.UseVisualStyleBackColor = True
        '
        'RadioButton686
        '
        Me.RadioButton686.AutoSize = True
        Me.RadioButton686.Location = New System.Drawing.Point(164, 3)
        Me.RadioButton686.Name = "RadioButton686"
        Me.RadioButton686.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton686.TabIndex = 1
        Me.RadioButton686.TabStop = True
        Me.RadioButton686.Tag = "詳細_小規模特養_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton686.Text = "2.加算Ⅰロ"
        Me.RadioButton686.UseVisualStyleBackColor = True
        '
        'RadioButton687
        '
        Me.RadioButton687.AutoSize = True
        Me.RadioButton687.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton687.Name = "RadioButton687"
        Me.RadioButton687.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton687.TabIndex = 0
        Me.RadioButton687.TabStop = True
        Me.RadioButton687.Tag = "詳細_小規模特養_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton687.Text = "1.なし"
        Me.RadioButton687.UseVisualStyleBackColor = True
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(16, 501)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(125, 12)
        Me.Label329.TabIndex = 106
        Me.Label329.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel197
        '
        Me.Panel197.Controls.Add(Me.RadioButton489)
        Me.Panel197.Controls.Add(Me.RadioButton490)
        Me.Panel197.Location = New System.Drawing.Point(180, 416)
        Me.Panel197.Name = "Panel197"
        Me.Panel197.Size = New System.Drawing.Size(298, 20)
        Me.Panel197.TabIndex = 99
        '
        'RadioButton489
        '
        Me.RadioButton489.AutoSize = True
        Me.RadioButton489.Checked = True
        Me.RadioButton489.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton489.Name = "RadioButton489"
        Me.RadioButton489.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton489.TabIndex = 1
        Me.RadioButton489.TabStop = True
        Me.RadioButton489.Tag = "詳細_小規模特養_小規模拠点集合体制,varchar,50,2.あり"
        Me.RadioButton489.Text = "2.あり"
        Me.RadioButton489.UseVisualStyleBackColor = True
        '
        'RadioButton490
        '
        Me.RadioButton490.AutoSize = True
        Me.RadioButton490.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton490.Name = "RadioButton490"
        Me.RadioButton490.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton490.TabIndex = 0
        Me.RadioButton490.Tag = "詳細_小規模特養_小規模拠点集合体制,varchar,50,1.なし"
        Me.RadioButton490.Text = "1.なし"
        Me.RadioButton490.UseVisualStyleBackColor = True
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(16, 422)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(113, 12)
        Me.Label312.TabIndex = 98
        Me.Label312.Text = "小規模拠点集合体制"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(16, 121)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(125, 12)
        Me.Label293.TabIndex = 97
        Me.Label293.Text = "日常生活継続支援加算"
        '
        'Panel178
        '
        Me.Panel178.Controls.Add(Me.RadioButton446)
        Me.Panel178.Controls.Add(Me.RadioButton447)
        Me.Panel178.Location = New System.Drawing.Point(180, 115)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(297, 20)
        Me.Panel178.TabIndex = 96
        '
        'RadioButton446
        '
        Me.RadioButton446.AutoSize = True
        Me.RadioButton446.Checked = True
        Me.RadioButton446.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton446.Name = "RadioButton446"
        Me.RadioButton446.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton446.TabIndex = 1
        Me.RadioButton446.TabStop = True
        Me.RadioButton446.Tag = "詳細_小規模特養_日常生活継続支援加算,varchar,50,2.あり"
        Me.RadioButton446.Text = "2.あり"
        Me.RadioButton446.UseVisualStyleBackColor = True
        '
        'RadioButton447
        '
        Me.RadioButton447.AutoSize = True
        Me.RadioButton447.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton447.Name = "RadioButton447"
        Me.RadioButton447.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton447.TabIndex = 0
        Me.RadioButton447.TabStop = True
        Me.RadioButton447.Tag = "詳細_小規模特養_日常生活継続支援加算,varchar,50,1.なし"
        Me.RadioButton447.Text = "1.なし"
        Me.RadioButton447.UseVisualStyleBackColor = True
        '
        'Panel179
        '
        Me.Panel179.Controls.Add(Me.RadioButton317)
        Me.Panel179.Controls.Add(Me.RadioButton448)
        Me.Panel179.Controls.Add(Me.RadioButton449)
        Me.Panel179.Location = New System.Drawing.Point(180, 135)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(361, 20)
        Me.Panel179.TabIndex = 95
        '
        'RadioButton317
        '
        Me.RadioButton317.AutoSize = True
        Me.RadioButton317.Checked = True
        Me.RadioButton317.Location = New System.Drawing.Point(217, 3)
        Me.RadioButton317.Name = "RadioButton317"
        Me.RadioButton317.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton317.TabIndex = 2
        Me.RadioButton317.TabStop = True
        Me.RadioButton317.Tag = "詳細_小規模特養_夜勤職員配置加算,varchar,50,3.加算Ⅲ・加算Ⅳ"
        Me.RadioButton317.Text = "3.加算Ⅲ・加算Ⅳ"
        Me.RadioButton317.UseVisualStyleBackColor = True
        '
        'RadioButton448
        '
        Me.RadioButton448.AutoSize = True
        Me.RadioButton448.Checked = True
        Me.RadioButton448.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton448.Name = "RadioButton448"
        Me.RadioButton448.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton448.TabIndex = 1
        Me.RadioButton448.TabStop = True
        Me.RadioButton448.Tag = "詳細_小規模特養_夜勤職員配置加算,varchar,50,2.加算Ⅰ・加算Ⅱ"
        Me.RadioButton448.Text = "2.加算Ⅰ・加算Ⅱ"
        Me.RadioButton448.UseVisualStyleBackColor = True
        '
        'RadioButton449
        '
        Me.RadioButton449.AutoSize = True
        Me.RadioButton449.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton449.Name = "RadioButton449"
        Me.RadioButton449.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton449.TabIndex = 0
        Me.RadioButton449.TabStop = True
        Me.RadioButton449.Tag = "詳細_小規模特養_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton449.Text = "1.なし"
        Me.RadioButton449.UseVisualStyleBackColor = True
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(16, 141)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(101, 12)
        Me.Label294.TabIndex = 94
        Me.Label294.Text = "夜勤職員配置加算"
        '
        'Panel180
        '
        Me.Panel180.Controls.Add(Me.CheckBox7)
        Me.Panel180.Controls.Add(Me.CheckBox8)
        Me.Panel180.Controls.Add(Me.Label322)
        Me.Panel180.Controls.Add(Me.RadioButton450)
        Me.Panel180.Controls.Add(Me.RadioButton451)
        Me.Panel180.Location = New System.Drawing.Point(180, 95)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(420, 20)
        Me.Panel180.TabIndex = 93
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(161, 3)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox7.TabIndex = 98
        Me.CheckBox7.Tag = "詳細_小規模特養_看護体制_加算Ⅰ,varchar,1"
        Me.CheckBox7.Text = "Ⅰ"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(209, 3)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox8.TabIndex = 97
        Me.CheckBox8.Tag = "詳細_小規模特養_看護体制_加算Ⅱ,varchar,1"
        Me.CheckBox8.Text = "Ⅱ"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(147, 4)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(109, 12)
        Me.Label322.TabIndex = 96
        Me.Label322.Text = "(　　　　　　　　　　　　)"
        '
        'RadioButton450
        '
        Me.RadioButton450.AutoSize = True
        Me.RadioButton450.Checked = True
        Me.RadioButton450.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton450.Name = "RadioButton450"
        Me.RadioButton450.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton450.TabIndex = 1
        Me.RadioButton450.TabStop = True
        Me.RadioButton450.Tag = "詳細_小規模特養_看護体制,varchar,50,2.あり"
        Me.RadioButton450.Text = "2.あり"
        Me.RadioButton450.UseVisualStyleBackColor = True
        '
        'RadioButton451
        '
        Me.RadioButton451.AutoSize = True
        Me.RadioButton451.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton451.Name = "RadioButton451"
        Me.RadioButton451.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton451.TabIndex = 0
        Me.RadioButton451.TabStop = True
        Me.RadioButton451.Tag = "詳細_小規模特養_看護体制,varchar,50,1.なし"
        Me.RadioButton451.Text = "1.なし"
        Me.RadioButton451.UseVisualStyleBackColor = True
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(16, 100)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(77, 12)
        Me.Label295.TabIndex = 92
        Me.Label295.Text = "看護体制加算"
        '
        'Panel181
        '
        Me.Panel181.Controls.Add(Me.RadioButton452)
        Me.Panel181.Controls.Add(Me.RadioButton453)
        Me.Panel181.Location = New System.Drawing.Point(180, 316)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(297, 20)
        Me.Panel181.TabIndex = 91
        '
        'RadioButton452
        '
        Me.RadioButton452.AutoSize = True
        Me.RadioButton452.Checked = True
        Me.RadioButton452.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton452.Name = "RadioButton452"
        Me.RadioButton452.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton452.TabIndex = 1
        Me.RadioButton452.TabStop = True
        Me.RadioButton452.Tag = "詳細_小規模特養_療養食加算,varchar,50,2.あり"
        Me.RadioButton452.Text = "2.あり"
        Me.RadioButton452.UseVisualStyleBackColor = True
        '
        'RadioButton453
        '
        Me.RadioButton453.AutoSize = True
        Me.RadioButton453.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton453.Name = "RadioButton453"
        Me.RadioButton453.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton453.TabIndex = 0
        Me.RadioButton453.TabStop = True
        Me.RadioButton453.Tag = "詳細_小規模特養_療養食加算,varchar,50,1.なし"
        Me.RadioButton453.Text = "1.なし"
        Me.RadioButton453.UseVisualStyleBackColor = True
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(16, 321)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(65, 12)
        Me.Label296.TabIndex = 90
        Me.Label296.Text = "療養食加算"
        '
        'Panel182
        '
        Me.Panel182.Controls.Add(Me.RadioButton454)
        Me.Panel182.Controls.Add(Me.RadioButton455)
        Me.Panel182.Location = New System.Drawing.Point(180, 296)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(297, 20)
        Me.Panel182.TabIndex = 89
        '
        'RadioButton454
        '
        Me.RadioButton454.AutoSize = True
        Me.RadioButton454.Checked = True
        Me.RadioButton454.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton454.Name = "RadioButton454"
        Me.RadioButton454.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton454.TabIndex = 1
        Me.RadioButton454.TabStop = True
        Me.RadioButton454.Tag = "詳細_小規模特養_栄養マネジメント体制,varchar,50,2.あり"
        Me.RadioButton454.Text = "2.あり"
        Me.RadioButton454.UseVisualStyleBackColor = True
        '
        'RadioButton455
        '
        Me.RadioButton455.AutoSize = True
        Me.RadioButton455.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton455.Name = "RadioButton455"
        Me.RadioButton455.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton455.TabIndex = 0
        Me.RadioButton455.TabStop = True
        Me.RadioButton455.Tag = "詳細_小規模特養_栄養マネジメント体制,varchar,50,1.なし"
        Me.RadioButton455.Text = "1.なし"
        Me.RadioButton455.UseVisualStyleBackColor = True
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(16, 301)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(107, 12)
        Me.Label297.TabIndex = 88
        Me.Label297.Text = "栄養マネジメント体制"
        '
        'Panel183
        '
        Me.Panel183.Controls.Add(Me.RadioButton456)
        Me.Panel183.Controls.Add(Me.RadioButton457)
        Me.Panel183.Location = New System.Drawing.Point(180, 216)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(360, 21)
        Me.Panel183.TabIndex = 87
        '
        'RadioButton456
        '
        Me.RadioButton456.AutoSize = True
        Me.RadioButton456.Checked = True
        Me.RadioButton456.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton456.Name = "RadioButton456"
        Me.RadioButton456.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton456.TabIndex = 1
        Me.RadioButton456.TabStop = True
        Me.RadioButton456.Tag = "詳細_小規模特養_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton456.Text = "2.あり"
        Me.RadioButton456.UseVisualStyleBackColor = True
        '
        'RadioButton457
        '
        Me.RadioButton457.AutoSize = True
        Me.RadioButton457.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton457.Name = "RadioButton457"
        Me.RadioButton457.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton457.TabIndex = 0
        Me.RadioButton457.TabStop = True
        Me.RadioButton457.Tag = "詳細_小規模特養_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton457.Text = "1.なし"
        Me.RadioButton457.UseVisualStyleBackColor = True
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(16, 222)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(161, 12)
        Me.Label298.TabIndex = 86
        Me.Label298.Text = "若年性認知症入所者受入加算"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(16, 481)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(138, 12)
        Me.Label299.TabIndex = 84
        Me.Label299.Text = "サービス提供体制強化加算"
        '
        'Panel185
        '
        Me.Panel185.Controls.Add(Me.RadioButton462)
        Me.Panel185.Controls.Add(Me.RadioButton463)
        Me.Panel185.Controls.Add(Me.RadioButton464)
        Me.Panel185.Location = New System.Drawing.Point(180, 436)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(297, 20)
        Me.Panel185.TabIndex = 83
        '
        'RadioButton462
        '
        Me.RadioButton462.AutoSize = True
        Me.RadioButton462.Location = New System.Drawing.Point(186, 3)
        Me.RadioButton462.Name = "RadioButton462"
        Me.RadioButton462.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton462.TabIndex = 2
        Me.RadioButton462.TabStop = True
        Me.RadioButton462.Tag = "詳細_小規模特養_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton462.Text = "3.加算Ⅱ"
        Me.RadioButton462.UseVisualStyleBackColor = True
        '
        'RadioButton463
        '
        Me.RadioButton463.AutoSize = True
        Me.RadioButton463.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton463.Name = "RadioButton463"
        Me.RadioButton463.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton463.TabIndex = 1
        Me.RadioButton463.TabStop = True
        Me.RadioButton463.Tag = "詳細_小規模特養_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton463.Text = "2.加算Ⅰ"
        Me.RadioButton463.UseVisualStyleBackColor = True
        '
        'RadioButton464
        '
        Me.RadioButton464.AutoSize = True
        Me.RadioButton464.Checked = True
        Me.RadioButton464.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton464.Name = "RadioButton464"
        Me.RadioButton464.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton464.TabIndex = 0
        Me.RadioButton464.TabStop = True
        Me.RadioButton464.Tag = "詳細_小規模特養_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton464.Text = "1.なし"
        Me.RadioButton464.UseVisualStyleBackColor = True
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(16, 442)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(107, 12)
        Me.Label300.TabIndex = 82
        Me.Label300.Text = "認知症専門ケア加算"
        '
        'Panel186
        '
        Me.Panel186.Controls.Add(Me.RadioButton465)
        Me.Panel186.Controls.Add(Me.RadioButton466)
        Me.Panel186.Location = New System.Drawing.Point(180, 396)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(298, 20)
        Me.Panel186.TabIndex = 81
        '
        'RadioButton465
        '
        Me.RadioButton465.AutoSize = True
        Me.RadioButton465.Checked = True
        Me.RadioButton465.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton465.Name = "RadioButton465"
        Me.RadioButton465.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton465.TabIndex = 1
        Me.RadioButton465.TabStop = True
        Me.RadioButton465.Tag = "詳細_小規模特養_在宅_入所相互利用体制,varchar,50,2.対応可"
        Me.RadioButton465.Text = "2.対応可"
        Me.RadioButton465.UseVisualStyleBackColor = True
        '
        'RadioButton466
        '
        Me.RadioButton466.AutoSize = True
        Me.RadioButton466.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton466.Name = "RadioButton466"
        Me.RadioButton466.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton466.TabIndex = 0
        Me.RadioButton466.TabStop = True
        Me.RadioButton466.Tag = "詳細_小規模特養_在宅_入所相互利用体制,varchar,50,1.対応不可"
        Me.RadioButton466.Text = "1.対応不可"
        Me.RadioButton466.UseVisualStyleBackColor = True
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(16, 402)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(131, 12)
        Me.Label301.TabIndex = 80
        Me.Label301.Text = "在宅・入所相互利用体制"
        '
        'Panel187
        '
        Me.Panel187.Controls.Add(Me.RadioButton319)
        Me.Panel187.Controls.Add(Me.RadioButton467)
        Me.Panel187.Controls.Add(Me.RadioButton468)
        Me.Panel187.Location = New System.Drawing.Point(180, 376)
        Me.Panel187.Name = "Panel187"
        Me.Panel187.Size = New System.Drawing.Size(298, 20)
        Me.Panel187.TabIndex = 79
        '
        'RadioButton319
        '
        Me.RadioButton319.AutoSize = True
        Me.RadioButton319.Checked = True
        Me.RadioButton319.Location = New System.Drawing.Point(186, 2)
        Me.RadioButton319.Name = "RadioButton319"
        Me.RadioButton319.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton319.TabIndex = 2
        Me.RadioButton319.TabStop = True
        Me.RadioButton319.Tag = "詳細_小規模特養_看取り介護体制,varchar,50,3.加算Ⅱ"
        Me.RadioButton319.Text = "3.加算Ⅱ"
        Me.RadioButton319.UseVisualStyleBackColor = True
        '
        'RadioButton467
        '
        Me.RadioButton467.AutoSize = True
        Me.RadioButton467.Checked = True
        Me.RadioButton467.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton467.Name = "RadioButton467"
        Me.RadioButton467.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton467.TabIndex = 1
        Me.RadioButton467.TabStop = True
        Me.RadioButton467.Tag = "詳細_小規模特養_看取り介護体制,varchar,50,2.加算Ⅰ"
        Me.RadioButton467.Text = "2.加算Ⅰ"
        Me.RadioButton467.UseVisualStyleBackColor = True
        '
        'RadioButton468
        '
        Me.RadioButton468.AutoSize = True
        Me.RadioButton468.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton468.Name = "RadioButton468"
        Me.RadioButton468.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton468.TabIndex = 0
        Me.RadioButton468.TabStop = True
        Me.RadioButton468.Tag = "詳細_小規模特養_看取り介護体制,varchar,50,1.なし"
        Me.RadioButton468.Text = "1.なし"
        Me.RadioButton468.UseVisualStyleBackColor = True
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(16, 382)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(85, 12)
        Me.Label302.TabIndex = 78
        Me.Label302.Text = "看取り介護体制"
        '
        'Panel188
        '
        Me.Panel188.Controls.Add(Me.RadioButton469)
        Me.Panel188.Controls.Add(Me.RadioButton470)
        Me.Panel188.Location = New System.Drawing.Point(180, 356)
        Me.Panel188.Name = "Panel188"
        Me.Panel188.Size = New System.Drawing.Size(298, 20)
        Me.Panel188.TabIndex = 77
        '
        'RadioButton469
        '
        Me.RadioButton469.AutoSize = True
        Me.RadioButton469.Checked = True
        Me.RadioButton469.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton469.Name = "RadioButton469"
        Me.RadioButton469.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton469.TabIndex = 1
        Me.RadioButton469.TabStop = True
        Me.RadioButton469.Tag = "詳細_小規模特養_身体拘束廃止取組の有無,varchar,50,2.基準型"
        Me.RadioButton469.Text = "2.基準型"
        Me.RadioButton469.UseVisualStyleBackColor = True
        '
        'RadioButton470
        '
        Me.RadioButton470.AutoSize = True
        Me.RadioButton470.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton470.Name = "RadioButton470"
        Me.RadioButton470.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton470.TabIndex = 0
        Me.RadioButton470.TabStop = True
        Me.RadioButton470.Tag = "詳細_小規模特養_身体拘束廃止取組の有無,varchar,50,1.減算型"
        Me.RadioButton470.Text = "1.減算型"
        Me.RadioButton470.UseVisualStyleBackColor = True
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(16, 361)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(135, 12)
        Me.Label303.TabIndex = 76
        Me.Label303.Text = "身体拘束廃止取組の有無"
        '
        'Panel189
        '
        Me.Panel189.Controls.Add(Me.RadioButton471)
        Me.Panel189.Controls.Add(Me.RadioButton472)
        Me.Panel189.Location = New System.Drawing.Point(180, 236)
        Me.Panel189.Name = "Panel189"
        Me.Panel189.Size = New System.Drawing.Size(297, 20)
        Me.Panel189.TabIndex = 73
        '
        'RadioButton471
        '
        Me.RadioButton471.AutoSize = True
        Me.RadioButton471.Checked = True
        Me.RadioButton471.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton471.Name = "RadioButton471"
        Me.RadioButton471.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton471.TabIndex = 1
        Me.RadioButton471.TabStop = True
        Me.RadioButton471.Tag = "詳細_小規模特養_常勤専従医師配置,varchar,50,2.あり"
        Me.RadioButton471.Text = "2.あり"
        Me.RadioButton471.UseVisualStyleBackColor = True
        '
        'RadioButton472
        '
        Me.RadioButton472.AutoSize = True
        Me.RadioButton472.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton472.Name = "RadioButton472"
        Me.RadioButton472.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton472.TabIndex = 0
        Me.RadioButton472.TabStop = True
        Me.RadioButton472.Tag = "詳細_小規模特養_常勤専従医師配置,varchar,50,1.なし"
        Me.RadioButton472.Text = "1.なし"
        Me.RadioButton472.UseVisualStyleBackColor = True
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(16, 241)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(101, 12)
        Me.Label304.TabIndex = 72
        Me.Label304.Text = "常勤専従医師配置"
        '
        'Panel190
        '
        Me.Panel190.Controls.Add(Me.RadioButton320)
        Me.Panel190.Controls.Add(Me.RadioButton473)
        Me.Panel190.Controls.Add(Me.RadioButton474)
        Me.Panel190.Location = New System.Drawing.Point(180, 276)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(298, 20)
        Me.Panel190.TabIndex = 71
        '
        'RadioButton320
        '
        Me.RadioButton320.AutoSize = True
        Me.RadioButton320.Checked = True
        Me.RadioButton320.Location = New System.Drawing.Point(184, 3)
        Me.RadioButton320.Name = "RadioButton320"
        Me.RadioButton320.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton320.TabIndex = 2
        Me.RadioButton320.TabStop = True
        Me.RadioButton320.Tag = "詳細_小規模特養_障害者生活支援体制,varchar,50,3.加算Ⅱ"
        Me.RadioButton320.Text = "3.加算Ⅱ"
        Me.RadioButton320.UseVisualStyleBackColor = True
        '
        'RadioButton473
        '
        Me.RadioButton473.AutoSize = True
        Me.RadioButton473.Checked = True
        Me.RadioButton473.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton473.Name = "RadioButton473"
        Me.RadioButton473.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton473.TabIndex = 1
        Me.RadioButton473.TabStop = True
        Me.RadioButton473.Tag = "詳細_小規模特養_障害者生活支援体制,varchar,50,2.加算Ⅰ"
        Me.RadioButton473.Text = "2.加算Ⅰ"
        Me.RadioButton473.UseVisualStyleBackColor = True
        '
        'RadioButton474
        '
        Me.RadioButton474.AutoSize = True
        Me.RadioButton474.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton474.Name = "RadioButton474"
        Me.RadioButton474.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton474.TabIndex = 0
        Me.RadioButton474.TabStop = True
        Me.RadioButton474.Tag = "詳細_小規模特養_障害者生活支援体制,varchar,50,1.なし"
        Me.RadioButton474.Text = "1.なし"
        Me.RadioButton474.UseVisualStyleBackColor = True
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(16, 281)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(113, 12)
        Me.Label305.TabIndex = 70
        Me.Label305.Text = "障害者生活支援体制"
        '
        'Panel191
        '
        Me.Panel191.Controls.Add(Me.RadioButton475)
        Me.Panel191.Controls.Add(Me.RadioButton476)
        Me.Panel191.Location = New System.Drawing.Point(180, 256)
        Me.Panel191.Name = "Panel191"
        Me.Panel191.Size = New System.Drawing.Size(297, 20)
        Me.Panel191.TabIndex = 69
        '
        'RadioButton475
        '
        Me.RadioButton475.AutoSize = True
        Me.RadioButton475.Checked = True
        Me.RadioButton475.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton475.Name = "RadioButton475"
        Me.RadioButton475.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton475.TabIndex = 1
        Me.RadioButton475.TabStop = True
        Me.RadioButton475.Tag = "詳細_小規模特養_精神科医師定期診療,varchar,50,2.あり"
        Me.RadioButton475.Text = "2.あり"
        Me.RadioButton475.UseVisualStyleBackColor = True
        '
        'RadioButton476
        '
        Me.RadioButton476.AutoSize = True
        Me.RadioButton476.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton476.Name = "RadioButton476"
        Me.RadioButton476.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton476.TabIndex = 0
        Me.RadioButton476.TabStop = True
        Me.RadioButton476.Tag = "詳細_小規模特養_精神科医師定期診療,varchar,50,1.なし"
        Me.RadioButton476.Text = "1.なし"
        Me.RadioButton476.UseVisualStyleBackColor = True
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(16, 261)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(149, 12)
        Me.Label306.TabIndex = 68
        Me.Label306.Text = "精神科医師定期的療養指導"
        '
        'Panel192
        '
        Me.Panel192.Controls.Add(Me.RadioButton477)
        Me.Panel192.Controls.Add(Me.RadioButton478)
        Me.Panel192.Location = New System.Drawing.Point(180, 55)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(297, 20)
        Me.Panel192.TabIndex = 59
        '
        'RadioButton477
        '
        Me.RadioButton477.AutoSize = True
        Me.RadioButton477.Checked = True
        Me.RadioButton477.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton477.Name = "RadioButton477"
        Me.RadioButton477.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton477.TabIndex = 1
        Me.RadioButton477.TabStop = True
        Me.RadioButton477.Tag = "詳細_小規模特養_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton477.Text = "2.対応可"
        Me.RadioButton477.UseVisualStyleBackColor = True
        '
        'RadioButton478
        '
        Me.RadioButton478.AutoSize = True
        Me.RadioButton478.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton478.Name = "RadioButton478"
        Me.RadioButton478.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton478.TabIndex = 0
        Me.RadioButton478.TabStop = True
        Me.RadioButton478.Tag = "詳細_小規模特養_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton478.Text = "1.対応不可"
        Me.RadioButton478.UseVisualStyleBackColor = True
        '
        'Panel193
        '
        Me.Panel193.Controls.Add(Me.RadioButton479)
        Me.Panel193.Controls.Add(Me.RadioButton480)
        Me.Panel193.Location = New System.Drawing.Point(180, 75)
        Me.Panel193.Name = "Panel193"
        Me.Panel193.Size = New System.Drawing.Size(297, 20)
        Me.Panel193.TabIndex = 58
        '
        'RadioButton479
        '
        Me.RadioButton479.AutoSize = True
        Me.RadioButton479.Checked = True
        Me.RadioButton479.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton479.Name = "RadioButton479"
        Me.RadioButton479.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton479.TabIndex = 1
        Me.RadioButton479.TabStop = True
        Me.RadioButton479.Tag = "詳細_小規模特養_準ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton479.Text = "2.対応可"
        Me.RadioButton479.UseVisualStyleBackColor = True
        '
        'RadioButton480
        '
        Me.RadioButton480.AutoSize = True
        Me.RadioButton480.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton480.Name = "RadioButton480"
        Me.RadioButton480.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton480.TabIndex = 0
        Me.RadioButton480.TabStop = True
        Me.RadioButton480.Tag = "詳細_小規模特養_準ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton480.Text = "1.対応不可"
        Me.RadioButton480.UseVisualStyleBackColor = True
        '
        'Panel194
        '
        Me.Panel194.Controls.Add(Me.RadioButton481)
        Me.Panel194.Controls.Add(Me.RadioButton482)
        Me.Panel194.Location = New System.Drawing.Point(180, 196)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(297, 20)
        Me.Panel194.TabIndex = 55
        '
        'RadioButton481
        '
        Me.RadioButton481.AutoSize = True
        Me.RadioButton481.Checked = True
        Me.RadioButton481.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton481.Name = "RadioButton481"
        Me.RadioButton481.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton481.TabIndex = 1
        Me.RadioButton481.TabStop = True
        Me.RadioButton481.Tag = "詳細_小規模特養_個別機能訓練体制,varchar,50,2.あり"
        Me.RadioButton481.Text = "2.あり"
        Me.RadioButton481.UseVisualStyleBackColor = True
        '
        'RadioButton482
        '
        Me.RadioButton482.AutoSize = True
        Me.RadioButton482.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton482.Name = "RadioButton482"
        Me.RadioButton482.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton482.TabIndex = 0
        Me.RadioButton482.TabStop = True
        Me.RadioButton482.Tag = "詳細_小規模特養_個別機能訓練体制,varchar,50,1.なし"
        Me.RadioButton482.Text = "1.なし"
        Me.RadioButton482.UseVisualStyleBackColor = True
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(16, 60)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(81, 12)
        Me.Label307.TabIndex = 54
        Me.Label307.Text = "ユニットケア体制"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(16, 80)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(93, 12)
        Me.Label308.TabIndex = 53
        Me.Label308.Text = "準ユニットケア体制"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(16, 201)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(101, 12)
        Me.Label309.TabIndex = 50
        Me.Label309.Text = "個別機能訓練体制"
        '
        'Panel195
        '
        Me.Panel195.Controls.Add(Me.RadioButton483)
        Me.Panel195.Controls.Add(Me.RadioButton484)
        Me.Panel195.Controls.Add(Me.RadioButton485)
        Me.Panel195.Controls.Add(Me.RadioButton486)
        Me.Panel195.Location = New System.Drawing.Point(180, 35)
        Me.Panel195.Name = "Panel195"
        Me.Panel195.Size = New System.Drawing.Size(420, 21)
        Me.Panel195.TabIndex = 49
        '
        'RadioButton483
        '
        Me.RadioButton483.AutoSize = True
        Me.RadioButton483.Location = New System.Drawing.Point(275, 3)
        Me.RadioButton483.Name = "RadioButton483"
        Me.RadioButton483.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton483.TabIndex = 3
        Me.RadioButton483.TabStop = True
        Me.RadioButton483.Tag = "詳細_小規模特養_職員欠員,varchar,50,4.介護支援専門員"
        Me.RadioButton483.Text = "4.介護支援専門員"
        Me.RadioButton483.UseVisualStyleBackColor = True
        '
        'RadioButton484
        '
        Me.RadioButton484.AutoSize = True
        Me.RadioButton484.Location = New System.Drawing.Point(186, 3)
        Me.RadioButton484.Name = "RadioButton484"
        Me.RadioButton484.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton484.TabIndex = 2
        Me.RadioButton484.TabStop = True
        Me.RadioButton484.Tag = "詳細_小規模特養_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton484.Text = "3.介護職員"
        Me.RadioButton484.UseVisualStyleBackColor = True
        '
        'RadioButton485
        '
        Me.RadioButton485.AutoSize = True
        Me.RadioButton485.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton485.Name = "RadioButton485"
        Me.RadioButton485.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton485.TabIndex = 1
        Me.RadioButton485.TabStop = True
        Me.RadioButton485.Tag = "詳細_小規模特養_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton485.Text = "2.看護職員"
        Me.RadioButton485.UseVisualStyleBackColor = True
        '
        'RadioButton486
        '
        Me.RadioButton486.AutoSize = True
        Me.RadioButton486.Checked = True
        Me.RadioButton486.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton486.Name = "RadioButton486"
        Me.RadioButton486.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton486.TabIndex = 0
        Me.RadioButton486.TabStop = True
        Me.RadioButton486.Tag = "詳細_小規模特養_職員欠員,varchar,50,1.なし"
        Me.RadioButton486.Text = "1.なし"
        Me.RadioButton486.UseVisualStyleBackColor = True
        '
        'Panel196
        '
        Me.Panel196.Controls.Add(Me.RadioButton487)
        Me.Panel196.Controls.Add(Me.RadioButton488)
        Me.Panel196.Location = New System.Drawing.Point(180, 15)
        Me.Panel196.Name = "Panel196"
        Me.Panel196.Size = New System.Drawing.Size(420, 20)
        Me.Panel196.TabIndex = 9
        '
        'RadioButton487
        '
        Me.RadioButton487.AutoSize = True
        Me.RadioButton487.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton487.Name = "RadioButton487"
        Me.RadioButton487.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton487.TabIndex = 1
        Me.RadioButton487.Tag = "詳細_小規模特養_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton487.Text = "6.減算型"
        Me.RadioButton487.UseVisualStyleBackColor = True
        '
        'RadioButton488
        '
        Me.RadioButton488.AutoSize = True
        Me.RadioButton488.Checked = True
        Me.RadioButton488.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton488.Name = "RadioButton488"
        Me.RadioButton488.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton488.TabIndex = 0
        Me.RadioButton488.TabStop = True
        Me.RadioButton488.Tag = "詳細_小規模特養_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton488.Text = "1.基準型"
        Me.RadioButton488.UseVisualStyleBackColor = True
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(16, 40)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(148, 12)
        Me.Label310.TabIndex = 2
        Me.Label310.Text = "職員の欠員による減算の状況"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(16, 20)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(101, 12)
        Me.Label311.TabIndex = 1
        Me.Label311.Text = "夜間勤務条件基準"
        '
        'grp25_予防短期老健
        '
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox87)
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox88)
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox12)
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox83)
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox13)
        Me.grp25_予防短期老健.Location = New System.Drawing.Point(5, 3525)
        Me.grp25_予防短期老健.Name = "grp25_予防短期老健"
        Me.grp25_予防短期老健.Size = New System.Drawing.Size(915, 391)
        Me.grp25_予防短期老健.TabIndex = 136
        Me.grp25_予防短期老健.TabStop = False
        Me.grp25_予防短期老健.Text = "25.介護予防短期入所老健"
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me.RadioButton554)
        Me.GroupBox87.Controls.Add(Me.RadioButton555)
        Me.GroupBox87.Controls.Add(Me.RadioButton556)
        Me.GroupBox87.Location = New System.Drawing.Point(237, 117)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Size = New System.Drawing.Size(122, 95)
        Me.GroupBox87.TabIndex = 45
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "人員区分(ユニット型)"
        '
        'RadioButton554
        '
        Me.RadioButton554.AutoSize = True
        Me.RadioButton554.Location = New System.Drawing.Point(16, 53)
        Me.RadioButton554.Name = "RadioButton554"
    End Sub

End Class
