Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        '
        'RadioButton606
        '
        Me.RadioButton606.TabIndex = 12
        Me.RadioButton606.TabStop = True
        Me.RadioButton606.Tag = "詳細_地域密着型特定施設_施設区分,varchar,50,6.サテライト型軽費老人ホーム"
        Me.RadioButton606.Text = "6.サテライト型軽費老人ホーム"
        Me.RadioButton606.UseVisualStyleBackColor = True
        '
        'RadioButton607
        '
        Me.RadioButton607.AutoSize = True
        Me.RadioButton607.Location = New System.Drawing.Point(6, 92)
        Me.RadioButton607.Name = "RadioButton607"
        Me.RadioButton607.Size = New System.Drawing.Size(165, 16)
        Me.RadioButton607.TabIndex = 11
        Me.RadioButton607.TabStop = True
        Me.RadioButton607.Tag = "詳細_地域密着型特定施設_施設区分,varchar,50,5.サテライト型有料老人ホーム"
        Me.RadioButton607.Text = "5.サテライト型有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton607.UseVisualStyleBackColor = True
        '
        'RadioButton610
        '
        Me.RadioButton610.AutoSize = True
        Me.RadioButton610.Location = New System.Drawing.Point(6, 44)
        Me.RadioButton610.Name = "RadioButton610"
        Me.RadioButton610.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton610.TabIndex = 4
        Me.RadioButton610.TabStop = True
        Me.RadioButton610.Tag = "詳細_地域密着型特定施設_施設区分,varchar,50,2.経費老人ホーム"
        Me.RadioButton610.Text = "2.軽費老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton610.UseVisualStyleBackColor = True
        '
        'RadioButton611
        '
        Me.RadioButton611.AutoSize = True
        Me.RadioButton611.Location = New System.Drawing.Point(6, 20)
        Me.RadioButton611.Name = "RadioButton611"
        Me.RadioButton611.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton611.TabIndex = 0
        Me.RadioButton611.TabStop = True
        Me.RadioButton611.Tag = "詳細_地域密着型特定施設_施設区分,varchar,50,1.有料老人ホーム"
        Me.RadioButton611.Text = "1.有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton611.UseVisualStyleBackColor = True
        '
        'GroupBox98
        '
        Me.GroupBox98.Controls.Add(Me.Panel94)
        Me.GroupBox98.Controls.Add(Me.Label116)
        Me.GroupBox98.Controls.Add(Me.Panel64)
        Me.GroupBox98.Controls.Add(Me.Label86)
        Me.GroupBox98.Controls.Add(Me.Panel62)
        Me.GroupBox98.Controls.Add(Me.Label84)
        Me.GroupBox98.Controls.Add(Me.Panel63)
        Me.GroupBox98.Controls.Add(Me.Label85)
        Me.GroupBox98.Controls.Add(Me.Label185)
        Me.GroupBox98.Controls.Add(Me.Panel218)
        Me.GroupBox98.Controls.Add(Me.Panel239)
        Me.GroupBox98.Controls.Add(Me.Label186)
        Me.GroupBox98.Controls.Add(Me.Panel242)
        Me.GroupBox98.Controls.Add(Me.Label187)
        Me.GroupBox98.Controls.Add(Me.Panel217)
        Me.GroupBox98.Controls.Add(Me.Label336)
        Me.GroupBox98.Controls.Add(Me.Panel219)
        Me.GroupBox98.Controls.Add(Me.Label338)
        Me.GroupBox98.Controls.Add(Me.Panel220)
        Me.GroupBox98.Controls.Add(Me.Panel221)
        Me.GroupBox98.Controls.Add(Me.Label339)
        Me.GroupBox98.Controls.Add(Me.Label340)
        Me.GroupBox98.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox98.Name = "GroupBox98"
        Me.GroupBox98.Size = New System.Drawing.Size(634, 258)
        Me.GroupBox98.TabIndex = 39
        Me.GroupBox98.TabStop = False
        Me.GroupBox98.Text = "その他該当する体制等"
        '
        'Panel94
        '
        Me.Panel94.Controls.Add(Me.RadioButton321)
        Me.Panel94.Controls.Add(Me.RadioButton326)
        Me.Panel94.Location = New System.Drawing.Point(200, 74)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(347, 20)
        Me.Panel94.TabIndex = 138
        '
        'RadioButton321
        '
        Me.RadioButton321.AutoSize = True
        Me.RadioButton321.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton321.Name = "RadioButton321"
        Me.RadioButton321.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton321.TabIndex = 1
        Me.RadioButton321.Tag = "詳細_地域密着型特定施設_生活機能向上連携加算,varchar,25,2.あり"
        Me.RadioButton321.Text = "2.あり"
        Me.RadioButton321.UseVisualStyleBackColor = True
        '
        'RadioButton326
        '
        Me.RadioButton326.AutoSize = True
        Me.RadioButton326.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton326.Name = "RadioButton326"
        Me.RadioButton326.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton326.TabIndex = 0
        Me.RadioButton326.Tag = "詳細_地域密着型特定施設_生活機能向上連携加算,varchar,25,1.なし"
        Me.RadioButton326.Text = "1.なし"
        Me.RadioButton326.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(16, 79)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(125, 12)
        Me.Label116.TabIndex = 137
        Me.Label116.Text = "生活機能向上連携加算"
        '
        'Panel64
        '
        Me.Panel64.Controls.Add(Me.RadioButton252)
        Me.Panel64.Controls.Add(Me.RadioButton253)
        Me.Panel64.Location = New System.Drawing.Point(200, 134)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(347, 20)
        Me.Panel64.TabIndex = 136
        '
        'RadioButton252
        '
        Me.RadioButton252.AutoSize = True
        Me.RadioButton252.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton252.Name = "RadioButton252"
        Me.RadioButton252.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton252.TabIndex = 1
        Me.RadioButton252.Tag = "詳細_地域密着型特定施設_若年性認知症入居者受入加算,varchar,25,2.あり"
        Me.RadioButton252.Text = "2.あり"
        Me.RadioButton252.UseVisualStyleBackColor = True
        '
        'RadioButton253
        '
        Me.RadioButton253.AutoSize = True
        Me.RadioButton253.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton253.Name = "RadioButton253"
        Me.RadioButton253.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton253.TabIndex = 0
        Me.RadioButton253.Tag = "詳細_地域密着型特定施設_若年性認知症入居者受入加算,varchar,25,1.なし"
        Me.RadioButton253.Text = "1.なし"
        Me.RadioButton253.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(17, 139)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(161, 12)
        Me.Label86.TabIndex = 135
        Me.Label86.Text = "若年性認知症入居者受入加算"
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.RadioButton248)
        Me.Panel62.Controls.Add(Me.RadioButton249)
        Me.Panel62.Location = New System.Drawing.Point(200, 54)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(347, 20)
        Me.Panel62.TabIndex = 126
        '
        'RadioButton248
        '
        Me.RadioButton248.AutoSize = True
        Me.RadioButton248.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton248.Name = "RadioButton248"
        Me.RadioButton248.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton248.TabIndex = 1
        Me.RadioButton248.Tag = "詳細_地域密着型特定施設_入居継続支援加算,varchar,25,2.あり"
        Me.RadioButton248.Text = "2.あり"
        Me.RadioButton248.UseVisualStyleBackColor = True
        '
        'RadioButton249
        '
        Me.RadioButton249.AutoSize = True
        Me.RadioButton249.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton249.Name = "RadioButton249"
        Me.RadioButton249.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton249.TabIndex = 0
        Me.RadioButton249.Tag = "詳細_地域密着型特定施設_入居継続支援加算,varchar,25,1.なし"
        Me.RadioButton249.Text = "1.なし"
        Me.RadioButton249.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(17, 59)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(101, 12)
        Me.Label84.TabIndex = 125
        Me.Label84.Text = "入居継続支援加算"
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.RadioButton250)
        Me.Panel63.Controls.Add(Me.RadioButton251)
        Me.Panel63.Location = New System.Drawing.Point(200, 35)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(347, 20)
        Me.Panel63.TabIndex = 124
        '
        'RadioButton250
        '
        Me.RadioButton250.AutoSize = True
        Me.RadioButton250.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton250.Name = "RadioButton250"
        Me.RadioButton250.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton250.TabIndex = 1
        Me.RadioButton250.Tag = "詳細_地域密着型特定施設_身体拘束廃止取組の有無,varchar,25,2.基準型"
        Me.RadioButton250.Text = "2.基準型"
        Me.RadioButton250.UseVisualStyleBackColor = True
        '
        'RadioButton251
        '
        Me.RadioButton251.AutoSize = True
        Me.RadioButton251.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton251.Name = "RadioButton251"
        Me.RadioButton251.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton251.TabIndex = 0
        Me.RadioButton251.Tag = "詳細_地域密着型特定施設_身体拘束廃止取組の有無,varchar,25,1.減算型"
        Me.RadioButton251.Text = "1.減算型"
        Me.RadioButton251.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(17, 38)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(135, 12)
        Me.Label85.TabIndex = 123
        Me.Label85.Text = "身体拘束廃止取組の有無"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(15, 201)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(138, 12)
        Me.Label185.TabIndex = 122
        Me.Label185.Text = "サービス提供体制強化加算"
        '
        'Panel218
        '
        Me.Panel218.Controls.Add(Me.RadioButton614)
        Me.Panel218.Controls.Add(Me.RadioButton615)
        Me.Panel218.Controls.Add(Me.RadioButton616)
        Me.Panel218.Controls.Add(Me.RadioButton617)
        Me.Panel218.Controls.Add(Me.RadioButton717)
        Me.Panel218.Location = New System.Drawing.Point(200, 194)
        Me.Panel218.Name = "Panel218"
        Me.Panel218.Size = New System.Drawing.Size(428, 20)
        Me.Panel218.TabIndex = 121
        '
        'RadioButton614
        '
        Me.RadioButton614.AutoSize = True
        Me.RadioButton614.Location = New System.Drawing.Point(92, 3)
        Me.RadioButton614.Name = "RadioButton614"
        Me.RadioButton614.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton614.TabIndex = 9
        Me.RadioButton614.TabStop = True
        Me.RadioButton614.Tag = "詳細_地域密着型特定施設_サービス提供体制強化加算,varchar,10,2.加算Ⅰイ"
        Me.RadioButton614.Text = "2.加算Ⅰイ"
        Me.RadioButton614.UseVisualStyleBackColor = True
        '
        'RadioButton615
        '
        Me.RadioButton615.AutoSize = True
        Me.RadioButton615.Location = New System.Drawing.Point(363, 4)
        Me.RadioButton615.Name = "RadioButton615"
        Me.RadioButton615.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton615.TabIndex = 8
        Me.RadioButton615.TabStop = True
        Me.RadioButton615.Tag = "詳細_地域密着型特定施設_サービス提供体制強化加算,varchar,10,5.加算Ⅲ"
        Me.RadioButton615.Text = "5.加算Ⅲ"
        Me.RadioButton615.UseVisualStyleBackColor = True
        '
        'RadioButton616
        '
        Me.RadioButton616.AutoSize = True
        Me.RadioButton616.Location = New System.Drawing.Point(274, 4)
        Me.RadioButton616.Name = "RadioButton616"
        Me.RadioButton616.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton616.TabIndex = 7
        Me.RadioButton616.TabStop = True
        Me.RadioButton616.Tag = "詳細_地域密着型特定施設_サービス提供体制強化加算,varchar,10,4.加算Ⅱ"
        Me.RadioButton616.Text = "4.加算Ⅱ"
        Me.RadioButton616.UseVisualStyleBackColor = True
        '
        'RadioButton617
        '
        Me.RadioButton617.AutoSize = True
        Me.RadioButton617.Location = New System.Drawing.Point(183, 4)
        Me.RadioButton617.Name = "RadioButton617"
        Me.RadioButton617.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton617.TabIndex = 6
        Me.RadioButton617.TabStop = True
        Me.RadioButton617.Tag = "詳細_地域密着型特定施設_サービス提供体制強化加算,varchar,10,3.加算Ⅰロ"
        Me.RadioButton617.Text = "3.加算Ⅰロ"
        Me.RadioButton617.UseVisualStyleBackColor = True
        '
        'RadioButton717
        '
        Me.RadioButton717.AutoSize = True
        Me.RadioButton717.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton717.Name = "RadioButton717"
        Me.RadioButton717.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton717.TabIndex = 5
        Me.RadioButton717.TabStop = True
        Me.RadioButton717.Tag = "詳細_地域密着型特定施設_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton717.Text = "1.なし"
        Me.RadioButton717.UseVisualStyleBackColor = True
        '
        'Panel239
        '
        Me.Panel239.Controls.Add(Me.RadioButton718)
        Me.Panel239.Controls.Add(Me.RadioButton719)
        Me.Panel239.Controls.Add(Me.RadioButton720)
        Me.Panel239.Location = New System.Drawing.Point(200, 174)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(347, 20)
        Me.Panel239.TabIndex = 120
        '
        'RadioButton718
        '
        Me.RadioButton718.AutoSize = True
        Me.RadioButton718.Location = New System.Drawing.Point(184, 3)
        Me.RadioButton718.Name = "RadioButton718"
        Me.RadioButton718.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton718.TabIndex = 7
        Me.RadioButton718.TabStop = True
        Me.RadioButton718.Tag = "詳細_地域密着型特定施設_認知症専門ケア加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton718.Text = "3.加算Ⅱ"
        Me.RadioButton718.UseVisualStyleBackColor = True
        '
        'RadioButton719
        '
        Me.RadioButton719.AutoSize = True
        Me.RadioButton719.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton719.Name = "RadioButton719"
        Me.RadioButton719.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton719.TabIndex = 6
        Me.RadioButton719.TabStop = True
        Me.RadioButton719.Tag = "詳細_地域密着型特定施設_認知症専門ケア加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton719.Text = "2.加算Ⅰ"
        Me.RadioButton719.UseVisualStyleBackColor = True
        '
        'RadioButton720
        '
        Me.RadioButton720.AutoSize = True
        Me.RadioButton720.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton720.Name = "RadioButton720"
        Me.RadioButton720.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton720.TabIndex = 5
        Me.RadioButton720.TabStop = True
        Me.RadioButton720.Tag = "詳細_地域密着型特定施設_認知症専門ケア加算,varchar,10,1.なし"
        Me.RadioButton720.Text = "1.なし"
        Me.RadioButton720.UseVisualStyleBackColor = True
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(16, 179)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(107, 12)
        Me.Label186.TabIndex = 119
        Me.Label186.Text = "認知症専門ケア加算"
        '
        'Panel242
        '
        Me.Panel242.Controls.Add(Me.RadioButton206)
        Me.Panel242.Controls.Add(Me.RadioButton721)
        Me.Panel242.Controls.Add(Me.RadioButton722)
        Me.Panel242.Controls.Add(Me.RadioButton723)
        Me.Panel242.Controls.Add(Me.RadioButton724)
        Me.Panel242.Controls.Add(Me.RadioButton727)
        Me.Panel242.Location = New System.Drawing.Point(200, 215)
        Me.Panel242.Name = "Panel242"
        Me.Panel242.Size = New System.Drawing.Size(428, 20)
        Me.Panel242.TabIndex = 118
        '
        'RadioButton206
        '
        Me.RadioButton206.AutoSize = True
        Me.RadioButton206.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton206.Name = "RadioButton206"
        Me.RadioButton206.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton206.TabIndex = 10
        Me.RadioButton206.TabStop = True
        Me.RadioButton206.Tag = "詳細_地域密着型特定施設_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton206.Text = "6.加算Ⅰ"
        Me.RadioButton206.UseVisualStyleBackColor = True
        '
        'RadioButton721
        '
        Me.RadioButton721.AutoSize = True
        Me.RadioButton721.Location = New System.Drawing.Point(132, 2)
        Me.RadioButton721.Name = "RadioButton721"
        Me.RadioButton721.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton721.TabIndex = 9
        Me.RadioButton721.TabStop = True
        Me.RadioButton721.Tag = "詳細_地域密着型特定施設_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton721.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton721.UseVisualStyleBackColor = True
        '
        'RadioButton722
        '
        Me.RadioButton722.AutoSize = True
        Me.RadioButton722.Location = New System.Drawing.Point(363, 2)
        Me.RadioButton722.Name = "RadioButton722"
        Me.RadioButton722.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton722.TabIndex = 8
        Me.RadioButton722.TabStop = True
        Me.RadioButton722.Tag = "詳細_地域密着型特定施設_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton722.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton722.UseVisualStyleBackColor = True
        '
        'RadioButton723
        '
        Me.RadioButton723.AutoSize = True
        Me.RadioButton723.Location = New System.Drawing.Point(286, 2)
        Me.RadioButton723.Name = "RadioButton723"
        Me.RadioButton723.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton723.TabIndex = 7
        Me.RadioButton723.TabStop = True
        Me.RadioButton723.Tag = "詳細_地域密着型特定施設_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton723.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton723.UseVisualStyleBackColor = True
        '
        'RadioButton724
        '
        Me.RadioButton724.AutoSize = True
        Me.RadioButton724.Location = New System.Drawing.Point(209, 2)
        Me.RadioButton724.Name = "RadioButton724"
        Me.RadioButton724.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton724.TabIndex = 6
        Me.RadioButton724.TabStop = True
        Me.RadioButton724.Tag = "詳細_地域密着型特定施設_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton724.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton724.UseVisualStyleBackColor = True
        '
        'RadioButton727
        '
        Me.RadioButton727.AutoSize = True
        Me.RadioButton727.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton727.Name = "RadioButton727"
        Me.RadioButton727.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton727.TabIndex = 5
        Me.RadioButton727.TabStop = True
        Me.RadioButton727.Tag = "詳細_地域密着型特定施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton727.Text = "1.なし"
        Me.RadioButton727.UseVisualStyleBackColor = True
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(15, 221)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(125, 12)
        Me.Label187.TabIndex = 117
        Me.Label187.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel217
        '
        Me.Panel217.Controls.Add(Me.RadioButton612)
        Me.Panel217.Controls.Add(Me.RadioButton613)
        Me.Panel217.Location = New System.Drawing.Point(200, 154)
        Me.Panel217.Name = "Panel217"
        Me.Panel217.Size = New System.Drawing.Size(427, 20)
        Me.Panel217.TabIndex = 83
        '
        'RadioButton612
        '
        Me.RadioButton612.AutoSize = True
        Me.RadioButton612.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton612.Name = "RadioButton612"
        Me.RadioButton612.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton612.TabIndex = 1
        Me.RadioButton612.Tag = "詳細_地域密着型特定施設_看取り介護加算,varchar,25,2.あり"
        Me.RadioButton612.Text = "2.あり"
        Me.RadioButton612.UseVisualStyleBackColor = True
        '
        'RadioButton613
        '
        Me.RadioButton613.AutoSize = True
        Me.RadioButton613.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton613.Name = "RadioButton613"
        Me.RadioButton613.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton613.TabIndex = 0
        Me.RadioButton613.Tag = "詳細_地域密着型特定施設_看取り介護加算,varchar,25,1.なし"
        Me.RadioButton613.Text = "1.なし"
        Me.RadioButton613.UseVisualStyleBackColor = True
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(16, 159)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(85, 12)
        Me.Label336.TabIndex = 82
        Me.Label336.Text = "看取り介護加算"
        '
        'Panel219
        '
        Me.Panel219.Controls.Add(Me.RadioButton618)
        Me.Panel219.Controls.Add(Me.RadioButton619)
        Me.Panel219.Location = New System.Drawing.Point(200, 94)
        Me.Panel219.Name = "Panel219"
        Me.Panel219.Size = New System.Drawing.Size(427, 20)
        Me.Panel219.TabIndex = 51
        '
        'RadioButton618
        '
        Me.RadioButton618.AutoSize = True
        Me.RadioButton618.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton618.Name = "RadioButton618"
        Me.RadioButton618.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton618.TabIndex = 1
        Me.RadioButton618.Tag = "詳細_地域密着型特定施設_機能訓練体制,varchar,25,2.あり"
        Me.RadioButton618.Text = "2.あり"
        Me.RadioButton618.UseVisualStyleBackColor = True
        '
        'RadioButton619
        '
        Me.RadioButton619.AutoSize = True
        Me.RadioButton619.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton619.Name = "RadioButton619"
        Me.RadioButton619.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton619.TabIndex = 0
        Me.RadioButton619.Tag = "詳細_地域密着型特定施設_機能訓練体制,varchar,25,1.なし"
        Me.RadioButton619.Text = "1.なし"
        Me.RadioButton619.UseVisualStyleBackColor = True
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(16, 99)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(101, 12)
        Me.Label338.TabIndex = 50
        Me.Label338.Text = "個別機能訓練体制"
        '
        'Panel220
        '
        Me.Panel220.Controls.Add(Me.RadioButton620)
        Me.Panel220.Controls.Add(Me.RadioButton621)
        Me.Panel220.Controls.Add(Me.RadioButton622)
        Me.Panel220.Location = New System.Drawing.Point(200, 14)
        Me.Panel220.Name = "Panel220"
        Me.Panel220.Size = New System.Drawing.Size(427, 21)
        Me.Panel220.TabIndex = 49
        '
        'RadioButton620
        '
        Me.RadioButton620.AutoSize = True
        Me.RadioButton620.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton620.Name = "RadioButton620"
        Me.RadioButton620.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton620.TabIndex = 2
        Me.RadioButton620.TabStop = True
        Me.RadioButton620.Tag = "詳細_地域密着型特定施設_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton620.Text = "3.介護職員"
        Me.RadioButton620.UseVisualStyleBackColor = True
        '
        'RadioButton621
        '
        Me.RadioButton621.AutoSize = True
        Me.RadioButton621.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton621.Name = "RadioButton621"
        Me.RadioButton621.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton621.TabIndex = 1
        Me.RadioButton621.TabStop = True
        Me.RadioButton621.Tag = "詳細_地域密着型特定施設_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton621.Text = "2.看護職員"
        Me.RadioButton621.UseVisualStyleBackColor = True
        '
        'RadioButton622
        '
        Me.RadioButton622.AutoSize = True
        Me.RadioButton622.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton622.Name = "RadioButton622"
        Me.RadioButton622.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton622.TabIndex = 0
        Me.RadioButton622.TabStop = True
        Me.RadioButton622.Tag = "詳細_地域密着型特定施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton622.Text = "1.なし"
        Me.RadioButton622.UseVisualStyleBackColor = True
        '
        'Panel221
        '
        Me.Panel221.Controls.Add(Me.RadioButton623)
        Me.Panel221.Controls.Add(Me.RadioButton624)
        Me.Panel221.Location = New System.Drawing.Point(200, 114)
        Me.Panel221.Name = "Panel221"
        Me.Panel221.Size = New System.Drawing.Size(427, 20)
        Me.Panel221.TabIndex = 9
        '
        'RadioButton623
        '
        Me.RadioButton623.AutoSize = True
        Me.RadioButton623.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton623.Name = "RadioButton623"
        Me.RadioButton623.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton623.TabIndex = 1
        Me.RadioButton623.Tag = "詳細_地域密着型特定施設_夜間看護体制,varchar,25,2.対応可"
        Me.RadioButton623.Text = "2.対応可"
        Me.RadioButton623.UseVisualStyleBackColor = True
        '
        'RadioButton624
        '
        Me.RadioButton624.AutoSize = True
        Me.RadioButton624.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton624.Name = "RadioButton624"
        Me.RadioButton624.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton624.TabIndex = 0
        Me.RadioButton624.Tag = "詳細_地域密着型特定施設_夜間看護体制,varchar,25,1.対応不可"
        Me.RadioButton624.Text = "1.対応不可"
        Me.RadioButton624.UseVisualStyleBackColor = True
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(16, 19)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(148, 12)
        Me.Label339.TabIndex = 2
        Me.Label339.Text = "職員の欠員による減算の状況"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(16, 119)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(77, 12)
        Me.Label340.TabIndex = 1
        Me.Label340.Text = "夜間看護体制"
        '
        'grp35_介護予防特定施設
        '
        Me.grp35_介護予防特定施設.Controls.Add(Me.GroupBox6)
        Me.grp35_介護予防特定施設.Controls.Add(Me.GroupBox51)
        Me.grp35_介護予防特定施設.Controls.Add(Me.GroupBox54)
        Me.grp35_介護予防特定施設.Controls.Add(Me.GroupBox57)
        Me.grp35_介護予防特定施設.Location = New System.Drawing.Point(5, 8425)
        Me.grp35_介護予防特定施設.Name = "grp35_介護予防特定施設"
        Me.grp35_介護予防特定施設.Size = New System.Drawing.Size(915, 274)
        Me.grp35_介護予防特定施設.TabIndex = 130
        Me.grp35_介護予防特定施設.TabStop = False
        Me.grp35_介護予防特定施設.Text = "35.介護予防特定施設入居者生活介護"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel101)
        Me.GroupBox6.Controls.Add(Me.Label123)
        Me.GroupBox6.Location = New System.Drawing.Point(275, 208)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(616, 53)
        Me.GroupBox6.TabIndex = 209
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "その他"
        '
        'Panel101
        '
        Me.Panel101.Controls.Add(Me.rb35_口腔衛生管理体制加算_2)
        Me.Panel101.Controls.Add(Me.rb35_口腔衛生管理体制加算_1)
        Me.Panel101.Location = New System.Drawing.Point(199, 18)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(297, 20)
        Me.Panel101.TabIndex = 112
        '
        'rb35_口腔衛生管理体制加算_2
        '
        Me.rb35_口腔衛生管理体制加算_2.AutoSize = True
        Me.rb35_口腔衛生管理体制加算_2.Location = New System.Drawing.Point(96, 3)
        Me.rb35_口腔衛生管理体制加算_2.Name = "rb35_口腔衛生管理体制加算_2"
        Me.rb35_口腔衛生管理体制加算_2.Size = New System.Drawing.Size(49, 16)
        Me.rb35_口腔衛生管理体制加算_2.TabIndex = 1
        Me.rb35_口腔衛生管理体制加算_2.TabStop = True
        Me.rb35_口腔衛生管理体制加算_2.Tag = "詳細_介護予防特定施設_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.rb35_口腔衛生管理体制加算_2.Text = "2.あり"
        Me.rb35_口腔衛生管理体制加算_2.UseVisualStyleBackColor = True
        '
        'rb35_口腔衛生管理体制加算_1
        '
        Me.rb35_口腔衛生管理体制加算_1.AutoSize = True
        Me.rb35_口腔衛生管理体制加算_1.Location = New System.Drawing.Point(3, 3)
        Me.rb35_口腔衛生管理体制加算_1.Name = "rb35_口腔衛生管理体制加算_1"
        Me.rb35_口腔衛生管理体制加算_1.Size = New System.Drawing.Size(50, 16)
        Me.rb35_口腔衛生管理体制加算_1.TabIndex = 0
        Me.rb35_口腔衛生管理体制加算_1.TabStop = True
        Me.rb35_口腔衛生管理体制加算_1.Tag = "詳細_介護予防特定施設_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.rb35_口腔衛生管理体制加算_1.Text = "1.なし"
        Me.rb35_口腔衛生管理体制加算_1.UseVisualStyleBackColor = True
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(16, 24)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(125, 12)
        Me.Label123.TabIndex = 111
        Me.Label123.Text = "口腔衛生管理体制加算"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.RadioButton343)
        Me.GroupBox51.Controls.Add(Me.RadioButton348)
        Me.GroupBox51.Location = New System.Drawing.Point(165, 19)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(106, 74)
        Me.GroupBox51.TabIndex = 42
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "人員配置区分"
        '
        'RadioButton343
        '
        Me.RadioButton343.AutoSize = True
        Me.RadioButton343.Location = New System.Drawing.Point(5, 37)
        Me.RadioButton343.Name = "RadioButton343"
        Me.RadioButton343.Size = New System.Drawing.Size(92, 28)
        Me.RadioButton343.TabIndex = 4
        Me.RadioButton343.TabStop = True
        Me.RadioButton343.Tag = "詳細_介護予防特定施設_人員区分,varchar,50,2.外部サービス利用型"
        Me.RadioButton343.Text = "2.外部サービス" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　利用型"
        Me.RadioButton343.UseVisualStyleBackColor = True
        '
        'RadioButton348
        '
        Me.RadioButton348.AutoSize = True
        Me.RadioButton348.Location = New System.Drawing.Point(5, 20)
        Me.RadioButton348.Name = "RadioButton348"
        Me.RadioButton348.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton348.TabIndex = 0
        Me.RadioButton348.TabStop = True
        Me.RadioButton348.Tag = "詳細_介護予防特定施設_人員区分,varchar,50,1.一般型"
        Me.RadioButton348.Text = "1.一般型"
        Me.RadioButton348.UseVisualStyleBackColor = True
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.RadioButton352)
        Me.GroupBox54.Controls.Add(Me.RadioButton353)
        Me.GroupBox54.Controls.Add(Me.RadioButton354)
        Me.GroupBox54.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(155, 76)
        Me.GroupBox54.TabIndex = 41
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "施設等の区分"
        '
        'RadioButton352
        '
        Me.RadioButton352.AutoSize = True
        Me.RadioButton352.Location = New System.Drawing.Point(10, 54)
        Me.RadioButton352.Name = "RadioButton352"
        Me.RadioButton352.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton352.TabIndex = 9
        Me.RadioButton352.TabStop = True
        Me.RadioButton352.Tag = "詳細_介護予防特定施設_施設区分,varchar,50,3.養護老人ホーム"
        Me.RadioButton352.Text = "3.養護老人ホーム"
        Me.RadioButton352.UseVisualStyleBackColor = True
        '
        'RadioButton353
        '
        Me.RadioButton353.AutoSize = True
        Me.RadioButton353.Location = New System.Drawing.Point(10, 37)
        Me.RadioButton353.Name = "RadioButton353"
        Me.RadioButton353.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton353.TabIndex = 4
        Me.RadioButton353.TabStop = True
        Me.RadioButton353.Tag = "詳細_介護予防特定施設_施設区分,varchar,50,2.経費老人ホーム"
        Me.RadioButton353.Text = "2.軽費老人ホーム"
        Me.RadioButton353.UseVisualStyleBackColor = True
        '
        'RadioButton354
        '
        Me.RadioButton354.AutoSize = True
        Me.RadioButton354.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton354.Name = "RadioButton354"
        Me.RadioButton354.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton354.TabIndex = 0
        Me.RadioButton354.TabStop = True
        Me.RadioButton354.Tag = "詳細_介護予防特定施設_施設区分,varchar,50,1.有料老人ホーム"
        Me.RadioButton354.Text = "1.有料老人ホーム"
        Me.RadioButton354.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.Panel93)
        Me.GroupBox57.Controls.Add(Me.Label115)
        Me.GroupBox57.Controls.Add(Me.Panel60)
        Me.GroupBox57.Controls.Add(Me.Panel59)
        Me.GroupBox57.Controls.Add(Me.Label82)
        Me.GroupBox57.Controls.Add(Me.Label81)
        Me.GroupBox57.Controls.Add(Me.Label188)
        Me.GroupBox57.Controls.Add(Me.Panel215)
        Me.GroupBox57.Controls.Add(Me.Panel243)
        Me.GroupBox57.Controls.Add(Me.Label189)
        Me.GroupBox57.Controls.Add(Me.Panel244)
        Me.GroupBox57.Controls.Add(Me.Label190)
        Me.GroupBox57.Controls.Add(Me.Panel151)
        Me.GroupBox57.Controls.Add(Me.Label247)
        Me.GroupBox57.Controls.Add(Me.Panel152)
        Me.GroupBox57.Controls.Add(Me.Label248)
        Me.GroupBox57.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(634, 183)
        Me.GroupBox57.TabIndex = 39
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "その他該当する体制等"
        '
        'Panel93
        '
        Me.Panel93.Controls.Add(Me.RadioButton244)
        Me.Panel93.Controls.Add(Me.RadioButton325)
        Me.Panel93.Location = New System.Drawing.Point(198, 53)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(347, 20)
        Me.Panel93.TabIndex = 134
        '
        'RadioButton244
        '
        Me.RadioButton244.AutoSize = True
        Me.RadioButton244.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton244.Name = "RadioButton244"
        Me.RadioButton244.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton244.TabIndex = 1
        Me.RadioButton244.Tag = "詳細_介護予防特定施設_生活機能向上連携加算,varchar,25,2.あり"
        Me.RadioButton244.Text = "2.あり"
        Me.RadioButton244.UseVisualStyleBackColor = True
        '
        'RadioButton325
        '
        Me.RadioButton325.AutoSize = True
        Me.RadioButton325.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton325.Name = "RadioButton325"
        Me.RadioButton325.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton325.TabIndex = 0
        Me.RadioButton325.Tag = "詳細_介護予防特定施設_生活機能向上連携加算,varchar,25,1.なし"
        Me.RadioButton325.Text = "1.なし"
        Me.RadioButton325.UseVisualStyleBackColor = True
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(14, 58)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(125, 12)
        Me.Label115.TabIndex = 133
        Me.Label115.Text = "生活機能向上連携加算"
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.RadioButton242)
        Me.Panel60.Controls.Add(Me.RadioButton243)
        Me.Panel60.Location = New System.Drawing.Point(198, 93)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(347, 20)
        Me.Panel60.TabIndex = 132
        '
        'RadioButton242
        '
        Me.RadioButton242.AutoSize = True
        Me.RadioButton242.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton242.Name = "RadioButton242"
        Me.RadioButton242.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton242.TabIndex = 1
        Me.RadioButton242.Tag = "詳細_介護予防特定施設_若年性認知症入居者受入加算,varchar,25,2.あり"
        Me.RadioButton242.Text = "2.あり"
        Me.RadioButton242.UseVisualStyleBackColor = True
        '
        'RadioButton243
        '
        Me.RadioButton243.AutoSize = True
        Me.RadioButton243.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton243.Name = "RadioButton243"
        Me.RadioButton243.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton243.TabIndex = 0
        Me.RadioButton243.Tag = "詳細_介護予防特定施設_若年性認知症入居者受入加算,varchar,25,1.なし"
        Me.RadioButton243.Text = "1.なし"
        Me.RadioButton243.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.RadioButton240)
        Me.Panel59.Controls.Add(Me.RadioButton241)
        Me.Panel59.Location = New System.Drawing.Point(198, 34)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(347, 20)
        Me.Panel59.TabIndex = 130
        '
        'RadioButton240
        '
        Me.RadioButton240.AutoSize = True
        Me.RadioButton240.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton240.Name = "RadioButton240"
        Me.RadioButton240.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton240.TabIndex = 1
        Me.RadioButton240.Tag = "詳細_介護予防特定施設_身体拘束廃止取組の有無,varchar,25,2.基準型"
        Me.RadioButton240.Text = "2.基準型"
        Me.RadioButton240.UseVisualStyleBackColor = True
        '
        'RadioButton241
        '
        Me.RadioButton241.AutoSize = True
        Me.RadioButton241.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton241.Name = "RadioButton241"
        Me.RadioButton241.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton241.TabIndex = 0
        Me.RadioButton241.Tag = "詳細_介護予防特定施設_身体拘束廃止取組の有無,varchar,25,1.減算型"
        Me.RadioButton241.Text = "1.減算型"
        Me.RadioButton241.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(15, 98)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(161, 12)
        Me.Label82.TabIndex = 131
        Me.Label82.Text = "若年性認知症入居者受入加算"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(15, 39)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(135, 12)
        Me.Label81.TabIndex = 129
        Me.Label81.Text = "身体拘束廃止取組の有無"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(14, 138)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(138, 12)
        Me.Label188.TabIndex = 128
        Me.Label188.Text = "サービス提供体制強化加算"
        '
        'Panel215
        '
        Me.Panel215.Controls.Add(Me.RadioButton596)
        Me.Panel215.Controls.Add(Me.RadioButton597)
        Me.Panel215.Controls.Add(Me.RadioButton598)
        Me.Panel215.Controls.Add(Me.RadioButton599)
        Me.Panel215.Controls.Add(Me.RadioButton728)
        Me.Panel215.Location = New System.Drawing.Point(198, 133)
        Me.Panel215.Name = "Panel215"
        Me.Panel215.Size = New System.Drawing.Size(432, 20)
        Me.Panel215.TabIndex = 127
        '
        'RadioButton596
        '
        Me.RadioButton596.AutoSize = True
        Me.RadioButton596.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton596.Name = "RadioButton596"
        Me.RadioButton596.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton596.TabIndex = 9
        Me.RadioButton596.TabStop = True
        Me.RadioButton596.Tag = "詳細_介護予防特定施設_サービス提供体制強化加算,varchar,10,2.加算Ⅰイ"
        Me.RadioButton596.Text = "2.加算Ⅰイ"
        Me.RadioButton596.UseVisualStyleBackColor = True
        '
        'RadioButton597
        '
        Me.RadioButton597.AutoSize = True
        Me.RadioButton597.Location = New System.Drawing.Point(363, 3)
        Me.RadioButton597.Name = "RadioButton597"
        Me.RadioButton597.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton597.TabIndex = 8
        Me.RadioButton597.TabStop = True
        Me.RadioButton597.Tag = "詳細_介護予防特定施設_サービス提供体制強化加算,varchar,10,5.加算Ⅲ"
        Me.RadioButton597.Text = "5.加算Ⅲ"
        Me.RadioButton597.UseVisualStyleBackColor = True
        '
        'RadioButton598
        '
        Me.RadioButton598.AutoSize = True
        Me.RadioButton598.Location = New System.Drawing.Point(274, 3)
        Me.RadioButton598.Name = "RadioButton598"
        Me.RadioButton598.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton598.TabIndex = 7
        Me.RadioButton598.TabStop = True
        Me.RadioButton598.Tag = "詳細_介護予防特定施設_サービス提供体制強化加算,varchar,10,4.加算Ⅱ"
        Me.RadioButton598.Text = "4.加算Ⅱ"
        Me.RadioButton598.UseVisualStyleBackColor = True
        '
        'RadioButton599
        '
        Me.RadioButton599.AutoSize = True
        Me.RadioButton599.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton599.Name = "RadioButton599"
        Me.RadioButton599.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton599.TabIndex = 6
        Me.RadioButton599.TabStop = True
        Me.RadioButton599.Tag = "詳細_介護予防特定施設_サービス提供体制強化加算,varchar,10,3.加算Ⅰロ"
        Me.RadioButton599.Text = "3.加算Ⅰロ"
        Me.RadioButton599.UseVisualStyleBackColor = True
        '
        'RadioButton728
        '
        Me.RadioButton728.AutoSize = True
        Me.RadioButton728.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton728.Name = "RadioButton728"
        Me.RadioButton728.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton728.TabIndex = 5
        Me.RadioButton728.TabStop = True
        Me.RadioButton728.Tag = "詳細_介護予防特定施設_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton728.Text = "1.なし"
        Me.RadioButton728.UseVisualStyleBackColor = True
        '
        'Panel243
        '
        Me.Panel243.Controls.Add(Me.RadioButton729)
        Me.Panel243.Controls.Add(Me.RadioButton730)
        Me.Panel243.Controls.Add(Me.RadioButton731)
        Me.Panel243.Location = New System.Drawing.Point(198, 113)
        Me.Panel243.Name = "Panel243"
        Me.Panel243.Size = New System.Drawing.Size(347, 20)
        Me.Panel243.TabIndex = 126
        '
        'RadioButton729
        '
        Me.RadioButton729.AutoSize = True
        Me.RadioButton729.Location = New System.Drawing.Point(184, 3)
        Me.RadioButton729.Name = "RadioButton729"
        Me.RadioButton729.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton729.TabIndex = 7
        Me.RadioButton729.TabStop = True
        Me.RadioButton729.Tag = "詳細_介護予防特定施設_認知症専門ケア加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton729.Text = "3.加算Ⅱ"
        Me.RadioButton729.UseVisualStyleBackColor = True
        '
        'RadioButton730
        '
        Me.RadioButton730.AutoSize = True
        Me.RadioButton730.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton730.Name = "RadioButton730"
        Me.RadioButton730.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton730.TabIndex = 6
        Me.RadioButton730.TabStop = True
        Me.RadioButton730.Tag = "詳細_介護予防特定施設_認知症専門ケア加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton730.Text = "2.加算Ⅰ"
        Me.RadioButton730.UseVisualStyleBackColor = True
        '
        'RadioButton731
        '
        Me.RadioButton731.AutoSize = True
        Me.RadioButton731.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton731.Name = "RadioButton731"
        Me.RadioButton731.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton731.TabIndex = 5
        Me.RadioButton731.TabStop = True
        Me.RadioButton731.Tag = "詳細_介護予防特定施設_認知症専門ケア加算,varchar,10,1.なし"
        Me.RadioButton731.Text = "1.なし"
        Me.RadioButton731.UseVisualStyleBackColor = True
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(15, 118)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(107, 12)
        Me.Label189.TabIndex = 125
        Me.Label189.Text = "認知症専門ケア加算"
        '
        'Panel244
        '
        Me.Panel244.Controls.Add(Me.RadioButton208)
        Me.Panel244.Controls.Add(Me.RadioButton732)
        Me.Panel244.Controls.Add(Me.RadioButton733)
        Me.Panel244.Controls.Add(Me.RadioButton734)
        Me.Panel244.Controls.Add(Me.RadioButton735)
        Me.Panel244.Controls.Add(Me.RadioButton736)
        Me.Panel244.Location = New System.Drawing.Point(198, 153)
        Me.Panel244.Name = "Panel244"
        Me.Panel244.Size = New System.Drawing.Size(430, 20)
        Me.Panel244.TabIndex = 124
        '
        'RadioButton208
        '
        Me.RadioButton208.AutoSize = True
        Me.RadioButton208.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton208.Name = "RadioButton208"
        Me.RadioButton208.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton208.TabIndex = 10
        Me.RadioButton208.TabStop = True
        Me.RadioButton208.Tag = "詳細_介護予防特定施設_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton208.Text = "6.加算Ⅰ"
        Me.RadioButton208.UseVisualStyleBackColor = True
        '
        'RadioButton732
        '
        Me.RadioButton732.AutoSize = True
        Me.RadioButton732.Location = New System.Drawing.Point(132, 2)
        Me.RadioButton732.Name = "RadioButton732"
        Me.RadioButton732.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton732.TabIndex = 9
        Me.RadioButton732.TabStop = True
        Me.RadioButton732.Tag = "詳細_介護予防特定施設_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton732.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton732.UseVisualStyleBackColor = True
        '
        'RadioButton733
        '
        Me.RadioButton733.AutoSize = True
        Me.RadioButton733.Location = New System.Drawing.Point(363, 2)
        Me.RadioButton733.Name = "RadioButton733"
        Me.RadioButton733.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton733.TabIndex = 8
        Me.RadioButton733.TabStop = True
        Me.RadioButton733.Tag = "詳細_介護予防特定施設_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton733.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton733.UseVisualStyleBackColor = True
        '
        'RadioButton734
        '
        Me.RadioButton734.AutoSize = True
        Me.RadioButton734.Location = New System.Drawing.Point(286, 2)
        Me.RadioButton734.Name = "RadioButton734"
        Me.RadioButton734.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton734.TabIndex = 7
        Me.RadioButton734.TabStop = True
        Me.RadioButton734.Tag = "詳細_介護予防特定施設_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton734.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton734.UseVisualStyleBackColor = True
        '
        'RadioButton735
        '
        Me.RadioButton735.AutoSize = True
        Me.RadioButton735.Location = New System.Drawing.Point(209, 2)
        Me.RadioButton735.Name = "RadioButton735"
        Me.RadioButton735.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton735.TabIndex = 6
        Me.RadioButton735.TabStop = True
        Me.RadioButton735.Tag = "詳細_介護予防特定施設_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton735.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton735.UseVisualStyleBackColor = True
        '
        'RadioButton736
        '
        Me.RadioButton736.AutoSize = True
        Me.RadioButton736.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton736.Name = "RadioButton736"
        Me.RadioButton736.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton736.TabIndex = 5
        Me.RadioButton736.TabStop = True
        Me.RadioButton736.Tag = "詳細_介護予防特定施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton736.Text = "1.なし"
        Me.RadioButton736.UseVisualStyleBackColor = True
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(14, 157)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(125, 12)
        Me.Label190.TabIndex = 123
        Me.Label190.Text = "介護職員処遇改善加算"
        '
        'Panel151
        '
        Me.Panel151.Controls.Add(Me.RadioButton245)
        Me.Panel151.Controls.Add(Me.RadioButton356)
        Me.Panel151.Location = New System.Drawing.Point(198, 73)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(348, 20)
        Me.Panel151.TabIndex = 51
        '
        'RadioButton245
        '
        Me.RadioButton245.AutoSize = True
        Me.RadioButton245.Location = New System.Drawing.Point(92, 3)
        Me.RadioButton245.Name = "RadioButton245"
        Me.RadioButton245.Size = New System.Drawing.Size(49, 16)
    End Sub

End Class
