Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()

        'RadioButton330
        '
        Me.RadioButton330.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(8, 281)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(137, 12)
        Me.Label118.TabIndex = 74
        Me.Label118.Text = "療養体制維持特別加算Ⅱ"
        '
        'Panel83
        '
        Me.Panel83.Controls.Add(Me.RadioButton297)
        Me.Panel83.Controls.Add(Me.RadioButton298)
        Me.Panel83.Controls.Add(Me.RadioButton299)
        Me.Panel83.Location = New System.Drawing.Point(187, 196)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(298, 20)
        Me.Panel83.TabIndex = 113
        '
        'RadioButton297
        '
        Me.RadioButton297.AutoSize = True
        Me.RadioButton297.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton297.Name = "RadioButton297"
        Me.RadioButton297.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton297.TabIndex = 2
        Me.RadioButton297.TabStop = True
        Me.RadioButton297.Tag = "詳細_短期老健_在宅復帰在宅療養支援機能加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton297.Text = "3.加算Ⅱ"
        Me.RadioButton297.UseVisualStyleBackColor = True
        '
        'RadioButton298
        '
        Me.RadioButton298.AutoSize = True
        Me.RadioButton298.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton298.Name = "RadioButton298"
        Me.RadioButton298.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton298.TabIndex = 1
        Me.RadioButton298.TabStop = True
        Me.RadioButton298.Tag = "詳細_短期老健_在宅復帰在宅療養支援機能加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton298.Text = "2.加算Ⅰ"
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
        Me.RadioButton299.Tag = "詳細_短期老健_在宅復帰在宅療養支援機能加算,varchar,50,1.なし"
        Me.RadioButton299.Text = "1.なし"
        Me.RadioButton299.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.RadioButton212)
        Me.Panel26.Controls.Add(Me.RadioButton138)
        Me.Panel26.Controls.Add(Me.RadioButton139)
        Me.Panel26.Controls.Add(Me.RadioButton775)
        Me.Panel26.Controls.Add(Me.RadioButton776)
        Me.Panel26.Controls.Add(Me.RadioButton777)
        Me.Panel26.Location = New System.Drawing.Point(139, 356)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(392, 20)
        Me.Panel26.TabIndex = 109
        '
        'RadioButton212
        '
        Me.RadioButton212.AutoSize = True
        Me.RadioButton212.Location = New System.Drawing.Point(51, 2)
        Me.RadioButton212.Name = "RadioButton212"
        Me.RadioButton212.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton212.TabIndex = 10
        Me.RadioButton212.TabStop = True
        Me.RadioButton212.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton212.Text = "6.加算Ⅰ"
        Me.RadioButton212.UseVisualStyleBackColor = True
        '
        'RadioButton138
        '
        Me.RadioButton138.AutoSize = True
        Me.RadioButton138.Location = New System.Drawing.Point(118, 2)
        Me.RadioButton138.Name = "RadioButton138"
        Me.RadioButton138.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton138.TabIndex = 9
        Me.RadioButton138.TabStop = True
        Me.RadioButton138.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton138.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton138.UseVisualStyleBackColor = True
        '
        'RadioButton139
        '
        Me.RadioButton139.AutoSize = True
        Me.RadioButton139.Location = New System.Drawing.Point(325, 2)
        Me.RadioButton139.Name = "RadioButton139"
        Me.RadioButton139.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton139.TabIndex = 8
        Me.RadioButton139.TabStop = True
        Me.RadioButton139.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton139.Text = "4.加算Ⅴ"
        Me.RadioButton139.UseVisualStyleBackColor = True
        '
        'RadioButton775
        '
        Me.RadioButton775.AutoSize = True
        Me.RadioButton775.Location = New System.Drawing.Point(257, 2)
        Me.RadioButton775.Name = "RadioButton775"
        Me.RadioButton775.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton775.TabIndex = 7
        Me.RadioButton775.TabStop = True
        Me.RadioButton775.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton775.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton775.UseVisualStyleBackColor = True
        '
        'RadioButton776
        '
        Me.RadioButton776.AutoSize = True
        Me.RadioButton776.Location = New System.Drawing.Point(189, 2)
        Me.RadioButton776.Name = "RadioButton776"
        Me.RadioButton776.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton776.TabIndex = 6
        Me.RadioButton776.TabStop = True
        Me.RadioButton776.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton776.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton776.UseVisualStyleBackColor = True
        '
        'RadioButton777
        '
        Me.RadioButton777.AutoSize = True
        Me.RadioButton777.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton777.Name = "RadioButton777"
        Me.RadioButton777.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton777.TabIndex = 5
        Me.RadioButton777.TabStop = True
        Me.RadioButton777.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton777.Text = "1.なし"
        Me.RadioButton777.UseVisualStyleBackColor = True
        '
        'Panel84
        '
        Me.Panel84.Controls.Add(Me.RadioButton300)
        Me.Panel84.Controls.Add(Me.RadioButton301)
        Me.Panel84.Controls.Add(Me.RadioButton302)
        Me.Panel84.Location = New System.Drawing.Point(187, 316)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(298, 20)
        Me.Panel84.TabIndex = 111
        '
        'RadioButton300
        '
        Me.RadioButton300.AutoSize = True
        Me.RadioButton300.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton300.Name = "RadioButton300"
        Me.RadioButton300.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton300.TabIndex = 2
        Me.RadioButton300.TabStop = True
        Me.RadioButton300.Tag = "詳細_短期老健_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton300.Text = "3.加算Ⅱ"
        Me.RadioButton300.UseVisualStyleBackColor = True
        '
        'RadioButton301
        '
        Me.RadioButton301.AutoSize = True
        Me.RadioButton301.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton301.TabIndex = 1
        Me.RadioButton301.TabStop = True
        Me.RadioButton301.Tag = "詳細_短期老健_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton301.Text = "2.加算Ⅰ"
        Me.RadioButton301.UseVisualStyleBackColor = True
        '
        'RadioButton302
        '
        Me.RadioButton302.AutoSize = True
        Me.RadioButton302.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton302.TabIndex = 0
        Me.RadioButton302.TabStop = True
        Me.RadioButton302.Tag = "詳細_短期老健_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton302.Text = "1.なし"
        Me.RadioButton302.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(8, 321)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(107, 12)
        Me.Label106.TabIndex = 110
        Me.Label106.Text = "認知症専門ケア加算"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(8, 201)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(179, 12)
        Me.Label105.TabIndex = 112
        Me.Label105.Text = "在宅復帰・在宅療養支援機能加算"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(8, 360)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(125, 12)
        Me.Label324.TabIndex = 78
        Me.Label324.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel167
        '
        Me.Panel167.Controls.Add(Me.RadioButton132)
        Me.Panel167.Controls.Add(Me.RadioButton23)
        Me.Panel167.Controls.Add(Me.RadioButton24)
        Me.Panel167.Controls.Add(Me.RadioButton25)
        Me.Panel167.Controls.Add(Me.RadioButton26)
        Me.Panel167.Location = New System.Drawing.Point(178, 336)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(351, 20)
        Me.Panel167.TabIndex = 77
        '
        'RadioButton132
        '
        Me.RadioButton132.AutoSize = True
        Me.RadioButton132.Location = New System.Drawing.Point(58, 3)
        Me.RadioButton132.Name = "RadioButton132"
        Me.RadioButton132.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton132.TabIndex = 4
        Me.RadioButton132.TabStop = True
        Me.RadioButton132.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton132.Text = "5.加算Ⅰイ"
        Me.RadioButton132.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(285, 2)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton23.TabIndex = 3
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton23.Text = "4.加算Ⅲ"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton24.TabIndex = 2
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton24.Text = "3.加算Ⅱ"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(137, 3)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton25.TabIndex = 1
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton25.Text = "2.加算Ⅰロ"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton26.Text = "1.なし"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(8, 340)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(138, 12)
        Me.Label262.TabIndex = 76
        Me.Label262.Text = "サービス提供体制強化加算"
        '
        'Panel166
        '
        Me.Panel166.Controls.Add(Me.RadioButton115)
        Me.Panel166.Controls.Add(Me.RadioButton35)
        Me.Panel166.Location = New System.Drawing.Point(187, 176)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(297, 20)
        Me.Panel166.TabIndex = 75
        '
        'RadioButton115
        '
        Me.RadioButton115.AutoSize = True
        Me.RadioButton115.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton115.Name = "RadioButton115"
        Me.RadioButton115.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton115.TabIndex = 1
        Me.RadioButton115.TabStop = True
        Me.RadioButton115.Tag = "詳細_短期老健_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton115.Text = "2.あり"
        Me.RadioButton115.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton35.TabIndex = 0
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "詳細_短期老健_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton35.Text = "1.なし"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(8, 181)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(161, 12)
        Me.Label261.TabIndex = 74
        Me.Label261.Text = "若年性認知症利用者受入加算"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 301)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 12)
        Me.Label49.TabIndex = 60
        Me.Label49.Text = "緊急受入体制"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 221)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "送迎体制"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.RadioButton106)
        Me.Panel27.Controls.Add(Me.RadioButton107)
        Me.Panel27.Location = New System.Drawing.Point(187, 296)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(297, 20)
        Me.Panel27.TabIndex = 61
        '
        'RadioButton106
        '
        Me.RadioButton106.AutoSize = True
        Me.RadioButton106.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton106.Name = "RadioButton106"
        Me.RadioButton106.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton106.TabIndex = 1
        Me.RadioButton106.TabStop = True
        Me.RadioButton106.Tag = "詳細_短期老健_緊急受入体制,varchar,50,2.対応可"
        Me.RadioButton106.Text = "2.対応可"
        Me.RadioButton106.UseVisualStyleBackColor = True
        '
        'RadioButton107
        '
        Me.RadioButton107.AutoSize = True
        Me.RadioButton107.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton107.Name = "RadioButton107"
        Me.RadioButton107.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton107.TabIndex = 0
        Me.RadioButton107.TabStop = True
        Me.RadioButton107.Tag = "詳細_短期老健_緊急受入体制,varchar,50,1.対応不可"
        Me.RadioButton107.Text = "1.対応不可"
        Me.RadioButton107.UseVisualStyleBackColor = True
        '
        'Panel165
        '
        Me.Panel165.Controls.Add(Me.RadioButton42)
        Me.Panel165.Controls.Add(Me.RadioButton43)
        Me.Panel165.Location = New System.Drawing.Point(187, 95)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(297, 20)
        Me.Panel165.TabIndex = 56
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton42.TabIndex = 1
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "詳細_短期老健_夜勤職員配置加算,varchar,50,2.あり"
        Me.RadioButton42.Text = "2.あり"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton43.TabIndex = 0
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "詳細_短期老健_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton43.Text = "1.なし"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.RadioButton122)
        Me.Panel32.Controls.Add(Me.RadioButton123)
        Me.Panel32.Location = New System.Drawing.Point(187, 216)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(297, 20)
        Me.Panel32.TabIndex = 55
        '
        'RadioButton122
        '
        Me.RadioButton122.AutoSize = True
        Me.RadioButton122.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton122.Name = "RadioButton122"
        Me.RadioButton122.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton122.TabIndex = 1
        Me.RadioButton122.TabStop = True
        Me.RadioButton122.Tag = "詳細_短期老健_送迎体制,varchar,50,2.対応可"
        Me.RadioButton122.Text = "2.対応可"
        Me.RadioButton122.UseVisualStyleBackColor = True
        '
        'RadioButton123
        '
        Me.RadioButton123.AutoSize = True
        Me.RadioButton123.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton123.Name = "RadioButton123"
        Me.RadioButton123.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton123.TabIndex = 0
        Me.RadioButton123.TabStop = True
        Me.RadioButton123.Tag = "詳細_短期老健_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton123.Text = "1.対応不可"
        Me.RadioButton123.UseVisualStyleBackColor = True
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(8, 100)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(101, 12)
        Me.Label260.TabIndex = 55
        Me.Label260.Text = "夜勤職員配置加算"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton111)
        Me.Panel12.Controls.Add(Me.RadioButton112)
        Me.Panel12.Controls.Add(Me.RadioButton116)
        Me.Panel12.Location = New System.Drawing.Point(187, 116)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(340, 20)
        Me.Panel12.TabIndex = 71
        '
        'RadioButton111
        '
        Me.RadioButton111.AutoSize = True
        Me.RadioButton111.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton111.TabIndex = 2
        Me.RadioButton111.TabStop = True
        Me.RadioButton111.Tag = "詳細_短期老健_リハビリ提供体制,varchar,50,3.その他"
        Me.RadioButton111.Text = "3.その他"
        Me.RadioButton111.UseVisualStyleBackColor = True
        '
        'RadioButton112
        '
        Me.RadioButton112.AutoSize = True
        Me.RadioButton112.Location = New System.Drawing.Point(133, 3)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton112.TabIndex = 1
        Me.RadioButton112.TabStop = True
        Me.RadioButton112.Tag = "詳細_短期老健_リハビリ提供体制,varchar,50,2.精神科作業療法"
        Me.RadioButton112.Text = "2.精神科作業療法"
        Me.RadioButton112.UseVisualStyleBackColor = True
        '
        'RadioButton116
        '
        Me.RadioButton116.AutoSize = True
        Me.RadioButton116.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton116.Name = "RadioButton116"
        Me.RadioButton116.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton116.TabIndex = 0
        Me.RadioButton116.TabStop = True
        Me.RadioButton116.Tag = "詳細_短期老健_リハビリ提供体制,varchar,50,1.言語聴覚療法"
        Me.RadioButton116.Text = "1.言語聴覚療法"
        Me.RadioButton116.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 12)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "リハビリ提供体制"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RadioButton117)
        Me.Panel13.Controls.Add(Me.RadioButton137)
        Me.Panel13.Location = New System.Drawing.Point(187, 256)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(297, 20)
        Me.Panel13.TabIndex = 73
        '
        'RadioButton117
        '
        Me.RadioButton117.AutoSize = True
        Me.RadioButton117.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton117.Name = "RadioButton117"
        Me.RadioButton117.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton117.TabIndex = 1
        Me.RadioButton117.TabStop = True
        Me.RadioButton117.Tag = "詳細_短期老健_療養体制維持特別加算,varchar,50,2.あり"
        Me.RadioButton117.Text = "2.あり"
        Me.RadioButton117.UseVisualStyleBackColor = True
        '
        'RadioButton137
        '
        Me.RadioButton137.AutoSize = True
        Me.RadioButton137.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton137.Name = "RadioButton137"
        Me.RadioButton137.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton137.TabIndex = 0
        Me.RadioButton137.TabStop = True
        Me.RadioButton137.Tag = "詳細_短期老健_療養体制維持特別加算,varchar,50,1.なし"
        Me.RadioButton137.Text = "1.なし"
        Me.RadioButton137.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 261)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 12)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "療養体制維持特別加算Ⅰ"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.radio短期老健_ユニットケア体制_2)
        Me.Panel25.Controls.Add(Me.radio短期老健_ユニットケア体制_1)
        Me.Panel25.Location = New System.Drawing.Point(187, 75)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(297, 20)
        Me.Panel25.TabIndex = 59
        '
        'radio短期老健_ユニットケア体制_2
        '
        Me.radio短期老健_ユニットケア体制_2.AutoSize = True
        Me.radio短期老健_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio短期老健_ユニットケア体制_2.Name = "radio短期老健_ユニットケア体制_2"
        Me.radio短期老健_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio短期老健_ユニットケア体制_2.TabIndex = 1
        Me.radio短期老健_ユニットケア体制_2.TabStop = True
        Me.radio短期老健_ユニットケア体制_2.Tag = "詳細_短期老健_ユニットケア体制,varchar,50,2.対応可"
        Me.radio短期老健_ユニットケア体制_2.Text = "2.対応可"
        Me.radio短期老健_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio短期老健_ユニットケア体制_1
        '
        Me.radio短期老健_ユニットケア体制_1.AutoSize = True
        Me.radio短期老健_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio短期老健_ユニットケア体制_1.Name = "radio短期老健_ユニットケア体制_1"
        Me.radio短期老健_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio短期老健_ユニットケア体制_1.TabIndex = 0
        Me.radio短期老健_ユニットケア体制_1.TabStop = True
        Me.radio短期老健_ユニットケア体制_1.Tag = "詳細_短期老健_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio短期老健_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio短期老健_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.radio短期老健_認知症ケア加算_2)
        Me.Panel28.Controls.Add(Me.radio短期老健_認知症ケア加算_1)
        Me.Panel28.Location = New System.Drawing.Point(187, 156)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(297, 20)
        Me.Panel28.TabIndex = 57
        '
        'radio短期老健_認知症ケア加算_2
        '
        Me.radio短期老健_認知症ケア加算_2.AutoSize = True
        Me.radio短期老健_認知症ケア加算_2.Location = New System.Drawing.Point(93, 3)
        Me.radio短期老健_認知症ケア加算_2.Name = "radio短期老健_認知症ケア加算_2"
        Me.radio短期老健_認知症ケア加算_2.Size = New System.Drawing.Size(49, 16)
        Me.radio短期老健_認知症ケア加算_2.TabIndex = 1
        Me.radio短期老健_認知症ケア加算_2.TabStop = True
        Me.radio短期老健_認知症ケア加算_2.Tag = "詳細_短期老健_認知症ケア加算,varchar,50,2.あり"
        Me.radio短期老健_認知症ケア加算_2.Text = "2.あり"
        Me.radio短期老健_認知症ケア加算_2.UseVisualStyleBackColor = True
        '
        'radio短期老健_認知症ケア加算_1
        '
        Me.radio短期老健_認知症ケア加算_1.AutoSize = True
        Me.radio短期老健_認知症ケア加算_1.Location = New System.Drawing.Point(3, 3)
        Me.radio短期老健_認知症ケア加算_1.Name = "radio短期老健_認知症ケア加算_1"
        Me.radio短期老健_認知症ケア加算_1.Size = New System.Drawing.Size(50, 16)
        Me.radio短期老健_認知症ケア加算_1.TabIndex = 0
        Me.radio短期老健_認知症ケア加算_1.TabStop = True
        Me.radio短期老健_認知症ケア加算_1.Tag = "詳細_短期老健_認知症ケア加算,varchar,50,1.なし"
        Me.radio短期老健_認知症ケア加算_1.Text = "1.なし"
        Me.radio短期老健_認知症ケア加算_1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton140)
        Me.Panel3.Controls.Add(Me.RadioButton141)
        Me.Panel3.Location = New System.Drawing.Point(187, 236)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(297, 20)
        Me.Panel3.TabIndex = 69
        '
        'RadioButton140
        '
        Me.RadioButton140.AutoSize = True
        Me.RadioButton140.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton140.Name = "RadioButton140"
        Me.RadioButton140.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton140.TabIndex = 1
        Me.RadioButton140.TabStop = True
        Me.RadioButton140.Tag = "詳細_短期老健_特別療養費加算項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton140.Text = "2.薬剤管理指導"
        Me.RadioButton140.UseVisualStyleBackColor = True
        '
        'RadioButton141
        '
        Me.RadioButton141.AutoSize = True
        Me.RadioButton141.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton141.Name = "RadioButton141"
        Me.RadioButton141.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton141.TabIndex = 0
        Me.RadioButton141.TabStop = True
        Me.RadioButton141.Tag = "詳細_短期老健_特別療養費加算項目,varchar,50,1.重症皮膚潰瘍指導管理"
        Me.RadioButton141.Text = "1.重症皮膚潰瘍指導管理"
        Me.RadioButton141.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.RadioButton142)
        Me.Panel30.Controls.Add(Me.RadioButton143)
        Me.Panel30.Location = New System.Drawing.Point(187, 136)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(297, 20)
        Me.Panel30.TabIndex = 56
        '
        'RadioButton142
        '
        Me.RadioButton142.AutoSize = True
        Me.RadioButton142.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton142.Name = "RadioButton142"
        Me.RadioButton142.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton142.TabIndex = 1
        Me.RadioButton142.TabStop = True
        Me.RadioButton142.Tag = "詳細_短期老健_療養食加算,varchar,50,2.あり"
        Me.RadioButton142.Text = "2.あり"
        Me.RadioButton142.UseVisualStyleBackColor = True
        '
        'RadioButton143
        '
        Me.RadioButton143.AutoSize = True
        Me.RadioButton143.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton143.Name = "RadioButton143"
        Me.RadioButton143.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton143.TabIndex = 0
        Me.RadioButton143.TabStop = True
        Me.RadioButton143.Tag = "詳細_短期老健_療養食加算,varchar,50,1.なし"
        Me.RadioButton143.Text = "1.なし"
        Me.RadioButton143.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 241)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 12)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "特別療養費加算項目"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(81, 12)
        Me.Label50.TabIndex = 54
        Me.Label50.Text = "ユニットケア体制"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 161)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(83, 12)
        Me.Label53.TabIndex = 52
        Me.Label53.Text = "認知症ケア加算"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 141)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 12)
        Me.Label54.TabIndex = 51
        Me.Label54.Text = "療養食加算"
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.RadioButton144)
        Me.Panel37.Controls.Add(Me.RadioButton383)
        Me.Panel37.Controls.Add(Me.RadioButton384)
        Me.Panel37.Controls.Add(Me.RadioButton385)
        Me.Panel37.Controls.Add(Me.RadioButton386)
        Me.Panel37.Controls.Add(Me.RadioButton387)
        Me.Panel37.Controls.Add(Me.RadioButton388)
        Me.Panel37.Location = New System.Drawing.Point(178, 35)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(352, 40)
        Me.Panel37.TabIndex = 49
        '
        'RadioButton144
        '
        Me.RadioButton144.AutoSize = True
        Me.RadioButton144.Location = New System.Drawing.Point(183, 22)
        Me.RadioButton144.Name = "RadioButton144"
        Me.RadioButton144.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton144.TabIndex = 8
        Me.RadioButton144.TabStop = True
        Me.RadioButton144.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,7.言語聴覚士"
        Me.RadioButton144.Text = "7.言語聴覚士"
        Me.RadioButton144.UseVisualStyleBackColor = True
        '
        'RadioButton383
        '
        Me.RadioButton383.AutoSize = True
        Me.RadioButton383.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton383.Name = "RadioButton383"
        Me.RadioButton383.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton383.TabIndex = 7
        Me.RadioButton383.TabStop = True
        Me.RadioButton383.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton383.Text = "6.作業療法士"
        Me.RadioButton383.UseVisualStyleBackColor = True
        '
        'RadioButton384
        '
        Me.RadioButton384.AutoSize = True
        Me.RadioButton384.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton384.Name = "RadioButton384"
        Me.RadioButton384.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton384.TabIndex = 6
        Me.RadioButton384.TabStop = True
        Me.RadioButton384.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton384.Text = "5.理学療法士"
        Me.RadioButton384.UseVisualStyleBackColor = True
        '
        'RadioButton385
        '
        Me.RadioButton385.AutoSize = True
        Me.RadioButton385.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton385.Name = "RadioButton385"
        Me.RadioButton385.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton385.TabIndex = 3
        Me.RadioButton385.TabStop = True
        Me.RadioButton385.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton385.Text = "4.介護職員"
        Me.RadioButton385.UseVisualStyleBackColor = True
        '
        'RadioButton386
        '
        Me.RadioButton386.AutoSize = True
        Me.RadioButton386.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton386.Name = "RadioButton386"
        Me.RadioButton386.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton386.TabIndex = 2
        Me.RadioButton386.TabStop = True
        Me.RadioButton386.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton386.Text = "3.看護職員"
        Me.RadioButton386.UseVisualStyleBackColor = True
        '
        'RadioButton387
        '
        Me.RadioButton387.AutoSize = True
        Me.RadioButton387.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton387.Name = "RadioButton387"
        Me.RadioButton387.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton387.TabIndex = 1
        Me.RadioButton387.TabStop = True
        Me.RadioButton387.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,2.医師"
        Me.RadioButton387.Text = "2.医師"
        Me.RadioButton387.UseVisualStyleBackColor = True
        '
        'RadioButton388
        '
        Me.RadioButton388.AutoSize = True
        Me.RadioButton388.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton388.Name = "RadioButton388"
        Me.RadioButton388.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton388.TabIndex = 0
        Me.RadioButton388.TabStop = True
        Me.RadioButton388.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,1.なし"
        Me.RadioButton388.Text = "1.なし"
        Me.RadioButton388.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.RadioButton389)
        Me.Panel38.Controls.Add(Me.RadioButton390)
        Me.Panel38.Location = New System.Drawing.Point(178, 15)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(297, 20)
        Me.Panel38.TabIndex = 9
        '
        'RadioButton389
        '
        Me.RadioButton389.AutoSize = True
        Me.RadioButton389.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton389.Name = "RadioButton389"
        Me.RadioButton389.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton389.TabIndex = 1
        Me.RadioButton389.Tag = "詳細_短期老健_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton389.Text = "6.減算型"
        Me.RadioButton389.UseVisualStyleBackColor = True
        '
        'RadioButton390
        '
        Me.RadioButton390.AutoSize = True
        Me.RadioButton390.Checked = True
        Me.RadioButton390.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton390.Name = "RadioButton390"
        Me.RadioButton390.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton390.TabIndex = 0
        Me.RadioButton390.TabStop = True
        Me.RadioButton390.Tag = "詳細_短期老健_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton390.Text = "1.基準型"
        Me.RadioButton390.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(16, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(148, 12)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "職員の欠員による減算の状況"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(16, 20)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(101, 12)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "夜間勤務条件基準"
        '
        'grp38_短期認知GH
        '
        Me.grp38_短期認知GH.Controls.Add(Me.GroupBox100)
        Me.grp38_短期認知GH.Controls.Add(Me.GroupBox103)
        Me.grp38_短期認知GH.Location = New System.Drawing.Point(6, 6325)
        Me.grp38_短期認知GH.Name = "grp38_短期認知GH"
        Me.grp38_短期認知GH.Size = New System.Drawing.Size(915, 198)
        Me.grp38_短期認知GH.TabIndex = 144
        Me.grp38_短期認知GH.TabStop = False
        Me.grp38_短期認知GH.Text = "38.認知症対応型共同生活介護(短期利用型)"
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.RadioButton608)
        Me.GroupBox100.Controls.Add(Me.RadioButton609)
        Me.GroupBox100.Location = New System.Drawing.Point(19, 20)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Size = New System.Drawing.Size(103, 66)
        Me.GroupBox100.TabIndex = 42
        Me.GroupBox100.TabStop = False
        Me.GroupBox100.Text = "施設区分"
        '
        'RadioButton608
        '
        Me.RadioButton608.AutoSize = True
        Me.RadioButton608.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton608.Name = "RadioButton608"
        Me.RadioButton608.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton608.TabIndex = 4
        Me.RadioButton608.Tag = "詳細_短期痴呆共同_施設区分,varchar,50,2.Ⅱ型"
        Me.RadioButton608.Text = "2.Ⅱ型"
        Me.RadioButton608.UseVisualStyleBackColor = True
        '
        'RadioButton609
        '
        Me.RadioButton609.AutoSize = True
        Me.RadioButton609.Checked = True
        Me.RadioButton609.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton609.Name = "RadioButton609"
        Me.RadioButton609.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton609.TabIndex = 0
        Me.RadioButton609.TabStop = True
        Me.RadioButton609.Tag = "詳細_短期痴呆共同_施設区分,varchar,50,1.Ⅰ型"
        Me.RadioButton609.Text = "1.Ⅰ型"
        Me.RadioButton609.UseVisualStyleBackColor = True
        '
        'GroupBox103
        '
        Me.GroupBox103.Controls.Add(Me.Panel112)
        Me.GroupBox103.Controls.Add(Me.Panel200)
        Me.GroupBox103.Controls.Add(Me.Label341)
        Me.GroupBox103.Controls.Add(Me.Label349)
        Me.GroupBox103.Controls.Add(Me.Panel232)
        Me.GroupBox103.Controls.Add(Me.Label351)
        Me.GroupBox103.Controls.Add(Me.Panel233)
        Me.GroupBox103.Controls.Add(Me.Label352)
        Me.GroupBox103.Controls.Add(Me.Panel234)
        Me.GroupBox103.Controls.Add(Me.Label353)
        Me.GroupBox103.Controls.Add(Me.Panel235)
        Me.GroupBox103.Controls.Add(Me.Panel236)
        Me.GroupBox103.Controls.Add(Me.Label354)
        Me.GroupBox103.Controls.Add(Me.Label355)
        Me.GroupBox103.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Size = New System.Drawing.Size(634, 167)
        Me.GroupBox103.TabIndex = 39
        Me.GroupBox103.TabStop = False
        Me.GroupBox103.Text = "その他該当する体制等"
        '
        'Panel112
        '
        Me.Panel112.Controls.Add(Me.RadioButton211)
        Me.Panel112.Controls.Add(Me.RadioButton586)
        Me.Panel112.Controls.Add(Me.RadioButton587)
        Me.Panel112.Controls.Add(Me.RadioButton588)
        Me.Panel112.Controls.Add(Me.RadioButton589)
        Me.Panel112.Controls.Add(Me.RadioButton590)
        Me.Panel112.Location = New System.Drawing.Point(202, 136)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(427, 20)
        Me.Panel112.TabIndex = 84
        '
        'RadioButton211
        '
        Me.RadioButton211.AutoSize = True
        Me.RadioButton211.Location = New System.Drawing.Point(58, 2)
        Me.RadioButton211.Name = "RadioButton211"
        Me.RadioButton211.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton211.TabIndex = 10
        Me.RadioButton211.TabStop = True
        Me.RadioButton211.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton211.Text = "6.加算Ⅰ"
        Me.RadioButton211.UseVisualStyleBackColor = True
        '
        'RadioButton586
        '
        Me.RadioButton586.AutoSize = True
        Me.RadioButton586.Location = New System.Drawing.Point(130, 2)
        Me.RadioButton586.Name = "RadioButton586"
        Me.RadioButton586.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton586.TabIndex = 9
        Me.RadioButton586.TabStop = True
        Me.RadioButton586.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton586.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton586.UseVisualStyleBackColor = True
        '
        'RadioButton587
        '
        Me.RadioButton587.AutoSize = True
        Me.RadioButton587.Location = New System.Drawing.Point(358, 2)
        Me.RadioButton587.Name = "RadioButton587"
        Me.RadioButton587.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton587.TabIndex = 8
        Me.RadioButton587.TabStop = True
        Me.RadioButton587.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton587.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton587.UseVisualStyleBackColor = True
        '
        'RadioButton588
        '
        Me.RadioButton588.AutoSize = True
        Me.RadioButton588.Location = New System.Drawing.Point(282, 2)
        Me.RadioButton588.Name = "RadioButton588"
        Me.RadioButton588.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton588.TabIndex = 7
        Me.RadioButton588.TabStop = True
        Me.RadioButton588.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton588.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton588.UseVisualStyleBackColor = True
        '
        'RadioButton589
        '
        Me.RadioButton589.AutoSize = True
        Me.RadioButton589.Location = New System.Drawing.Point(206, 2)
        Me.RadioButton589.Name = "RadioButton589"
        Me.RadioButton589.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton589.TabIndex = 6
        Me.RadioButton589.TabStop = True
        Me.RadioButton589.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton589.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton589.UseVisualStyleBackColor = True
        '
        'RadioButton590
        '
        Me.RadioButton590.AutoSize = True
        Me.RadioButton590.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton590.Name = "RadioButton590"
        Me.RadioButton590.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton590.TabIndex = 5
        Me.RadioButton590.TabStop = True
        Me.RadioButton590.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton590.Text = "1.なし"
        Me.RadioButton590.UseVisualStyleBackColor = True
        '
        'Panel200
        '
        Me.Panel200.Controls.Add(Me.RadioButton591)
        Me.Panel200.Controls.Add(Me.RadioButton630)
        Me.Panel200.Controls.Add(Me.RadioButton638)
        Me.Panel200.Controls.Add(Me.RadioButton639)
        Me.Panel200.Controls.Add(Me.RadioButton642)
        Me.Panel200.Location = New System.Drawing.Point(202, 116)
        Me.Panel200.Name = "Panel200"
        Me.Panel200.Size = New System.Drawing.Size(427, 20)
        Me.Panel200.TabIndex = 83
        '
        'RadioButton591
        '
        Me.RadioButton591.AutoSize = True
        Me.RadioButton591.Location = New System.Drawing.Point(92, 2)
        Me.RadioButton591.Name = "RadioButton591"
        Me.RadioButton591.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton591.TabIndex = 4
        Me.RadioButton591.TabStop = True
        Me.RadioButton591.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton591.Text = "5.加算Ⅰイ"
        Me.RadioButton591.UseVisualStyleBackColor = True
        '
        'RadioButton630
        '
        Me.RadioButton630.AutoSize = True
        Me.RadioButton630.Location = New System.Drawing.Point(362, 3)
        Me.RadioButton630.Name = "RadioButton630"
        Me.RadioButton630.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton630.TabIndex = 3
        Me.RadioButton630.TabStop = True
        Me.RadioButton630.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton630.Text = "4.加算Ⅲ"
        Me.RadioButton630.UseVisualStyleBackColor = True
        '
        'RadioButton638
        '
        Me.RadioButton638.AutoSize = True
        Me.RadioButton638.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton638.Name = "RadioButton638"
        Me.RadioButton638.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton638.TabIndex = 2
        Me.RadioButton638.TabStop = True
        Me.RadioButton638.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton638.Text = "3.加算Ⅱ"
        Me.RadioButton638.UseVisualStyleBackColor = True
        '
        'RadioButton639
        '
        Me.RadioButton639.AutoSize = True
        Me.RadioButton639.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton639.Name = "RadioButton639"
        Me.RadioButton639.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton639.TabIndex = 1
        Me.RadioButton639.TabStop = True
        Me.RadioButton639.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton639.Text = "2.加算Ⅰロ"
        Me.RadioButton639.UseVisualStyleBackColor = True
        '
        'RadioButton642
        '
        Me.RadioButton642.AutoSize = True
        Me.RadioButton642.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton642.Name = "RadioButton642"
        Me.RadioButton642.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton642.TabIndex = 0
        Me.RadioButton642.TabStop = True
        Me.RadioButton642.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton642.Text = "1.なし"
        Me.RadioButton642.UseVisualStyleBackColor = True
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(18, 143)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(125, 12)
        Me.Label341.TabIndex = 78
        Me.Label341.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(17, 123)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(138, 12)
        Me.Label349.TabIndex = 66
        Me.Label349.Text = "サービス提供体制強化加算"
        '
        'Panel232
        '
        Me.Panel232.Controls.Add(Me.RadioButton738)
        Me.Panel232.Controls.Add(Me.RadioButton661)
        Me.Panel232.Controls.Add(Me.RadioButton662)
        Me.Panel232.Location = New System.Drawing.Point(202, 54)
        Me.Panel232.Name = "Panel232"
        Me.Panel232.Size = New System.Drawing.Size(361, 21)
        Me.Panel232.TabIndex = 63
        '
        'RadioButton738
        '
        Me.RadioButton738.AutoSize = True
        Me.RadioButton738.Location = New System.Drawing.Point(183, 4)
        Me.RadioButton738.Name = "RadioButton738"
        Me.RadioButton738.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton738.TabIndex = 2
        Me.RadioButton738.TabStop = True
        Me.RadioButton738.Tag = "詳細_短期痴呆共同_夜間支援体制加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton738.Text = "3.加算Ⅱ"
        Me.RadioButton738.UseVisualStyleBackColor = True
        '
        'RadioButton661
        '
        Me.RadioButton661.AutoSize = True
        Me.RadioButton661.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton661.Name = "RadioButton661"
        Me.RadioButton661.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton661.TabIndex = 1
        Me.RadioButton661.TabStop = True
        Me.RadioButton661.Tag = "詳細_短期痴呆共同_夜間支援体制加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton661.Text = "2.加算Ⅰ"
        Me.RadioButton661.UseVisualStyleBackColor = True
        '
        'RadioButton662
        '
        Me.RadioButton662.AutoSize = True
        Me.RadioButton662.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton662.Name = "RadioButton662"
        Me.RadioButton662.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton662.TabIndex = 0
        Me.RadioButton662.TabStop = True
        Me.RadioButton662.Tag = "詳細_短期痴呆共同_夜間支援体制加算,varchar,50,1.なし"
        Me.RadioButton662.Text = "1.なし"
        Me.RadioButton662.UseVisualStyleBackColor = True
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(16, 60)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(101, 12)
        Me.Label351.TabIndex = 62
        Me.Label351.Text = "夜間支援体制加算"
        '
        'Panel233
        '
        Me.Panel233.Controls.Add(Me.RadioButton663)
        Me.Panel233.Controls.Add(Me.RadioButton664)
        Me.Panel233.Location = New System.Drawing.Point(202, 75)
        Me.Panel233.Name = "Panel233"
        Me.Panel233.Size = New System.Drawing.Size(360, 21)
        Me.Panel233.TabIndex = 61
        '
        'RadioButton663
        '
        Me.RadioButton663.AutoSize = True
        Me.RadioButton663.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton663.Name = "RadioButton663"
        Me.RadioButton663.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton663.TabIndex = 1
        Me.RadioButton663.TabStop = True
        Me.RadioButton663.Tag = "詳細_短期痴呆共同_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton663.Text = "2.あり"
        Me.RadioButton663.UseVisualStyleBackColor = True
    End Sub

End Class
