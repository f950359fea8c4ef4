Partial Class サービス事業所用
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.RadioButton318.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton318.TabIndex = 2
        Me.RadioButton318.TabStop = True
        Me.RadioButton318.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton318.Text = "3.介護職員"
        Me.RadioButton318.UseVisualStyleBackColor = True
        '
        'RadioButton319
        '
        Me.RadioButton319.AutoSize = True
        Me.RadioButton319.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton319.Name = "RadioButton319"
        Me.RadioButton319.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton319.TabIndex = 1
        Me.RadioButton319.TabStop = True
        Me.RadioButton319.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton319.Text = "2.看護職員"
        Me.RadioButton319.UseVisualStyleBackColor = True
        '
        'RadioButton320
        '
        Me.RadioButton320.AutoSize = True
        Me.RadioButton320.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton320.Name = "RadioButton320"
        Me.RadioButton320.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton320.TabIndex = 0
        Me.RadioButton320.TabStop = True
        Me.RadioButton320.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton320.Text = "1.なし"
        Me.RadioButton320.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(16, 23)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(148, 12)
        Me.Label147.TabIndex = 8
        Me.Label147.Text = "職員の欠員による減算の状況"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.GroupBox69)
        Me.GroupBox68.Controls.Add(Me.GroupBox70)
        Me.GroupBox68.Controls.Add(Me.GroupBox71)
        Me.GroupBox68.Location = New System.Drawing.Point(20, 209)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(915, 181)
        Me.GroupBox68.TabIndex = 64
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "72.認知症対応型通所介護"
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Label129)
        Me.GroupBox69.Controls.Add(Me.Label132)
        Me.GroupBox69.Controls.Add(Me.TextBox11)
        Me.GroupBox69.Controls.Add(Me.Label135)
        Me.GroupBox69.Controls.Add(Me.ComboBox11)
        Me.GroupBox69.Controls.Add(Me.Label136)
        Me.GroupBox69.Location = New System.Drawing.Point(6, 105)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox69.TabIndex = 24
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "割引率・適用条件"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(20, 55)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(50, 12)
        Me.Label129.TabIndex = 17
        Me.Label129.Text = "（コメント）"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(111, 20)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(11, 12)
        Me.Label132.TabIndex = 16
        Me.Label132.Text = "%"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(75, 15)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(33, 19)
        Me.TextBox11.TabIndex = 15
        Me.TextBox11.Text = "12.34"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(16, 20)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(41, 12)
        Me.Label135.TabIndex = 13
        Me.Label135.Text = "割引率"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox11.TabIndex = 12
        Me.ComboBox11.Text = "1.なし"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(16, 40)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(53, 12)
        Me.Label136.TabIndex = 11
        Me.Label136.Text = "適用条件"
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.RadioButton294)
        Me.GroupBox70.Controls.Add(Me.RadioButton295)
        Me.GroupBox70.Controls.Add(Me.RadioButton300)
        Me.GroupBox70.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(175, 78)
        Me.GroupBox70.TabIndex = 22
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "施設等の区分"
        '
        'RadioButton294
        '
        Me.RadioButton294.AutoSize = True
        Me.RadioButton294.Location = New System.Drawing.Point(16, 60)
        Me.RadioButton294.Name = "RadioButton294"
        Me.RadioButton294.Size = New System.Drawing.Size(147, 16)
        Me.RadioButton294.TabIndex = 2
        Me.RadioButton294.TabStop = True
        Me.RadioButton294.Text = "3.グループホーム等活用型"
        Me.RadioButton294.UseVisualStyleBackColor = True
        '
        'RadioButton295
        '
        Me.RadioButton295.AutoSize = True
        Me.RadioButton295.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton295.Name = "RadioButton295"
        Me.RadioButton295.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton295.TabIndex = 1
        Me.RadioButton295.TabStop = True
        Me.RadioButton295.Text = "2.併設型"
        Me.RadioButton295.UseVisualStyleBackColor = True
        '
        'RadioButton300
        '
        Me.RadioButton300.AutoSize = True
        Me.RadioButton300.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton300.Name = "RadioButton300"
        Me.RadioButton300.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton300.TabIndex = 0
        Me.RadioButton300.TabStop = True
        Me.RadioButton300.Text = "1.単独型"
        Me.RadioButton300.UseVisualStyleBackColor = True
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.Panel90)
        Me.GroupBox71.Controls.Add(Me.Label137)
        Me.GroupBox71.Controls.Add(Me.Panel93)
        Me.GroupBox71.Controls.Add(Me.Label138)
        Me.GroupBox71.Controls.Add(Me.Panel96)
        Me.GroupBox71.Controls.Add(Me.Panel97)
        Me.GroupBox71.Controls.Add(Me.Panel98)
        Me.GroupBox71.Controls.Add(Me.Panel99)
        Me.GroupBox71.Controls.Add(Me.Label139)
        Me.GroupBox71.Controls.Add(Me.Label140)
        Me.GroupBox71.Controls.Add(Me.Label141)
        Me.GroupBox71.Controls.Add(Me.Label142)
        Me.GroupBox71.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(634, 146)
        Me.GroupBox71.TabIndex = 21
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "その他該当する体制等"
        '
        'Panel90
        '
        Me.Panel90.Controls.Add(Me.RadioButton301)
        Me.Panel90.Controls.Add(Me.RadioButton306)
        Me.Panel90.Location = New System.Drawing.Point(167, 58)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(297, 20)
        Me.Panel90.TabIndex = 54
        '
        'RadioButton301
        '
        Me.RadioButton301.AutoSize = True
        Me.RadioButton301.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton301.TabIndex = 1
        Me.RadioButton301.TabStop = True
        Me.RadioButton301.Text = "2.あり"
        Me.RadioButton301.UseVisualStyleBackColor = True
        '
        'RadioButton306
        '
        Me.RadioButton306.AutoSize = True
        Me.RadioButton306.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton306.Name = "RadioButton306"
        Me.RadioButton306.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton306.TabIndex = 0
        Me.RadioButton306.TabStop = True
        Me.RadioButton306.Text = "1.なし"
        Me.RadioButton306.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(16, 63)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(101, 12)
        Me.Label137.TabIndex = 53
        Me.Label137.Text = "個別機能訓練体制"
        '
        'Panel93
        '
        Me.Panel93.Controls.Add(Me.RadioButton307)
        Me.Panel93.Controls.Add(Me.RadioButton308)
        Me.Panel93.Controls.Add(Me.RadioButton309)
        Me.Panel93.Location = New System.Drawing.Point(167, 18)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(297, 20)
        Me.Panel93.TabIndex = 52
        '
        'RadioButton307
        '
        Me.RadioButton307.AutoSize = True
        Me.RadioButton307.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton307.Name = "RadioButton307"
        Me.RadioButton307.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton307.TabIndex = 2
        Me.RadioButton307.TabStop = True
        Me.RadioButton307.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton307.Text = "3.介護職員"
        Me.RadioButton307.UseVisualStyleBackColor = True
        '
        'RadioButton308
        '
        Me.RadioButton308.AutoSize = True
        Me.RadioButton308.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton308.Name = "RadioButton308"
        Me.RadioButton308.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton308.TabIndex = 1
        Me.RadioButton308.TabStop = True
        Me.RadioButton308.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton308.Text = "2.看護職員"
        Me.RadioButton308.UseVisualStyleBackColor = True
        '
        'RadioButton309
        '
        Me.RadioButton309.AutoSize = True
        Me.RadioButton309.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton309.Name = "RadioButton309"
        Me.RadioButton309.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton309.TabIndex = 0
        Me.RadioButton309.TabStop = True
        Me.RadioButton309.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton309.Text = "1.なし"
        Me.RadioButton309.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(16, 23)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(148, 12)
        Me.Label138.TabIndex = 17
        Me.Label138.Text = "職員の欠員による減算の状況"
        '
        'Panel96
        '
        Me.Panel96.Controls.Add(Me.RadioButton310)
        Me.Panel96.Controls.Add(Me.RadioButton311)
        Me.Panel96.Location = New System.Drawing.Point(167, 118)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(297, 20)
        Me.Panel96.TabIndex = 15
        '
        'RadioButton310
        '
        Me.RadioButton310.AutoSize = True
        Me.RadioButton310.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton310.Name = "RadioButton310"
        Me.RadioButton310.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton310.TabIndex = 1
        Me.RadioButton310.TabStop = True
        Me.RadioButton310.Text = "2.あり"
        Me.RadioButton310.UseVisualStyleBackColor = True
        '
        'RadioButton311
        '
        Me.RadioButton311.AutoSize = True
        Me.RadioButton311.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton311.Name = "RadioButton311"
        Me.RadioButton311.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton311.TabIndex = 0
        Me.RadioButton311.TabStop = True
        Me.RadioButton311.Text = "1.なし"
        Me.RadioButton311.UseVisualStyleBackColor = True
        '
        'Panel97
        '
        Me.Panel97.Controls.Add(Me.RadioButton312)
        Me.Panel97.Controls.Add(Me.RadioButton313)
        Me.Panel97.Location = New System.Drawing.Point(167, 98)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(297, 20)
        Me.Panel97.TabIndex = 14
        '
        'RadioButton312
        '
        Me.RadioButton312.AutoSize = True
        Me.RadioButton312.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton312.Name = "RadioButton312"
        Me.RadioButton312.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton312.TabIndex = 1
        Me.RadioButton312.TabStop = True
        Me.RadioButton312.Text = "2.あり"
        Me.RadioButton312.UseVisualStyleBackColor = True
        '
        'RadioButton313
        '
        Me.RadioButton313.AutoSize = True
        Me.RadioButton313.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton313.Name = "RadioButton313"
        Me.RadioButton313.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton313.TabIndex = 0
        Me.RadioButton313.TabStop = True
        Me.RadioButton313.Text = "1.なし"
        Me.RadioButton313.UseVisualStyleBackColor = True
        '
        'Panel98
        '
        Me.Panel98.Controls.Add(Me.RadioButton314)
        Me.Panel98.Controls.Add(Me.RadioButton315)
        Me.Panel98.Location = New System.Drawing.Point(167, 78)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(297, 20)
        Me.Panel98.TabIndex = 12
        '
        'RadioButton314
        '
        Me.RadioButton314.AutoSize = True
        Me.RadioButton314.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton314.Name = "RadioButton314"
        Me.RadioButton314.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton314.TabIndex = 1
        Me.RadioButton314.TabStop = True
        Me.RadioButton314.Text = "2.あり"
        Me.RadioButton314.UseVisualStyleBackColor = True
        '
        'RadioButton315
        '
        Me.RadioButton315.AutoSize = True
        Me.RadioButton315.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton315.Name = "RadioButton315"
        Me.RadioButton315.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton315.TabIndex = 0
        Me.RadioButton315.TabStop = True
        Me.RadioButton315.Text = "1.なし"
        Me.RadioButton315.UseVisualStyleBackColor = True
        '
        'Panel99
        '
        Me.Panel99.Controls.Add(Me.RadioButton316)
        Me.Panel99.Controls.Add(Me.RadioButton317)
        Me.Panel99.Location = New System.Drawing.Point(167, 38)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(297, 20)
        Me.Panel99.TabIndex = 11
        '
        'RadioButton316
        '
        Me.RadioButton316.AutoSize = True
        Me.RadioButton316.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton316.Name = "RadioButton316"
        Me.RadioButton316.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton316.TabIndex = 1
        Me.RadioButton316.TabStop = True
        Me.RadioButton316.Text = "2.対応可"
        Me.RadioButton316.UseVisualStyleBackColor = True
        '
        'RadioButton317
        '
        Me.RadioButton317.AutoSize = True
        Me.RadioButton317.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton317.Name = "RadioButton317"
        Me.RadioButton317.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton317.TabIndex = 0
        Me.RadioButton317.TabStop = True
        Me.RadioButton317.Text = "1.対応不可"
        Me.RadioButton317.UseVisualStyleBackColor = True
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(16, 123)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(101, 12)
        Me.Label139.TabIndex = 7
        Me.Label139.Text = "口腔機能向上体制"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(16, 103)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(107, 12)
        Me.Label140.TabIndex = 6
        Me.Label140.Text = "栄養マネジメント体制"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(16, 83)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(77, 12)
        Me.Label141.TabIndex = 4
        Me.Label141.Text = "入浴介助体制"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(16, 43)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(114, 12)
        Me.Label142.TabIndex = 3
        Me.Label142.Text = "時間延長サービス体制"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.GroupBox65)
        Me.GroupBox64.Controls.Add(Me.GroupBox66)
        Me.GroupBox64.Controls.Add(Me.GroupBox67)
        Me.GroupBox64.Location = New System.Drawing.Point(20, 400)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(915, 183)
        Me.GroupBox64.TabIndex = 63
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "74.介護予防認知症対応型通所介護"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.Label123)
        Me.GroupBox65.Controls.Add(Me.Label124)
        Me.GroupBox65.Controls.Add(Me.TextBox10)
        Me.GroupBox65.Controls.Add(Me.Label125)
        Me.GroupBox65.Controls.Add(Me.ComboBox10)
        Me.GroupBox65.Controls.Add(Me.Label126)
        Me.GroupBox65.Location = New System.Drawing.Point(6, 105)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox65.TabIndex = 24
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "割引率・適用条件"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(20, 55)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(50, 12)
        Me.Label123.TabIndex = 17
        Me.Label123.Text = "（コメント）"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(111, 20)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(11, 12)
        Me.Label124.TabIndex = 16
        Me.Label124.Text = "%"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(75, 15)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(33, 19)
        Me.TextBox10.TabIndex = 15
        Me.TextBox10.Text = "12.34"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(16, 20)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(41, 12)
        Me.Label125.TabIndex = 13
        Me.Label125.Text = "割引率"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox10.TabIndex = 12
        Me.ComboBox10.Text = "1.なし"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(16, 40)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(53, 12)
        Me.Label126.TabIndex = 11
        Me.Label126.Text = "適用条件"
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.RadioButton275)
        Me.GroupBox66.Controls.Add(Me.RadioButton278)
        Me.GroupBox66.Controls.Add(Me.RadioButton279)
        Me.GroupBox66.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(175, 78)
        Me.GroupBox66.TabIndex = 22
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "施設等の区分"
        '
        'RadioButton275
        '
        Me.RadioButton275.AutoSize = True
        Me.RadioButton275.Location = New System.Drawing.Point(16, 60)
        Me.RadioButton275.Name = "RadioButton275"
        Me.RadioButton275.Size = New System.Drawing.Size(147, 16)
        Me.RadioButton275.TabIndex = 2
        Me.RadioButton275.TabStop = True
        Me.RadioButton275.Text = "3.グループホーム等活用型"
        Me.RadioButton275.UseVisualStyleBackColor = True
        '
        'RadioButton278
        '
        Me.RadioButton278.AutoSize = True
        Me.RadioButton278.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton278.Name = "RadioButton278"
        Me.RadioButton278.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton278.TabIndex = 1
        Me.RadioButton278.TabStop = True
        Me.RadioButton278.Text = "2.併設型"
        Me.RadioButton278.UseVisualStyleBackColor = True
        '
        'RadioButton279
        '
        Me.RadioButton279.AutoSize = True
        Me.RadioButton279.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton279.Name = "RadioButton279"
        Me.RadioButton279.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton279.TabIndex = 0
        Me.RadioButton279.TabStop = True
        Me.RadioButton279.Text = "1.単独型"
        Me.RadioButton279.UseVisualStyleBackColor = True
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.Panel86)
        Me.GroupBox67.Controls.Add(Me.Label127)
        Me.GroupBox67.Controls.Add(Me.Panel89)
        Me.GroupBox67.Controls.Add(Me.Label128)
        Me.GroupBox67.Controls.Add(Me.Panel91)
        Me.GroupBox67.Controls.Add(Me.Panel92)
        Me.GroupBox67.Controls.Add(Me.Panel94)
        Me.GroupBox67.Controls.Add(Me.Panel95)
        Me.GroupBox67.Controls.Add(Me.Label130)
        Me.GroupBox67.Controls.Add(Me.Label131)
        Me.GroupBox67.Controls.Add(Me.Label133)
        Me.GroupBox67.Controls.Add(Me.Label134)
        Me.GroupBox67.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(634, 146)
        Me.GroupBox67.TabIndex = 21
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "その他該当する体制等"
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.RadioButton280)
        Me.Panel86.Controls.Add(Me.RadioButton281)
        Me.Panel86.Location = New System.Drawing.Point(167, 58)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(297, 20)
        Me.Panel86.TabIndex = 54
        '
        'RadioButton280
        '
        Me.RadioButton280.AutoSize = True
        Me.RadioButton280.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton280.Name = "RadioButton280"
        Me.RadioButton280.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton280.TabIndex = 1
        Me.RadioButton280.TabStop = True
        Me.RadioButton280.Text = "2.あり"
        Me.RadioButton280.UseVisualStyleBackColor = True
        '
        'RadioButton281
        '
        Me.RadioButton281.AutoSize = True
        Me.RadioButton281.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton281.Name = "RadioButton281"
        Me.RadioButton281.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton281.TabIndex = 0
        Me.RadioButton281.TabStop = True
        Me.RadioButton281.Text = "1.なし"
        Me.RadioButton281.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(16, 63)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(101, 12)
        Me.Label127.TabIndex = 53
        Me.Label127.Text = "個別機能訓練体制"
        '
        'Panel89
        '
        Me.Panel89.Controls.Add(Me.RadioButton291)
        Me.Panel89.Controls.Add(Me.RadioButton292)
        Me.Panel89.Controls.Add(Me.RadioButton293)
        Me.Panel89.Location = New System.Drawing.Point(167, 18)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(297, 20)
        Me.Panel89.TabIndex = 52
        '
        'RadioButton291
        '
        Me.RadioButton291.AutoSize = True
        Me.RadioButton291.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton291.Name = "RadioButton291"
        Me.RadioButton291.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton291.TabIndex = 2
        Me.RadioButton291.TabStop = True
        Me.RadioButton291.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton291.Text = "3.介護職員"
        Me.RadioButton291.UseVisualStyleBackColor = True
        '
        'RadioButton292
        '
        Me.RadioButton292.AutoSize = True
        Me.RadioButton292.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton292.Name = "RadioButton292"
        Me.RadioButton292.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton292.TabIndex = 1
        Me.RadioButton292.TabStop = True
        Me.RadioButton292.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton292.Text = "2.看護職員"
        Me.RadioButton292.UseVisualStyleBackColor = True
        '
        'RadioButton293
        '
        Me.RadioButton293.AutoSize = True
        Me.RadioButton293.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton293.Name = "RadioButton293"
        Me.RadioButton293.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton293.TabIndex = 0
        Me.RadioButton293.TabStop = True
        Me.RadioButton293.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton293.Text = "1.なし"
        Me.RadioButton293.UseVisualStyleBackColor = True
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(16, 23)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(148, 12)
        Me.Label128.TabIndex = 17
        Me.Label128.Text = "職員の欠員による減算の状況"
        '
        'Panel91
        '
        Me.Panel91.Controls.Add(Me.RadioButton296)
        Me.Panel91.Controls.Add(Me.RadioButton297)
        Me.Panel91.Location = New System.Drawing.Point(167, 118)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(297, 20)
        Me.Panel91.TabIndex = 15
        '
        'RadioButton296
        '
        Me.RadioButton296.AutoSize = True
        Me.RadioButton296.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton296.Name = "RadioButton296"
        Me.RadioButton296.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton296.TabIndex = 1
        Me.RadioButton296.TabStop = True
        Me.RadioButton296.Text = "2.あり"
        Me.RadioButton296.UseVisualStyleBackColor = True
        '
        'RadioButton297
        '
        Me.RadioButton297.AutoSize = True
        Me.RadioButton297.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton297.Name = "RadioButton297"
        Me.RadioButton297.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton297.TabIndex = 0
        Me.RadioButton297.TabStop = True
        Me.RadioButton297.Text = "1.なし"
        Me.RadioButton297.UseVisualStyleBackColor = True
        '
        'Panel92
        '
        Me.Panel92.Controls.Add(Me.RadioButton298)
        Me.Panel92.Controls.Add(Me.RadioButton299)
        Me.Panel92.Location = New System.Drawing.Point(167, 98)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(297, 20)
        Me.Panel92.TabIndex = 14
        '
        'RadioButton298
        '
        Me.RadioButton298.AutoSize = True
        Me.RadioButton298.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton298.Name = "RadioButton298"
        Me.RadioButton298.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton298.TabIndex = 1
        Me.RadioButton298.TabStop = True
        Me.RadioButton298.Text = "2.あり"
        Me.RadioButton298.UseVisualStyleBackColor = True
        '
        'RadioButton299
        '
        Me.RadioButton299.AutoSize = True
        Me.RadioButton299.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton299.Name = "RadioButton299"
        Me.RadioButton299.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton299.TabIndex = 0
        Me.RadioButton299.TabStop = True
        Me.RadioButton299.Text = "1.なし"
        Me.RadioButton299.UseVisualStyleBackColor = True
        '
        'Panel94
        '
        Me.Panel94.Controls.Add(Me.RadioButton302)
        Me.Panel94.Controls.Add(Me.RadioButton303)
        Me.Panel94.Location = New System.Drawing.Point(167, 78)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(297, 20)
        Me.Panel94.TabIndex = 12
        '
        'RadioButton302
        '
        Me.RadioButton302.AutoSize = True
        Me.RadioButton302.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton302.TabIndex = 1
        Me.RadioButton302.TabStop = True
        Me.RadioButton302.Text = "2.あり"
        Me.RadioButton302.UseVisualStyleBackColor = True
        '
        'RadioButton303
        '
        Me.RadioButton303.AutoSize = True
        Me.RadioButton303.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton303.Name = "RadioButton303"
        Me.RadioButton303.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton303.TabIndex = 0
        Me.RadioButton303.TabStop = True
        Me.RadioButton303.Text = "1.なし"
        Me.RadioButton303.UseVisualStyleBackColor = True
        '
        'Panel95
        '
        Me.Panel95.Controls.Add(Me.RadioButton304)
        Me.Panel95.Controls.Add(Me.RadioButton305)
        Me.Panel95.Location = New System.Drawing.Point(167, 38)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(297, 20)
        Me.Panel95.TabIndex = 11
        '
        'RadioButton304
        '
        Me.RadioButton304.AutoSize = True
        Me.RadioButton304.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton304.Name = "RadioButton304"
        Me.RadioButton304.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton304.TabIndex = 1
        Me.RadioButton304.TabStop = True
        Me.RadioButton304.Text = "2.対応可"
        Me.RadioButton304.UseVisualStyleBackColor = True
        '
        'RadioButton305
        '
        Me.RadioButton305.AutoSize = True
        Me.RadioButton305.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton305.Name = "RadioButton305"
        Me.RadioButton305.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton305.TabIndex = 0
        Me.RadioButton305.TabStop = True
        Me.RadioButton305.Text = "1.対応不可"
        Me.RadioButton305.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(16, 123)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(101, 12)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "口腔機能向上体制"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(16, 103)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(107, 12)
        Me.Label131.TabIndex = 6
        Me.Label131.Text = "栄養マネジメント体制"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(16, 83)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(77, 12)
        Me.Label133.TabIndex = 4
        Me.Label133.Text = "入浴介助体制"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(16, 43)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(114, 12)
        Me.Label134.TabIndex = 3
        Me.Label134.Text = "時間延長サービス体制"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.GroupBox62)
        Me.GroupBox57.Controls.Add(Me.GroupBox63)
        Me.GroupBox57.Location = New System.Drawing.Point(20, 588)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(915, 164)
        Me.GroupBox57.TabIndex = 62
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "71.夜間対応型訪問介護"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.RadioButton276)
        Me.GroupBox62.Controls.Add(Me.RadioButton277)
        Me.GroupBox62.Location = New System.Drawing.Point(4, 20)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(175, 58)
        Me.GroupBox62.TabIndex = 26
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "施設等の区分"
        '
        'RadioButton276
        '
        Me.RadioButton276.AutoSize = True
        Me.RadioButton276.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton276.Name = "RadioButton276"
        Me.RadioButton276.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton276.TabIndex = 1
        Me.RadioButton276.TabStop = True
        Me.RadioButton276.Text = "2.Ⅱ型"
        Me.RadioButton276.UseVisualStyleBackColor = True
        '
        'RadioButton277
        '
        Me.RadioButton277.AutoSize = True
        Me.RadioButton277.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton277.Name = "RadioButton277"
        Me.RadioButton277.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton277.TabIndex = 0
        Me.RadioButton277.TabStop = True
        Me.RadioButton277.Text = "1.Ⅰ型"
        Me.RadioButton277.UseVisualStyleBackColor = True
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.Label113)
        Me.GroupBox63.Controls.Add(Me.Label120)
        Me.GroupBox63.Controls.Add(Me.TextBox9)
        Me.GroupBox63.Controls.Add(Me.Label121)
        Me.GroupBox63.Controls.Add(Me.ComboBox9)
        Me.GroupBox63.Controls.Add(Me.Label122)
        Me.GroupBox63.Location = New System.Drawing.Point(6, 84)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox63.TabIndex = 25
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "割引率・適用条件"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(20, 55)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(50, 12)
        Me.Label113.TabIndex = 17
        Me.Label113.Text = "（コメント）"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(111, 20)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(11, 12)
        Me.Label120.TabIndex = 16
        Me.Label120.Text = "%"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(75, 15)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(33, 19)
        Me.TextBox9.TabIndex = 15
        Me.TextBox9.Text = "12.34"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(16, 20)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(41, 12)
        Me.Label121.TabIndex = 13
        Me.Label121.Text = "割引率"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox9.TabIndex = 12
        Me.ComboBox9.Text = "1.なし"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(16, 40)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 12)
        Me.Label122.TabIndex = 11
        Me.Label122.Text = "適用条件"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.GroupBox59)
        Me.GroupBox58.Controls.Add(Me.GroupBox60)
        Me.GroupBox58.Controls.Add(Me.GroupBox61)
        Me.GroupBox58.Location = New System.Drawing.Point(20, 763)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(915, 186)
        Me.GroupBox58.TabIndex = 61
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "11.訪問介護"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.RadioButton282)
        Me.GroupBox59.Controls.Add(Me.RadioButton283)
        Me.GroupBox59.Controls.Add(Me.RadioButton284)
        Me.GroupBox59.Location = New System.Drawing.Point(4, 20)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(175, 81)
        Me.GroupBox59.TabIndex = 26
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "施設等の区分"
        '
        'RadioButton282
        '
        Me.RadioButton282.AutoSize = True
        Me.RadioButton282.Location = New System.Drawing.Point(16, 62)
        Me.RadioButton282.Name = "RadioButton282"
        Me.RadioButton282.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton282.TabIndex = 2
        Me.RadioButton282.TabStop = True
        Me.RadioButton282.Text = "3.通院等乗降介助"
        Me.RadioButton282.UseVisualStyleBackColor = True
        '
        'RadioButton283
        '
        Me.RadioButton283.AutoSize = True
        Me.RadioButton283.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton283.Name = "RadioButton283"
        Me.RadioButton283.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton283.TabIndex = 1
        Me.RadioButton283.TabStop = True
        Me.RadioButton283.Text = "2.生活援助"
        Me.RadioButton283.UseVisualStyleBackColor = True
        '
        'RadioButton284
        '
        Me.RadioButton284.AutoSize = True
        Me.RadioButton284.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton284.Name = "RadioButton284"
        Me.RadioButton284.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton284.TabIndex = 0
        Me.RadioButton284.TabStop = True
        Me.RadioButton284.Text = "1.身体介護"
        Me.RadioButton284.UseVisualStyleBackColor = True
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Label114)
        Me.GroupBox60.Controls.Add(Me.Label115)
        Me.GroupBox60.Controls.Add(Me.TextBox8)
        Me.GroupBox60.Controls.Add(Me.Label116)
        Me.GroupBox60.Controls.Add(Me.ComboBox8)
        Me.GroupBox60.Controls.Add(Me.Label117)
        Me.GroupBox60.Location = New System.Drawing.Point(6, 109)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox60.TabIndex = 25
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "割引率・適用条件"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(20, 55)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(50, 12)
        Me.Label114.TabIndex = 17
        Me.Label114.Text = "（コメント）"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(111, 20)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(11, 12)
        Me.Label115.TabIndex = 16
        Me.Label115.Text = "%"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(75, 15)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(33, 19)
        Me.TextBox8.TabIndex = 15
        Me.TextBox8.Text = "12.34"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(16, 20)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(41, 12)
        Me.Label116.TabIndex = 13
        Me.Label116.Text = "割引率"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox8.TabIndex = 12
        Me.ComboBox8.Text = "1.なし"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(16, 40)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(53, 12)
        Me.Label117.TabIndex = 11
        Me.Label117.Text = "適用条件"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Panel87)
        Me.GroupBox61.Controls.Add(Me.Label118)
        Me.GroupBox61.Controls.Add(Me.Panel88)
        Me.GroupBox61.Controls.Add(Me.Label119)
        Me.GroupBox61.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(634, 66)
        Me.GroupBox61.TabIndex = 21
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "その他該当する体制等"
        '
        'Panel87
        '
        Me.Panel87.Controls.Add(Me.RadioButton285)
        Me.Panel87.Controls.Add(Me.RadioButton286)
        Me.Panel87.Controls.Add(Me.RadioButton287)
        Me.Panel87.Controls.Add(Me.RadioButton288)
        Me.Panel87.Location = New System.Drawing.Point(167, 38)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(430, 20)
        Me.Panel87.TabIndex = 18
        '
        'RadioButton285
        '
        Me.RadioButton285.AutoSize = True
        Me.RadioButton285.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton285.Name = "RadioButton285"
        Me.RadioButton285.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton285.TabIndex = 3
        Me.RadioButton285.TabStop = True
        Me.RadioButton285.Text = "4.加算Ⅲ"
        Me.RadioButton285.UseVisualStyleBackColor = True
        '
        'RadioButton286
        '
        Me.RadioButton286.AutoSize = True
        Me.RadioButton286.Location = New System.Drawing.Point(182, 3)
        Me.RadioButton286.Name = "RadioButton286"
        Me.RadioButton286.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton286.TabIndex = 2
        Me.RadioButton286.TabStop = True
        Me.RadioButton286.Text = "3.加算Ⅱ"
        Me.RadioButton286.UseVisualStyleBackColor = True
        '
        'RadioButton287
        '
        Me.RadioButton287.AutoSize = True
        Me.RadioButton287.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton287.Name = "RadioButton287"
        Me.RadioButton287.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton287.TabIndex = 1
        Me.RadioButton287.TabStop = True
        Me.RadioButton287.Text = "2.加算Ⅰ"
        Me.RadioButton287.UseVisualStyleBackColor = True
        '
        'RadioButton288
        '
        Me.RadioButton288.AutoSize = True
        Me.RadioButton288.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton288.Name = "RadioButton288"
        Me.RadioButton288.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton288.TabIndex = 0
        Me.RadioButton288.TabStop = True
        Me.RadioButton288.Text = "1.なし"
        Me.RadioButton288.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(16, 43)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(89, 12)
        Me.Label118.TabIndex = 17
        Me.Label118.Text = "特定事業所加算"
        '
        'Panel88
        '
        Me.Panel88.Controls.Add(Me.RadioButton289)
        Me.Panel88.Controls.Add(Me.RadioButton290)
        Me.Panel88.Location = New System.Drawing.Point(167, 18)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(297, 20)
        Me.Panel88.TabIndex = 16
        '
        'RadioButton289
        '
        Me.RadioButton289.AutoSize = True
        Me.RadioButton289.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton289.Name = "RadioButton289"
        Me.RadioButton289.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton289.TabIndex = 1
        Me.RadioButton289.TabStop = True
        Me.RadioButton289.Text = "2.あり"
        Me.RadioButton289.UseVisualStyleBackColor = True
        '
        'RadioButton290
        '
        Me.RadioButton290.AutoSize = True
        Me.RadioButton290.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton290.Name = "RadioButton290"
        Me.RadioButton290.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton290.TabIndex = 0
        Me.RadioButton290.TabStop = True
        Me.RadioButton290.Text = "1.なし"
        Me.RadioButton290.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(16, 23)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(77, 12)
        Me.Label119.TabIndex = 8
        Me.Label119.Text = "特別地域加算"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.GroupBox55)
        Me.GroupBox54.Controls.Add(Me.GroupBox56)
        Me.GroupBox54.Location = New System.Drawing.Point(20, 955)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(915, 102)
        Me.GroupBox54.TabIndex = 60
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "61.介護予防訪問介護"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.Label108)
        Me.GroupBox55.Controls.Add(Me.Label109)
        Me.GroupBox55.Controls.Add(Me.TextBox7)
        Me.GroupBox55.Controls.Add(Me.Label110)
        Me.GroupBox55.Controls.Add(Me.ComboBox7)
        Me.GroupBox55.Controls.Add(Me.Label111)
        Me.GroupBox55.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox55.TabIndex = 25
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "割引率・適用条件"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(20, 55)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(50, 12)
        Me.Label108.TabIndex = 17
        Me.Label108.Text = "（コメント）"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(111, 20)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(11, 12)
        Me.Label109.TabIndex = 16
        Me.Label109.Text = "%"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(75, 15)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(33, 19)
        Me.TextBox7.TabIndex = 15
        Me.TextBox7.Text = "12.34"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(16, 20)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(41, 12)
        Me.Label110.TabIndex = 13
        Me.Label110.Text = "割引率"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox7.TabIndex = 12
        Me.ComboBox7.Text = "1.なし"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(16, 40)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(53, 12)
        Me.Label111.TabIndex = 11
        Me.Label111.Text = "適用条件"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.Panel85)
    End Sub
End Class
