Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        '
        'RadioButton339
        '
        Me.RadioButton339.Size = New System.Drawing.Size(139, 28)
        Me.RadioButton339.TabIndex = 10
        Me.RadioButton339.TabStop = True
        Me.RadioButton339.Tag = "詳細_特定施設_施設区分,varchar,50,4.高齢者専用賃貸住宅"
        Me.RadioButton339.Text = "4.高齢者専用賃貸住宅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（介護専用型）"
        Me.RadioButton339.UseVisualStyleBackColor = True
        '
        'RadioButton340
        '
        Me.RadioButton340.AutoSize = True
        Me.RadioButton340.Location = New System.Drawing.Point(8, 84)
        Me.RadioButton340.Name = "RadioButton340"
        Me.RadioButton340.Size = New System.Drawing.Size(119, 28)
        Me.RadioButton340.TabIndex = 9
        Me.RadioButton340.TabStop = True
        Me.RadioButton340.Tag = "詳細_特定施設_施設区分,varchar,50,3.養護老人ホーム"
        Me.RadioButton340.Text = "3.養護老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（介護専用型）"
        Me.RadioButton340.UseVisualStyleBackColor = True
        '
        'RadioButton341
        '
        Me.RadioButton341.AutoSize = True
        Me.RadioButton341.Location = New System.Drawing.Point(8, 51)
        Me.RadioButton341.Name = "RadioButton341"
        Me.RadioButton341.Size = New System.Drawing.Size(119, 28)
        Me.RadioButton341.TabIndex = 4
        Me.RadioButton341.TabStop = True
        Me.RadioButton341.Tag = "詳細_特定施設_施設区分,varchar,50,2.経費老人ホーム"
        Me.RadioButton341.Text = "2.軽費老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（介護専用型）"
        Me.RadioButton341.UseVisualStyleBackColor = True
        '
        'RadioButton342
        '
        Me.RadioButton342.AutoSize = True
        Me.RadioButton342.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton342.Name = "RadioButton342"
        Me.RadioButton342.Size = New System.Drawing.Size(119, 28)
        Me.RadioButton342.TabIndex = 0
        Me.RadioButton342.TabStop = True
        Me.RadioButton342.Tag = "詳細_特定施設_施設区分,varchar,50,1.有料老人ホーム"
        Me.RadioButton342.Text = "1.有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（介護専用型）"
        Me.RadioButton342.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Panel92)
        Me.GroupBox40.Controls.Add(Me.Label114)
        Me.GroupBox40.Controls.Add(Me.Panel58)
        Me.GroupBox40.Controls.Add(Me.Label76)
        Me.GroupBox40.Controls.Add(Me.Panel56)
        Me.GroupBox40.Controls.Add(Me.Label67)
        Me.GroupBox40.Controls.Add(Me.Panel45)
        Me.GroupBox40.Controls.Add(Me.Label52)
        Me.GroupBox40.Controls.Add(Me.Label182)
        Me.GroupBox40.Controls.Add(Me.Panel214)
        Me.GroupBox40.Controls.Add(Me.Panel230)
        Me.GroupBox40.Controls.Add(Me.Label183)
        Me.GroupBox40.Controls.Add(Me.Panel231)
        Me.GroupBox40.Controls.Add(Me.Label184)
        Me.GroupBox40.Controls.Add(Me.Panel216)
        Me.GroupBox40.Controls.Add(Me.Label334)
        Me.GroupBox40.Controls.Add(Me.Panel150)
        Me.GroupBox40.Controls.Add(Me.Label246)
        Me.GroupBox40.Controls.Add(Me.Panel139)
        Me.GroupBox40.Controls.Add(Me.Panel144)
        Me.GroupBox40.Controls.Add(Me.Label235)
        Me.GroupBox40.Controls.Add(Me.Label240)
        Me.GroupBox40.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(634, 253)
        Me.GroupBox40.TabIndex = 39
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "その他該当する体制等"
        '
        'Panel92
        '
        Me.Panel92.Controls.Add(Me.RadioButton239)
        Me.Panel92.Controls.Add(Me.RadioButton318)
        Me.Panel92.Location = New System.Drawing.Point(199, 74)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(347, 20)
        Me.Panel92.TabIndex = 124
        '
        'RadioButton239
        '
        Me.RadioButton239.AutoSize = True
        Me.RadioButton239.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton239.Name = "RadioButton239"
        Me.RadioButton239.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton239.TabIndex = 1
        Me.RadioButton239.Tag = "詳細_特定施設_生活機能向上連携加算,varchar,25,2.あり"
        Me.RadioButton239.Text = "2.あり"
        Me.RadioButton239.UseVisualStyleBackColor = True
        '
        'RadioButton318
        '
        Me.RadioButton318.AutoSize = True
        Me.RadioButton318.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton318.Name = "RadioButton318"
        Me.RadioButton318.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton318.TabIndex = 0
        Me.RadioButton318.Tag = "詳細_特定施設_生活機能向上連携加算,varchar,25,1.なし"
        Me.RadioButton318.Text = "1.なし"
        Me.RadioButton318.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(15, 78)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(125, 12)
        Me.Label114.TabIndex = 123
        Me.Label114.Text = "生活機能向上連携加算"
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.RadioButton235)
        Me.Panel58.Controls.Add(Me.RadioButton238)
        Me.Panel58.Location = New System.Drawing.Point(199, 134)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(347, 20)
        Me.Panel58.TabIndex = 122
        '
        'RadioButton235
        '
        Me.RadioButton235.AutoSize = True
        Me.RadioButton235.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton235.Name = "RadioButton235"
        Me.RadioButton235.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton235.TabIndex = 1
        Me.RadioButton235.Tag = "詳細_特定施設_若年性認知症入居者受入加算,varchar,25,2.あり"
        Me.RadioButton235.Text = "2.あり"
        Me.RadioButton235.UseVisualStyleBackColor = True
        '
        'RadioButton238
        '
        Me.RadioButton238.AutoSize = True
        Me.RadioButton238.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton238.Name = "RadioButton238"
        Me.RadioButton238.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton238.TabIndex = 0
        Me.RadioButton238.Tag = "詳細_特定施設_若年性認知症入居者受入加算,varchar,25,1.なし"
        Me.RadioButton238.Text = "1.なし"
        Me.RadioButton238.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(16, 138)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(161, 12)
        Me.Label76.TabIndex = 121
        Me.Label76.Text = "若年性認知症入居者受入加算"
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.RadioButton233)
        Me.Panel56.Controls.Add(Me.RadioButton234)
        Me.Panel56.Location = New System.Drawing.Point(199, 54)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(347, 20)
        Me.Panel56.TabIndex = 120
        '
        'RadioButton233
        '
        Me.RadioButton233.AutoSize = True
        Me.RadioButton233.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton233.Name = "RadioButton233"
        Me.RadioButton233.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton233.TabIndex = 1
        Me.RadioButton233.Tag = "詳細_特定施設_入居継続支援加算,varchar,25,2.あり"
        Me.RadioButton233.Text = "2.あり"
        Me.RadioButton233.UseVisualStyleBackColor = True
        '
        'RadioButton234
        '
        Me.RadioButton234.AutoSize = True
        Me.RadioButton234.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton234.Name = "RadioButton234"
        Me.RadioButton234.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton234.TabIndex = 0
        Me.RadioButton234.Tag = "詳細_特定施設_入居継続支援加算,varchar,25,1.なし"
        Me.RadioButton234.Text = "1.なし"
        Me.RadioButton234.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(16, 59)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(101, 12)
        Me.Label67.TabIndex = 119
        Me.Label67.Text = "入居継続支援加算"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.RadioButton231)
        Me.Panel45.Controls.Add(Me.RadioButton232)
        Me.Panel45.Location = New System.Drawing.Point(199, 35)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(347, 20)
        Me.Panel45.TabIndex = 118
        '
        'RadioButton231
        '
        Me.RadioButton231.AutoSize = True
        Me.RadioButton231.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton231.Name = "RadioButton231"
        Me.RadioButton231.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton231.TabIndex = 1
        Me.RadioButton231.Tag = "詳細_特定施設_身体拘束廃止取組の有無,varchar,25,2.基準型"
        Me.RadioButton231.Text = "2.基準型"
        Me.RadioButton231.UseVisualStyleBackColor = True
        '
        'RadioButton232
        '
        Me.RadioButton232.AutoSize = True
        Me.RadioButton232.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton232.Name = "RadioButton232"
        Me.RadioButton232.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton232.TabIndex = 0
        Me.RadioButton232.Tag = "詳細_特定施設_身体拘束廃止取組の有無,varchar,25,1.減算型"
        Me.RadioButton232.Text = "1.減算型"
        Me.RadioButton232.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(16, 40)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(135, 12)
        Me.Label52.TabIndex = 117
        Me.Label52.Text = "身体拘束廃止取組の有無"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(15, 198)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(138, 12)
        Me.Label182.TabIndex = 116
        Me.Label182.Text = "サービス提供体制強化加算"
        '
        'Panel214
        '
        Me.Panel214.Controls.Add(Me.RadioButton592)
        Me.Panel214.Controls.Add(Me.RadioButton593)
        Me.Panel214.Controls.Add(Me.RadioButton594)
        Me.Panel214.Controls.Add(Me.RadioButton595)
        Me.Panel214.Controls.Add(Me.RadioButton708)
        Me.Panel214.Location = New System.Drawing.Point(199, 193)
        Me.Panel214.Name = "Panel214"
        Me.Panel214.Size = New System.Drawing.Size(429, 20)
        Me.Panel214.TabIndex = 115
        '
        'RadioButton592
        '
        Me.RadioButton592.AutoSize = True
        Me.RadioButton592.Location = New System.Drawing.Point(92, 3)
        Me.RadioButton592.Name = "RadioButton592"
        Me.RadioButton592.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton592.TabIndex = 9
        Me.RadioButton592.TabStop = True
        Me.RadioButton592.Tag = "詳細_特定施設_サービス提供体制強化加算,varchar,10,2.加算Ⅰイ"
        Me.RadioButton592.Text = "2.加算Ⅰイ"
        Me.RadioButton592.UseVisualStyleBackColor = True
        '
        'RadioButton593
        '
        Me.RadioButton593.AutoSize = True
        Me.RadioButton593.Location = New System.Drawing.Point(363, 4)
        Me.RadioButton593.Name = "RadioButton593"
        Me.RadioButton593.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton593.TabIndex = 8
        Me.RadioButton593.TabStop = True
        Me.RadioButton593.Tag = "詳細_特定施設_サービス提供体制強化加算,varchar,10,5.加算Ⅲ"
        Me.RadioButton593.Text = "5.加算Ⅲ"
        Me.RadioButton593.UseVisualStyleBackColor = True
        '
        'RadioButton594
        '
        Me.RadioButton594.AutoSize = True
        Me.RadioButton594.Location = New System.Drawing.Point(274, 4)
        Me.RadioButton594.Name = "RadioButton594"
        Me.RadioButton594.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton594.TabIndex = 7
        Me.RadioButton594.TabStop = True
        Me.RadioButton594.Tag = "詳細_特定施設_サービス提供体制強化加算,varchar,10,4.加算Ⅱ"
        Me.RadioButton594.Text = "4.加算Ⅱ"
        Me.RadioButton594.UseVisualStyleBackColor = True
        '
        'RadioButton595
        '
        Me.RadioButton595.AutoSize = True
        Me.RadioButton595.Location = New System.Drawing.Point(183, 4)
        Me.RadioButton595.Name = "RadioButton595"
        Me.RadioButton595.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton595.TabIndex = 6
        Me.RadioButton595.TabStop = True
        Me.RadioButton595.Tag = "詳細_特定施設_サービス提供体制強化加算,varchar,10,3.加算Ⅰロ"
        Me.RadioButton595.Text = "3.加算Ⅰロ"
        Me.RadioButton595.UseVisualStyleBackColor = True
        '
        'RadioButton708
        '
        Me.RadioButton708.AutoSize = True
        Me.RadioButton708.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton708.Name = "RadioButton708"
        Me.RadioButton708.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton708.TabIndex = 5
        Me.RadioButton708.TabStop = True
        Me.RadioButton708.Tag = "詳細_特定施設_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton708.Text = "1.なし"
        Me.RadioButton708.UseVisualStyleBackColor = True
        '
        'Panel230
        '
        Me.Panel230.Controls.Add(Me.RadioButton709)
        Me.Panel230.Controls.Add(Me.RadioButton710)
        Me.Panel230.Controls.Add(Me.RadioButton711)
        Me.Panel230.Location = New System.Drawing.Point(199, 173)
        Me.Panel230.Name = "Panel230"
        Me.Panel230.Size = New System.Drawing.Size(347, 20)
        Me.Panel230.TabIndex = 114
        '
        'RadioButton709
        '
        Me.RadioButton709.AutoSize = True
        Me.RadioButton709.Location = New System.Drawing.Point(184, 3)
        Me.RadioButton709.Name = "RadioButton709"
        Me.RadioButton709.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton709.TabIndex = 7
        Me.RadioButton709.TabStop = True
        Me.RadioButton709.Tag = "詳細_特定施設_認知症専門ケア加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton709.Text = "3.加算Ⅱ"
        Me.RadioButton709.UseVisualStyleBackColor = True
        '
        'RadioButton710
        '
        Me.RadioButton710.AutoSize = True
        Me.RadioButton710.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton710.Name = "RadioButton710"
        Me.RadioButton710.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton710.TabIndex = 6
        Me.RadioButton710.TabStop = True
        Me.RadioButton710.Tag = "詳細_特定施設_認知症専門ケア加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton710.Text = "2.加算Ⅰ"
        Me.RadioButton710.UseVisualStyleBackColor = True
        '
        'RadioButton711
        '
        Me.RadioButton711.AutoSize = True
        Me.RadioButton711.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton711.Name = "RadioButton711"
        Me.RadioButton711.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton711.TabIndex = 5
        Me.RadioButton711.TabStop = True
        Me.RadioButton711.Tag = "詳細_特定施設_認知症専門ケア加算,varchar,10,1.なし"
        Me.RadioButton711.Text = "1.なし"
        Me.RadioButton711.UseVisualStyleBackColor = True
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(16, 178)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(107, 12)
        Me.Label183.TabIndex = 113
        Me.Label183.Text = "認知症専門ケア加算"
        '
        'Panel231
        '
        Me.Panel231.Controls.Add(Me.RadioButton209)
        Me.Panel231.Controls.Add(Me.RadioButton712)
        Me.Panel231.Controls.Add(Me.RadioButton713)
        Me.Panel231.Controls.Add(Me.RadioButton714)
        Me.Panel231.Controls.Add(Me.RadioButton715)
        Me.Panel231.Controls.Add(Me.RadioButton716)
        Me.Panel231.Location = New System.Drawing.Point(199, 215)
        Me.Panel231.Name = "Panel231"
        Me.Panel231.Size = New System.Drawing.Size(428, 20)
        Me.Panel231.TabIndex = 112
        '
        'RadioButton209
        '
        Me.RadioButton209.AutoSize = True
        Me.RadioButton209.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton209.Name = "RadioButton209"
        Me.RadioButton209.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton209.TabIndex = 10
        Me.RadioButton209.TabStop = True
        Me.RadioButton209.Tag = "詳細_特定施設_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton209.Text = "6.加算Ⅰ"
        Me.RadioButton209.UseVisualStyleBackColor = True
        '
        'RadioButton712
        '
        Me.RadioButton712.AutoSize = True
        Me.RadioButton712.Location = New System.Drawing.Point(132, 3)
        Me.RadioButton712.Name = "RadioButton712"
        Me.RadioButton712.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton712.TabIndex = 9
        Me.RadioButton712.TabStop = True
        Me.RadioButton712.Tag = "詳細_特定施設_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton712.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton712.UseVisualStyleBackColor = True
        '
        'RadioButton713
        '
        Me.RadioButton713.AutoSize = True
        Me.RadioButton713.Location = New System.Drawing.Point(363, 3)
        Me.RadioButton713.Name = "RadioButton713"
        Me.RadioButton713.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton713.TabIndex = 8
        Me.RadioButton713.TabStop = True
        Me.RadioButton713.Tag = "詳細_特定施設_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton713.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton713.UseVisualStyleBackColor = True
        '
        'RadioButton714
        '
        Me.RadioButton714.AutoSize = True
        Me.RadioButton714.Location = New System.Drawing.Point(286, 3)
        Me.RadioButton714.Name = "RadioButton714"
        Me.RadioButton714.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton714.TabIndex = 7
        Me.RadioButton714.TabStop = True
        Me.RadioButton714.Tag = "詳細_特定施設_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton714.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton714.UseVisualStyleBackColor = True
        '
        'RadioButton715
        '
        Me.RadioButton715.AutoSize = True
        Me.RadioButton715.Location = New System.Drawing.Point(209, 3)
        Me.RadioButton715.Name = "RadioButton715"
        Me.RadioButton715.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton715.TabIndex = 6
        Me.RadioButton715.TabStop = True
        Me.RadioButton715.Tag = "詳細_特定施設_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton715.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton715.UseVisualStyleBackColor = True
        '
        'RadioButton716
        '
        Me.RadioButton716.AutoSize = True
        Me.RadioButton716.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton716.Name = "RadioButton716"
        Me.RadioButton716.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton716.TabIndex = 5
        Me.RadioButton716.TabStop = True
        Me.RadioButton716.Tag = "詳細_特定施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton716.Text = "1.なし"
        Me.RadioButton716.UseVisualStyleBackColor = True
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(15, 218)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(125, 12)
        Me.Label184.TabIndex = 111
        Me.Label184.Text = "介護職員処遇改善加算"
        '
        'Panel216
        '
        Me.Panel216.Controls.Add(Me.RadioButton600)
        Me.Panel216.Controls.Add(Me.RadioButton601)
        Me.Panel216.Location = New System.Drawing.Point(199, 154)
        Me.Panel216.Name = "Panel216"
        Me.Panel216.Size = New System.Drawing.Size(347, 20)
        Me.Panel216.TabIndex = 83
        '
        'RadioButton600
        '
        Me.RadioButton600.AutoSize = True
        Me.RadioButton600.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton600.Name = "RadioButton600"
        Me.RadioButton600.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton600.TabIndex = 1
        Me.RadioButton600.Tag = "詳細_特定施設_看取り介護加算,varchar,25,2.あり"
        Me.RadioButton600.Text = "2.あり"
        Me.RadioButton600.UseVisualStyleBackColor = True
        '
        'RadioButton601
        '
        Me.RadioButton601.AutoSize = True
        Me.RadioButton601.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton601.Name = "RadioButton601"
        Me.RadioButton601.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton601.TabIndex = 0
        Me.RadioButton601.Tag = "詳細_特定施設_看取り介護加算,varchar,25,1.なし"
        Me.RadioButton601.Text = "1.なし"
        Me.RadioButton601.UseVisualStyleBackColor = True
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(16, 158)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(85, 12)
        Me.Label334.TabIndex = 82
        Me.Label334.Text = "看取り介護加算"
        '
        'Panel150
        '
        Me.Panel150.Controls.Add(Me.RadioButton154)
        Me.Panel150.Controls.Add(Me.RadioButton155)
        Me.Panel150.Location = New System.Drawing.Point(199, 94)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(347, 20)
        Me.Panel150.TabIndex = 51
        '
        'RadioButton154
        '
        Me.RadioButton154.AutoSize = True
        Me.RadioButton154.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton154.Name = "RadioButton154"
        Me.RadioButton154.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton154.TabIndex = 1
        Me.RadioButton154.Tag = "詳細_特定施設_機能訓練体制,varchar,25,2.あり"
        Me.RadioButton154.Text = "2.あり"
        Me.RadioButton154.UseVisualStyleBackColor = True
        '
        'RadioButton155
        '
        Me.RadioButton155.AutoSize = True
        Me.RadioButton155.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton155.Name = "RadioButton155"
        Me.RadioButton155.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton155.TabIndex = 0
        Me.RadioButton155.Tag = "詳細_特定施設_機能訓練体制,varchar,25,1.なし"
        Me.RadioButton155.Text = "1.なし"
        Me.RadioButton155.UseVisualStyleBackColor = True
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(16, 99)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(101, 12)
        Me.Label246.TabIndex = 50
        Me.Label246.Text = "個別機能訓練体制"
        '
        'Panel139
        '
        Me.Panel139.Controls.Add(Me.RadioButton338)
        Me.Panel139.Controls.Add(Me.RadioButton113)
        Me.Panel139.Controls.Add(Me.RadioButton114)
        Me.Panel139.Location = New System.Drawing.Point(199, 14)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(347, 21)
        Me.Panel139.TabIndex = 49
        '
        'RadioButton338
        '
        Me.RadioButton338.AutoSize = True
        Me.RadioButton338.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton338.Name = "RadioButton338"
        Me.RadioButton338.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton338.TabIndex = 2
        Me.RadioButton338.TabStop = True
        Me.RadioButton338.Tag = "詳細_H15_特定施設_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton338.Text = "3.介護職員"
        Me.RadioButton338.UseVisualStyleBackColor = True
        '
        'RadioButton113
        '
        Me.RadioButton113.AutoSize = True
        Me.RadioButton113.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton113.Name = "RadioButton113"
        Me.RadioButton113.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton113.TabIndex = 1
        Me.RadioButton113.TabStop = True
        Me.RadioButton113.Tag = "詳細_H15_特定施設_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton113.Text = "2.看護職員"
        Me.RadioButton113.UseVisualStyleBackColor = True
        '
        'RadioButton114
        '
        Me.RadioButton114.AutoSize = True
        Me.RadioButton114.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton114.Name = "RadioButton114"
        Me.RadioButton114.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton114.TabIndex = 0
        Me.RadioButton114.TabStop = True
        Me.RadioButton114.Tag = "詳細_H15_特定施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton114.Text = "1.なし"
        Me.RadioButton114.UseVisualStyleBackColor = True
        '
        'Panel144
        '
        Me.Panel144.Controls.Add(Me.RadioButton147)
        Me.Panel144.Controls.Add(Me.RadioButton148)
        Me.Panel144.Location = New System.Drawing.Point(199, 114)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(347, 20)
        Me.Panel144.TabIndex = 9
        '
        'RadioButton147
        '
        Me.RadioButton147.AutoSize = True
        Me.RadioButton147.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton147.Name = "RadioButton147"
        Me.RadioButton147.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton147.TabIndex = 1
        Me.RadioButton147.Tag = "詳細_特定施設_夜間看護体制,varchar,25,2.対応可"
        Me.RadioButton147.Text = "2.対応可"
        Me.RadioButton147.UseVisualStyleBackColor = True
        '
        'RadioButton148
        '
        Me.RadioButton148.AutoSize = True
        Me.RadioButton148.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton148.Name = "RadioButton148"
        Me.RadioButton148.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton148.TabIndex = 0
        Me.RadioButton148.Tag = "詳細_特定施設_夜間看護体制,varchar,25,1.対応不可"
        Me.RadioButton148.Text = "1.対応不可"
        Me.RadioButton148.UseVisualStyleBackColor = True
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(16, 19)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(148, 12)
        Me.Label235.TabIndex = 2
        Me.Label235.Text = "職員の欠員による減算の状況"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(16, 119)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(77, 12)
        Me.Label240.TabIndex = 1
        Me.Label240.Text = "夜間看護体制"
        '
        'grp37_介護予防認知症GH
        '
        Me.grp37_介護予防認知症GH.Controls.Add(Me.GroupBox3)
        Me.grp37_介護予防認知症GH.Controls.Add(Me.GroupBox92)
        Me.grp37_介護予防認知症GH.Controls.Add(Me.GroupBox36)
        Me.grp37_介護予防認知症GH.Location = New System.Drawing.Point(5, 5625)
        Me.grp37_介護予防認知症GH.Name = "grp37_介護予防認知症GH"
        Me.grp37_介護予防認知症GH.Size = New System.Drawing.Size(915, 296)
        Me.grp37_介護予防認知症GH.TabIndex = 128
        Me.grp37_介護予防認知症GH.TabStop = False
        Me.grp37_介護予防認知症GH.Text = "37.介護予防認知症対応型共同生活介護"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel99)
        Me.GroupBox3.Controls.Add(Me.Label121)
        Me.GroupBox3.Location = New System.Drawing.Point(272, 231)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(616, 53)
        Me.GroupBox3.TabIndex = 208
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "その他"
        '
        'Panel99
        '
        Me.Panel99.Controls.Add(Me.rb37_口腔衛生管理体制加算_2)
        Me.Panel99.Controls.Add(Me.rb37_口腔衛生管理体制加算_1)
        Me.Panel99.Location = New System.Drawing.Point(203, 19)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(297, 20)
        Me.Panel99.TabIndex = 112
        '
        'rb37_口腔衛生管理体制加算_2
        '
        Me.rb37_口腔衛生管理体制加算_2.AutoSize = True
        Me.rb37_口腔衛生管理体制加算_2.Location = New System.Drawing.Point(96, 3)
        Me.rb37_口腔衛生管理体制加算_2.Name = "rb37_口腔衛生管理体制加算_2"
        Me.rb37_口腔衛生管理体制加算_2.Size = New System.Drawing.Size(49, 16)
        Me.rb37_口腔衛生管理体制加算_2.TabIndex = 1
        Me.rb37_口腔衛生管理体制加算_2.TabStop = True
        Me.rb37_口腔衛生管理体制加算_2.Tag = "詳細_介護予防痴呆共同_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.rb37_口腔衛生管理体制加算_2.Text = "2.あり"
        Me.rb37_口腔衛生管理体制加算_2.UseVisualStyleBackColor = True
        '
        'rb37_口腔衛生管理体制加算_1
        '
        Me.rb37_口腔衛生管理体制加算_1.AutoSize = True
        Me.rb37_口腔衛生管理体制加算_1.Location = New System.Drawing.Point(3, 3)
        Me.rb37_口腔衛生管理体制加算_1.Name = "rb37_口腔衛生管理体制加算_1"
        Me.rb37_口腔衛生管理体制加算_1.Size = New System.Drawing.Size(50, 16)
        Me.rb37_口腔衛生管理体制加算_1.TabIndex = 0
        Me.rb37_口腔衛生管理体制加算_1.TabStop = True
        Me.rb37_口腔衛生管理体制加算_1.Tag = "詳細_介護予防痴呆共同_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.rb37_口腔衛生管理体制加算_1.Text = "1.なし"
        Me.rb37_口腔衛生管理体制加算_1.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(16, 24)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(125, 12)
        Me.Label121.TabIndex = 111
        Me.Label121.Text = "口腔衛生管理体制加算"
        '
        'GroupBox92
        '
        Me.GroupBox92.Controls.Add(Me.RadioButton582)
        Me.GroupBox92.Controls.Add(Me.RadioButton583)
        Me.GroupBox92.Location = New System.Drawing.Point(18, 18)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.Size = New System.Drawing.Size(103, 66)
        Me.GroupBox92.TabIndex = 43
        Me.GroupBox92.TabStop = False
        Me.GroupBox92.Text = "施設区分"
        '
        'RadioButton582
        '
        Me.RadioButton582.AutoSize = True
        Me.RadioButton582.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton582.Name = "RadioButton582"
        Me.RadioButton582.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton582.TabIndex = 4
        Me.RadioButton582.Tag = "詳細_介護予防痴呆共同_施設区分,varchar,50,2.Ⅱ型"
        Me.RadioButton582.Text = "2.Ⅱ型"
        Me.RadioButton582.UseVisualStyleBackColor = True
        '
        'RadioButton583
        '
        Me.RadioButton583.AutoSize = True
        Me.RadioButton583.Checked = True
        Me.RadioButton583.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton583.Name = "RadioButton583"
        Me.RadioButton583.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton583.TabIndex = 0
        Me.RadioButton583.TabStop = True
        Me.RadioButton583.Tag = "詳細_介護予防痴呆共同_施設区分,varchar,50,1.Ⅰ型"
        Me.RadioButton583.Text = "1.Ⅰ型"
        Me.RadioButton583.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Panel31)
        Me.GroupBox36.Controls.Add(Me.Label44)
        Me.GroupBox36.Controls.Add(Me.Panel41)
        Me.GroupBox36.Controls.Add(Me.Label51)
        Me.GroupBox36.Controls.Add(Me.Panel9)
        Me.GroupBox36.Controls.Add(Me.Panel111)
        Me.GroupBox36.Controls.Add(Me.Label330)
        Me.GroupBox36.Controls.Add(Me.Panel140)
        Me.GroupBox36.Controls.Add(Me.Label236)
        Me.GroupBox36.Controls.Add(Me.Label23)
        Me.GroupBox36.Controls.Add(Me.Panel10)
        Me.GroupBox36.Controls.Add(Me.Label24)
        Me.GroupBox36.Controls.Add(Me.Panel11)
        Me.GroupBox36.Controls.Add(Me.Label25)
        Me.GroupBox36.Controls.Add(Me.Panel15)
        Me.GroupBox36.Controls.Add(Me.Label26)
        Me.GroupBox36.Controls.Add(Me.Panel141)
        Me.GroupBox36.Controls.Add(Me.Label237)
        Me.GroupBox36.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(634, 206)
        Me.GroupBox36.TabIndex = 39
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "その他該当する体制等"
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.RadioButton219)
        Me.Panel31.Controls.Add(Me.RadioButton220)
        Me.Panel31.Location = New System.Drawing.Point(202, 117)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(297, 20)
        Me.Panel31.TabIndex = 84
        '
        'RadioButton219
        '
        Me.RadioButton219.AutoSize = True
        Me.RadioButton219.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton219.Name = "RadioButton219"
        Me.RadioButton219.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton219.TabIndex = 1
        Me.RadioButton219.TabStop = True
        Me.RadioButton219.Tag = "詳細_介護予防痴呆共同_利用者の入院期間中の体制,varchar,50,2.対応可"
        Me.RadioButton219.Text = "2.対応可"
        Me.RadioButton219.UseVisualStyleBackColor = True
        '
        'RadioButton220
        '
        Me.RadioButton220.AutoSize = True
        Me.RadioButton220.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton220.Name = "RadioButton220"
        Me.RadioButton220.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton220.TabIndex = 0
        Me.RadioButton220.TabStop = True
        Me.RadioButton220.Tag = "詳細_介護予防痴呆共同_利用者の入院期間中の体制,varchar,50,1.対応不可"
        Me.RadioButton220.Text = "1.対応不可"
        Me.RadioButton220.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(17, 122)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(145, 12)
        Me.Label44.TabIndex = 87
        Me.Label44.Text = "利用者の入院期間中の体制"
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.RadioButton221)
        Me.Panel41.Controls.Add(Me.RadioButton222)
        Me.Panel41.Location = New System.Drawing.Point(202, 54)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(360, 21)
        Me.Panel41.TabIndex = 86
        '
        'RadioButton221
        '
        Me.RadioButton221.AutoSize = True
        Me.RadioButton221.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton221.Name = "RadioButton221"
        Me.RadioButton221.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton221.TabIndex = 1
        Me.RadioButton221.TabStop = True
        Me.RadioButton221.Tag = "詳細_介護予防痴呆共同_身体拘束廃止取組の有無,varchar,50,2.基準型"
        Me.RadioButton221.Text = "2.基準型"
        Me.RadioButton221.UseVisualStyleBackColor = True
        '
        'RadioButton222
        '
        Me.RadioButton222.AutoSize = True
        Me.RadioButton222.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton222.Name = "RadioButton222"
        Me.RadioButton222.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton222.TabIndex = 0
        Me.RadioButton222.TabStop = True
        Me.RadioButton222.Tag = "詳細_介護予防痴呆共同_身体拘束廃止取組の有無,varchar,50,1.減算型"
        Me.RadioButton222.Text = "1.減算型"
        Me.RadioButton222.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(16, 60)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(135, 12)
        Me.Label51.TabIndex = 85
        Me.Label51.Text = "身体拘束廃止取組の有無"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton204)
        Me.Panel9.Controls.Add(Me.RadioButton60)
        Me.Panel9.Controls.Add(Me.RadioButton61)
        Me.Panel9.Controls.Add(Me.RadioButton62)
        Me.Panel9.Controls.Add(Me.RadioButton63)
        Me.Panel9.Controls.Add(Me.RadioButton158)
        Me.Panel9.Location = New System.Drawing.Point(202, 177)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(425, 20)
        Me.Panel9.TabIndex = 82
        '
        'RadioButton204
        '
        Me.RadioButton204.AutoSize = True
        Me.RadioButton204.Location = New System.Drawing.Point(58, 3)
        Me.RadioButton204.Name = "RadioButton204"
        Me.RadioButton204.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton204.TabIndex = 10
        Me.RadioButton204.TabStop = True
        Me.RadioButton204.Tag = "詳細_介護予防痴呆共同_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton204.Text = "6.加算Ⅰ"
        Me.RadioButton204.UseVisualStyleBackColor = True
        '
        'RadioButton60
        '
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.Location = New System.Drawing.Point(130, 3)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton60.TabIndex = 9
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Tag = "詳細_介護予防痴呆共同_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton60.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton60.UseVisualStyleBackColor = True
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(358, 3)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton61.TabIndex = 8
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Tag = "詳細_介護予防痴呆共同_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton61.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(282, 3)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton62.TabIndex = 7
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "詳細_介護予防痴呆共同_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton62.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(206, 3)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton63.TabIndex = 6
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Tag = "詳細_介護予防痴呆共同_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton63.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'RadioButton158
        '
        Me.RadioButton158.AutoSize = True
        Me.RadioButton158.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton158.Name = "RadioButton158"
        Me.RadioButton158.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton158.TabIndex = 5
        Me.RadioButton158.TabStop = True
        Me.RadioButton158.Tag = "詳細_介護予防痴呆共同_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton158.Text = "1.なし"
        Me.RadioButton158.UseVisualStyleBackColor = True
        '
        'Panel111
        '
        Me.Panel111.Controls.Add(Me.RadioButton159)
        Me.Panel111.Controls.Add(Me.RadioButton163)
        Me.Panel111.Controls.Add(Me.RadioButton226)
        Me.Panel111.Controls.Add(Me.RadioButton584)
        Me.Panel111.Controls.Add(Me.RadioButton585)
        Me.Panel111.Location = New System.Drawing.Point(202, 157)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(449, 20)
        Me.Panel111.TabIndex = 81
        '
        'RadioButton159
        '
        Me.RadioButton159.AutoSize = True
        Me.RadioButton159.Location = New System.Drawing.Point(92, 2)
        Me.RadioButton159.Name = "RadioButton159"
        Me.RadioButton159.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton159.TabIndex = 4
        Me.RadioButton159.TabStop = True
        Me.RadioButton159.Tag = "詳細_介護予防痴呆共同_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton159.Text = "5.加算Ⅰイ"
        Me.RadioButton159.UseVisualStyleBackColor = True
        '
        'RadioButton163
        '
        Me.RadioButton163.AutoSize = True
        Me.RadioButton163.Location = New System.Drawing.Point(362, 3)
        Me.RadioButton163.Name = "RadioButton163"
        Me.RadioButton163.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton163.TabIndex = 3
        Me.RadioButton163.TabStop = True
        Me.RadioButton163.Tag = "詳細_介護予防痴呆共同_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton163.Text = "4.加算Ⅲ"
        Me.RadioButton163.UseVisualStyleBackColor = True
        '
        'RadioButton226
        '
        Me.RadioButton226.AutoSize = True
        Me.RadioButton226.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton226.Name = "RadioButton226"
        Me.RadioButton226.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton226.TabIndex = 2
        Me.RadioButton226.TabStop = True
        Me.RadioButton226.Tag = "詳細_介護予防痴呆共同_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton226.Text = "3.加算Ⅱ"
        Me.RadioButton226.UseVisualStyleBackColor = True
        '
        'RadioButton584
        '
        Me.RadioButton584.AutoSize = True
        Me.RadioButton584.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton584.Name = "RadioButton584"
        Me.RadioButton584.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton584.TabIndex = 1
        Me.RadioButton584.TabStop = True
        Me.RadioButton584.Tag = "詳細_介護予防痴呆共同_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton584.Text = "2.加算Ⅰロ"
        Me.RadioButton584.UseVisualStyleBackColor = True
        '
        'RadioButton585
        '
        Me.RadioButton585.AutoSize = True
        Me.RadioButton585.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton585.Name = "RadioButton585"
        Me.RadioButton585.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton585.TabIndex = 0
        Me.RadioButton585.TabStop = True
        Me.RadioButton585.Tag = "詳細_介護予防痴呆共同_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton585.Text = "1.なし"
        Me.RadioButton585.UseVisualStyleBackColor = True
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(16, 182)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(125, 12)
        Me.Label330.TabIndex = 76
        Me.Label330.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel140
        '
        Me.Panel140.Controls.Add(Me.RadioButton118)
        Me.Panel140.Controls.Add(Me.RadioButton119)
        Me.Panel140.Location = New System.Drawing.Point(202, 14)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(397, 21)
        Me.Panel140.TabIndex = 49
        '
        'RadioButton118
        '
        Me.RadioButton118.AutoSize = True
        Me.RadioButton118.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton118.Name = "RadioButton118"
        Me.RadioButton118.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton118.TabIndex = 1
        Me.RadioButton118.TabStop = True
        Me.RadioButton118.Tag = "詳細_介護予防痴呆共同_職員欠員,varchar,50,2.介護従業者"
        Me.RadioButton118.Text = "2.介護従業者"
        Me.RadioButton118.UseVisualStyleBackColor = True
        '
        'RadioButton119
        '
        Me.RadioButton119.AutoSize = True
        Me.RadioButton119.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton119.Name = "RadioButton119"
        Me.RadioButton119.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton119.TabIndex = 0
        Me.RadioButton119.TabStop = True
        Me.RadioButton119.Tag = "詳細_介護予防痴呆共同_職員欠員,varchar,50,1.なし"
        Me.RadioButton119.Text = "1.なし"
        Me.RadioButton119.UseVisualStyleBackColor = True
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(16, 19)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(148, 12)
        Me.Label236.TabIndex = 2
        Me.Label236.Text = "職員の欠員による減算の状況"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 162)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(138, 12)
        Me.Label23.TabIndex = 74
        Me.Label23.Text = "サービス提供体制強化加算"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton64)
        Me.Panel10.Controls.Add(Me.RadioButton65)
        Me.Panel10.Controls.Add(Me.RadioButton66)
        Me.Panel10.Location = New System.Drawing.Point(202, 137)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(297, 20)
        Me.Panel10.TabIndex = 73
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(182, 4)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton64.TabIndex = 2
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Tag = "詳細_介護予防痴呆共同_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton64.Text = "3.加算Ⅱ"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'RadioButton65
        '
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton65.TabIndex = 1
        Me.RadioButton65.TabStop = True
        Me.RadioButton65.Tag = "詳細_介護予防痴呆共同_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton65.Text = "2.加算Ⅰ"
        Me.RadioButton65.UseVisualStyleBackColor = True
        '
        'RadioButton66
        '
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton66.TabIndex = 0
        Me.RadioButton66.TabStop = True
        Me.RadioButton66.Tag = "詳細_介護予防痴呆共同_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton66.Text = "1.なし"
        Me.RadioButton66.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 142)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(107, 12)
        Me.Label24.TabIndex = 72
        Me.Label24.Text = "認知症専門ケア加算"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.RadioButton737)
        Me.Panel11.Controls.Add(Me.RadioButton85)
        Me.Panel11.Controls.Add(Me.RadioButton86)
        Me.Panel11.Location = New System.Drawing.Point(202, 75)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(361, 21)
        Me.Panel11.TabIndex = 71
        '
        'RadioButton737
        '
        Me.RadioButton737.AutoSize = True
        Me.RadioButton737.Location = New System.Drawing.Point(183, 4)
        Me.RadioButton737.Name = "RadioButton737"
        Me.RadioButton737.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton737.TabIndex = 2
        Me.RadioButton737.TabStop = True
        Me.RadioButton737.Tag = "詳細_介護予防痴呆共同_夜間支援体制加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton737.Text = "3.加算Ⅱ"
        Me.RadioButton737.UseVisualStyleBackColor = True
        '
        'RadioButton85
        '
        Me.RadioButton85.AutoSize = True
        Me.RadioButton85.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton85.TabIndex = 1
        Me.RadioButton85.TabStop = True
        Me.RadioButton85.Tag = "詳細_介護予防痴呆共同_夜間支援体制加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton85.Text = "2.加算Ⅰ"
        Me.RadioButton85.UseVisualStyleBackColor = True
        '
        'RadioButton86
        '
        Me.RadioButton86.AutoSize = True
        Me.RadioButton86.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton86.Name = "RadioButton86"
        Me.RadioButton86.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton86.TabIndex = 0
        Me.RadioButton86.TabStop = True
        Me.RadioButton86.Tag = "詳細_介護予防痴呆共同_夜間支援体制加算,varchar,50,1.なし"
        Me.RadioButton86.Text = "1.なし"
        Me.RadioButton86.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 81)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(101, 12)
        Me.Label25.TabIndex = 70
        Me.Label25.Text = "夜間支援体制加算"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.RadioButton89)
        Me.Panel15.Controls.Add(Me.RadioButton90)
        Me.Panel15.Location = New System.Drawing.Point(202, 96)
        Me.Panel15.Name = "Panel15"
    End Sub

End Class
