Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        '
        'Panel15
        '
        Me.Panel15.Size = New System.Drawing.Size(360, 21)
        Me.Panel15.TabIndex = 69
        '
        'RadioButton89
        '
        Me.RadioButton89.AutoSize = True
        Me.RadioButton89.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton89.TabIndex = 1
        Me.RadioButton89.TabStop = True
        Me.RadioButton89.Tag = "詳細_介護予防痴呆共同_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton89.Text = "2.あり"
        Me.RadioButton89.UseVisualStyleBackColor = True
        '
        'RadioButton90
        '
        Me.RadioButton90.AutoSize = True
        Me.RadioButton90.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton90.Name = "RadioButton90"
        Me.RadioButton90.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton90.TabIndex = 0
        Me.RadioButton90.TabStop = True
        Me.RadioButton90.Tag = "詳細_介護予防痴呆共同_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton90.Text = "1.なし"
        Me.RadioButton90.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 101)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(161, 12)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "若年性認知症利用者受入加算"
        '
        'Panel141
        '
        Me.Panel141.Controls.Add(Me.RadioButton145)
        Me.Panel141.Controls.Add(Me.RadioButton146)
        Me.Panel141.Location = New System.Drawing.Point(202, 35)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(397, 20)
        Me.Panel141.TabIndex = 9
        '
        'RadioButton145
        '
        Me.RadioButton145.AutoSize = True
        Me.RadioButton145.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton145.Name = "RadioButton145"
        Me.RadioButton145.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton145.TabIndex = 1
        Me.RadioButton145.Tag = "詳細_介護予防痴呆共同_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton145.Text = "6.減算型"
        Me.RadioButton145.UseVisualStyleBackColor = True
        '
        'RadioButton146
        '
        Me.RadioButton146.AutoSize = True
        Me.RadioButton146.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton146.Name = "RadioButton146"
        Me.RadioButton146.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton146.TabIndex = 0
        Me.RadioButton146.Tag = "詳細_介護予防痴呆共同_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton146.Text = "1.基準型"
        Me.RadioButton146.UseVisualStyleBackColor = True
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(16, 40)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(101, 12)
        Me.Label237.TabIndex = 1
        Me.Label237.Text = "夜間勤務条件基準"
        '
        'grp39_介護予防短期認知GH
        '
        Me.grp39_介護予防短期認知GH.Controls.Add(Me.GroupBox104)
        Me.grp39_介護予防短期認知GH.Controls.Add(Me.GroupBox105)
        Me.grp39_介護予防短期認知GH.Location = New System.Drawing.Point(5, 7025)
        Me.grp39_介護予防短期認知GH.Name = "grp39_介護予防短期認知GH"
        Me.grp39_介護予防短期認知GH.Size = New System.Drawing.Size(915, 181)
        Me.grp39_介護予防短期認知GH.TabIndex = 145
        Me.grp39_介護予防短期認知GH.TabStop = False
        Me.grp39_介護予防短期認知GH.Text = "39.介護予防認知症対応型共同生活介護(短期利用型)"
        '
        'GroupBox104
        '
        Me.GroupBox104.Controls.Add(Me.RadioButton643)
        Me.GroupBox104.Controls.Add(Me.RadioButton648)
        Me.GroupBox104.Location = New System.Drawing.Point(19, 20)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Size = New System.Drawing.Size(103, 66)
        Me.GroupBox104.TabIndex = 42
        Me.GroupBox104.TabStop = False
        Me.GroupBox104.Text = "施設区分"
        '
        'RadioButton643
        '
        Me.RadioButton643.AutoSize = True
        Me.RadioButton643.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton643.Name = "RadioButton643"
        Me.RadioButton643.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton643.TabIndex = 4
        Me.RadioButton643.Tag = "詳細_介護予防短期痴呆共同_施設区分,varchar,50,2.Ⅱ型"
        Me.RadioButton643.Text = "2.Ⅱ型"
        Me.RadioButton643.UseVisualStyleBackColor = True
        '
        'RadioButton648
        '
        Me.RadioButton648.AutoSize = True
        Me.RadioButton648.Checked = True
        Me.RadioButton648.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton648.Name = "RadioButton648"
        Me.RadioButton648.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton648.TabIndex = 0
        Me.RadioButton648.TabStop = True
        Me.RadioButton648.Tag = "詳細_介護予防短期痴呆共同_施設区分,varchar,50,1.Ⅰ型"
        Me.RadioButton648.Text = "1.Ⅰ型"
        Me.RadioButton648.UseVisualStyleBackColor = True
        '
        'GroupBox105
        '
        Me.GroupBox105.Controls.Add(Me.Panel201)
        Me.GroupBox105.Controls.Add(Me.Panel212)
        Me.GroupBox105.Controls.Add(Me.Label346)
        Me.GroupBox105.Controls.Add(Me.Label350)
        Me.GroupBox105.Controls.Add(Me.Panel237)
        Me.GroupBox105.Controls.Add(Me.Label356)
        Me.GroupBox105.Controls.Add(Me.Panel238)
        Me.GroupBox105.Controls.Add(Me.Label357)
        Me.GroupBox105.Controls.Add(Me.Panel240)
        Me.GroupBox105.Controls.Add(Me.Panel241)
        Me.GroupBox105.Controls.Add(Me.Label359)
        Me.GroupBox105.Controls.Add(Me.Label360)
        Me.GroupBox105.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox105.Name = "GroupBox105"
        Me.GroupBox105.Size = New System.Drawing.Size(634, 153)
        Me.GroupBox105.TabIndex = 39
        Me.GroupBox105.TabStop = False
        Me.GroupBox105.Text = "その他該当する体制等"
        '
        'Panel201
        '
        Me.Panel201.Controls.Add(Me.RadioButton210)
        Me.Panel201.Controls.Add(Me.RadioButton649)
        Me.Panel201.Controls.Add(Me.RadioButton655)
        Me.Panel201.Controls.Add(Me.RadioButton656)
        Me.Panel201.Controls.Add(Me.RadioButton657)
        Me.Panel201.Controls.Add(Me.RadioButton658)
        Me.Panel201.Location = New System.Drawing.Point(203, 120)
        Me.Panel201.Name = "Panel201"
        Me.Panel201.Size = New System.Drawing.Size(424, 20)
        Me.Panel201.TabIndex = 86
        '
        'RadioButton210
        '
        Me.RadioButton210.AutoSize = True
        Me.RadioButton210.Location = New System.Drawing.Point(58, 2)
        Me.RadioButton210.Name = "RadioButton210"
        Me.RadioButton210.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton210.TabIndex = 10
        Me.RadioButton210.TabStop = True
        Me.RadioButton210.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton210.Text = "6.加算Ⅰ"
        Me.RadioButton210.UseVisualStyleBackColor = True
        '
        'RadioButton649
        '
        Me.RadioButton649.AutoSize = True
        Me.RadioButton649.Location = New System.Drawing.Point(130, 2)
        Me.RadioButton649.Name = "RadioButton649"
        Me.RadioButton649.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton649.TabIndex = 9
        Me.RadioButton649.TabStop = True
        Me.RadioButton649.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton649.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton649.UseVisualStyleBackColor = True
        '
        'RadioButton655
        '
        Me.RadioButton655.AutoSize = True
        Me.RadioButton655.Location = New System.Drawing.Point(358, 2)
        Me.RadioButton655.Name = "RadioButton655"
        Me.RadioButton655.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton655.TabIndex = 8
        Me.RadioButton655.TabStop = True
        Me.RadioButton655.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton655.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton655.UseVisualStyleBackColor = True
        '
        'RadioButton656
        '
        Me.RadioButton656.AutoSize = True
        Me.RadioButton656.Location = New System.Drawing.Point(282, 2)
        Me.RadioButton656.Name = "RadioButton656"
        Me.RadioButton656.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton656.TabIndex = 7
        Me.RadioButton656.TabStop = True
        Me.RadioButton656.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton656.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton656.UseVisualStyleBackColor = True
        '
        'RadioButton657
        '
        Me.RadioButton657.AutoSize = True
        Me.RadioButton657.Location = New System.Drawing.Point(206, 2)
        Me.RadioButton657.Name = "RadioButton657"
        Me.RadioButton657.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton657.TabIndex = 6
        Me.RadioButton657.TabStop = True
        Me.RadioButton657.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton657.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton657.UseVisualStyleBackColor = True
        '
        'RadioButton658
        '
        Me.RadioButton658.AutoSize = True
        Me.RadioButton658.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton658.Name = "RadioButton658"
        Me.RadioButton658.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton658.TabIndex = 5
        Me.RadioButton658.TabStop = True
        Me.RadioButton658.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton658.Text = "1.なし"
        Me.RadioButton658.UseVisualStyleBackColor = True
        '
        'Panel212
        '
        Me.Panel212.Controls.Add(Me.RadioButton659)
        Me.Panel212.Controls.Add(Me.RadioButton660)
        Me.Panel212.Controls.Add(Me.RadioButton671)
        Me.Panel212.Controls.Add(Me.RadioButton672)
        Me.Panel212.Controls.Add(Me.RadioButton673)
        Me.Panel212.Location = New System.Drawing.Point(203, 96)
        Me.Panel212.Name = "Panel212"
        Me.Panel212.Size = New System.Drawing.Size(429, 20)
        Me.Panel212.TabIndex = 85
        '
        'RadioButton659
        '
        Me.RadioButton659.AutoSize = True
        Me.RadioButton659.Location = New System.Drawing.Point(92, 2)
        Me.RadioButton659.Name = "RadioButton659"
        Me.RadioButton659.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton659.TabIndex = 4
        Me.RadioButton659.TabStop = True
        Me.RadioButton659.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton659.Text = "5.加算Ⅰイ"
        Me.RadioButton659.UseVisualStyleBackColor = True
        '
        'RadioButton660
        '
        Me.RadioButton660.AutoSize = True
        Me.RadioButton660.Location = New System.Drawing.Point(362, 3)
        Me.RadioButton660.Name = "RadioButton660"
        Me.RadioButton660.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton660.TabIndex = 3
        Me.RadioButton660.TabStop = True
        Me.RadioButton660.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton660.Text = "4.加算Ⅲ"
        Me.RadioButton660.UseVisualStyleBackColor = True
        '
        'RadioButton671
        '
        Me.RadioButton671.AutoSize = True
        Me.RadioButton671.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton671.Name = "RadioButton671"
        Me.RadioButton671.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton671.TabIndex = 2
        Me.RadioButton671.TabStop = True
        Me.RadioButton671.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton671.Text = "3.加算Ⅱ"
        Me.RadioButton671.UseVisualStyleBackColor = True
        '
        'RadioButton672
        '
        Me.RadioButton672.AutoSize = True
        Me.RadioButton672.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton672.Name = "RadioButton672"
        Me.RadioButton672.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton672.TabIndex = 1
        Me.RadioButton672.TabStop = True
        Me.RadioButton672.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton672.Text = "2.加算Ⅰロ"
        Me.RadioButton672.UseVisualStyleBackColor = True
        '
        'RadioButton673
        '
        Me.RadioButton673.AutoSize = True
        Me.RadioButton673.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton673.Name = "RadioButton673"
        Me.RadioButton673.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton673.TabIndex = 0
        Me.RadioButton673.TabStop = True
        Me.RadioButton673.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton673.Text = "1.なし"
        Me.RadioButton673.UseVisualStyleBackColor = True
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(19, 123)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(125, 12)
        Me.Label346.TabIndex = 78
        Me.Label346.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(17, 103)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(138, 12)
        Me.Label350.TabIndex = 66
        Me.Label350.Text = "サービス提供体制強化加算"
        '
        'Panel237
        '
        Me.Panel237.Controls.Add(Me.RadioButton739)
        Me.Panel237.Controls.Add(Me.RadioButton676)
        Me.Panel237.Controls.Add(Me.RadioButton677)
        Me.Panel237.Location = New System.Drawing.Point(203, 54)
        Me.Panel237.Name = "Panel237"
        Me.Panel237.Size = New System.Drawing.Size(361, 21)
        Me.Panel237.TabIndex = 63
        '
        'RadioButton739
        '
        Me.RadioButton739.AutoSize = True
        Me.RadioButton739.Location = New System.Drawing.Point(183, 4)
        Me.RadioButton739.Name = "RadioButton739"
        Me.RadioButton739.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton739.TabIndex = 2
        Me.RadioButton739.TabStop = True
        Me.RadioButton739.Tag = "詳細_介護予防短期痴呆共同_夜間支援体制加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton739.Text = "3.加算Ⅱ"
        Me.RadioButton739.UseVisualStyleBackColor = True
        '
        'RadioButton676
        '
        Me.RadioButton676.AutoSize = True
        Me.RadioButton676.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton676.Name = "RadioButton676"
        Me.RadioButton676.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton676.TabIndex = 1
        Me.RadioButton676.TabStop = True
        Me.RadioButton676.Tag = "詳細_介護予防短期痴呆共同_夜間支援体制加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton676.Text = "2.加算Ⅰ"
        Me.RadioButton676.UseVisualStyleBackColor = True
        '
        'RadioButton677
        '
        Me.RadioButton677.AutoSize = True
        Me.RadioButton677.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton677.Name = "RadioButton677"
        Me.RadioButton677.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton677.TabIndex = 0
        Me.RadioButton677.TabStop = True
        Me.RadioButton677.Tag = "詳細_介護予防短期痴呆共同_夜間支援体制加算,varchar,50,1.なし"
        Me.RadioButton677.Text = "1.なし"
        Me.RadioButton677.UseVisualStyleBackColor = True
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(16, 60)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(101, 12)
        Me.Label356.TabIndex = 62
        Me.Label356.Text = "夜間支援体制加算"
        '
        'Panel238
        '
        Me.Panel238.Controls.Add(Me.RadioButton678)
        Me.Panel238.Controls.Add(Me.RadioButton679)
        Me.Panel238.Location = New System.Drawing.Point(203, 75)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(360, 21)
        Me.Panel238.TabIndex = 61
        '
        'RadioButton678
        '
        Me.RadioButton678.AutoSize = True
        Me.RadioButton678.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton678.Name = "RadioButton678"
        Me.RadioButton678.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton678.TabIndex = 1
        Me.RadioButton678.TabStop = True
        Me.RadioButton678.Tag = "詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton678.Text = "2.あり"
        Me.RadioButton678.UseVisualStyleBackColor = True
        '
        'RadioButton679
        '
        Me.RadioButton679.AutoSize = True
        Me.RadioButton679.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton679.Name = "RadioButton679"
        Me.RadioButton679.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton679.TabIndex = 0
        Me.RadioButton679.TabStop = True
        Me.RadioButton679.Tag = "詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton679.Text = "1.なし"
        Me.RadioButton679.UseVisualStyleBackColor = True
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(16, 81)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(161, 12)
        Me.Label357.TabIndex = 60
        Me.Label357.Text = "若年性認知症利用者受入加算"
        '
        'Panel240
        '
        Me.Panel240.Controls.Add(Me.RadioButton682)
        Me.Panel240.Controls.Add(Me.RadioButton683)
        Me.Panel240.Location = New System.Drawing.Point(203, 13)
        Me.Panel240.Name = "Panel240"
        Me.Panel240.Size = New System.Drawing.Size(374, 21)
        Me.Panel240.TabIndex = 49
        '
        'RadioButton682
        '
        Me.RadioButton682.AutoSize = True
        Me.RadioButton682.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton682.Name = "RadioButton682"
        Me.RadioButton682.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton682.TabIndex = 1
        Me.RadioButton682.TabStop = True
        Me.RadioButton682.Tag = "詳細_介護予防短期痴呆共同_職員欠員,varchar,50,2.介護従業者"
        Me.RadioButton682.Text = "2.介護従業者"
        Me.RadioButton682.UseVisualStyleBackColor = True
        '
        'RadioButton683
        '
        Me.RadioButton683.AutoSize = True
        Me.RadioButton683.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton683.Name = "RadioButton683"
        Me.RadioButton683.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton683.TabIndex = 0
        Me.RadioButton683.TabStop = True
        Me.RadioButton683.Tag = "詳細_介護予防短期痴呆共同_職員欠員,varchar,50,1.なし"
        Me.RadioButton683.Text = "1.なし"
        Me.RadioButton683.UseVisualStyleBackColor = True
        '
        'Panel241
        '
        Me.Panel241.Controls.Add(Me.RadioButton684)
        Me.Panel241.Controls.Add(Me.RadioButton685)
        Me.Panel241.Location = New System.Drawing.Point(203, 34)
        Me.Panel241.Name = "Panel241"
        Me.Panel241.Size = New System.Drawing.Size(367, 20)
        Me.Panel241.TabIndex = 9
        '
        'RadioButton684
        '
        Me.RadioButton684.AutoSize = True
        Me.RadioButton684.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton684.Name = "RadioButton684"
        Me.RadioButton684.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton684.TabIndex = 1
        Me.RadioButton684.Tag = "詳細_介護予防短期痴呆共同_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton684.Text = "6.減算型"
        Me.RadioButton684.UseVisualStyleBackColor = True
        '
        'RadioButton685
        '
        Me.RadioButton685.AutoSize = True
        Me.RadioButton685.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton685.Name = "RadioButton685"
        Me.RadioButton685.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton685.TabIndex = 0
        Me.RadioButton685.Tag = "詳細_介護予防短期痴呆共同_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton685.Text = "1.基準型"
        Me.RadioButton685.UseVisualStyleBackColor = True
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(17, 18)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(148, 12)
        Me.Label359.TabIndex = 2
        Me.Label359.Text = "職員の欠員による減算の状況"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(16, 40)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(101, 12)
        Me.Label360.TabIndex = 1
        Me.Label360.Text = "夜間勤務条件基準"
        '
        'grp51_老人福祉施設
        '
        Me.grp51_老人福祉施設.Controls.Add(Me.GroupBox93)
        Me.grp51_老人福祉施設.Controls.Add(Me.GroupBox68)
        Me.grp51_老人福祉施設.Controls.Add(Me.GroupBox75)
        Me.grp51_老人福祉施設.Controls.Add(Me.GroupBox48)
        Me.grp51_老人福祉施設.Controls.Add(Me.GroupBox27)
        Me.grp51_老人福祉施設.Controls.Add(Me.GroupBox28)
        Me.grp51_老人福祉施設.Location = New System.Drawing.Point(7, 25)
        Me.grp51_老人福祉施設.Name = "grp51_老人福祉施設"
        Me.grp51_老人福祉施設.Size = New System.Drawing.Size(915, 635)
        Me.grp51_老人福祉施設.TabIndex = 125
        Me.grp51_老人福祉施設.TabStop = False
        Me.grp51_老人福祉施設.Text = "51.介護老人福祉施設"
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.MyDate1)
        Me.GroupBox93.Location = New System.Drawing.Point(5, 261)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Size = New System.Drawing.Size(172, 62)
        Me.GroupBox93.TabIndex = 208
        Me.GroupBox93.TabStop = False
        Me.GroupBox93.Text = "多床室設置基準日"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(13, 24)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 209
        Me.MyDate1.Tag = "詳細_福祉施設_多床室設置基準日,datetime"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.RadioButton500)
        Me.GroupBox68.Controls.Add(Me.RadioButton501)
        Me.GroupBox68.Controls.Add(Me.RadioButton503)
        Me.GroupBox68.Location = New System.Drawing.Point(4, 101)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(240, 80)
        Me.GroupBox68.TabIndex = 207
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton500
        '
        Me.RadioButton500.AutoSize = True
        Me.RadioButton500.Location = New System.Drawing.Point(16, 54)
        Me.RadioButton500.Name = "RadioButton500"
        Me.RadioButton500.Size = New System.Drawing.Size(221, 16)
        Me.RadioButton500.TabIndex = 10
        Me.RadioButton500.TabStop = True
        Me.RadioButton500.Tag = "詳細_福祉施設_施設区分_ユニット型,varchar,50,4.ユニット型介護福祉施設"
        Me.RadioButton500.Text = "4.ユニット型経過的小規模介護福祉施設"
        Me.RadioButton500.UseVisualStyleBackColor = True
        '
        'RadioButton501
        '
        Me.RadioButton501.AutoSize = True
        Me.RadioButton501.Location = New System.Drawing.Point(16, 33)
        Me.RadioButton501.Name = "RadioButton501"
        Me.RadioButton501.Size = New System.Drawing.Size(149, 16)
        Me.RadioButton501.TabIndex = 9
        Me.RadioButton501.TabStop = True
        Me.RadioButton501.Tag = "詳細_福祉施設_施設区分_ユニット型,varchar,50,3.ユニット型介護福祉施設"
        Me.RadioButton501.Text = "3.ユニット型介護福祉施設"
        Me.RadioButton501.UseVisualStyleBackColor = True
        '
        'RadioButton503
        '
        Me.RadioButton503.AutoSize = True
        Me.RadioButton503.Location = New System.Drawing.Point(16, 15)
        Me.RadioButton503.Name = "RadioButton503"
        Me.RadioButton503.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton503.TabIndex = 0
        Me.RadioButton503.TabStop = True
        Me.RadioButton503.Tag = "詳細_福祉施設_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton503.Text = "なし"
        Me.RadioButton503.UseVisualStyleBackColor = True
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.Panel251)
        Me.GroupBox75.Controls.Add(Me.Panel204)
        Me.GroupBox75.Controls.Add(Me.Label362)
        Me.GroupBox75.Controls.Add(Me.Label319)
        Me.GroupBox75.Location = New System.Drawing.Point(275, 548)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(616, 73)
        Me.GroupBox75.TabIndex = 206
        Me.GroupBox75.TabStop = False
        Me.GroupBox75.Text = "その他"
        '
        'Panel251
        '
        Me.Panel251.Controls.Add(Me.RadioButton753)
        Me.Panel251.Controls.Add(Me.RadioButton754)
        Me.Panel251.Location = New System.Drawing.Point(180, 19)
        Me.Panel251.Name = "Panel251"
        Me.Panel251.Size = New System.Drawing.Size(297, 20)
        Me.Panel251.TabIndex = 112
        '
        'RadioButton753
        '
        Me.RadioButton753.AutoSize = True
        Me.RadioButton753.Location = New System.Drawing.Point(96, 3)
        Me.RadioButton753.Name = "RadioButton753"
        Me.RadioButton753.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton753.TabIndex = 1
        Me.RadioButton753.TabStop = True
        Me.RadioButton753.Tag = "詳細_福祉施設_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.RadioButton753.Text = "2.あり"
        Me.RadioButton753.UseVisualStyleBackColor = True
        '
        'RadioButton754
        '
        Me.RadioButton754.AutoSize = True
        Me.RadioButton754.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton754.Name = "RadioButton754"
        Me.RadioButton754.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton754.TabIndex = 0
        Me.RadioButton754.TabStop = True
        Me.RadioButton754.Tag = "詳細_福祉施設_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.RadioButton754.Text = "1.なし"
        Me.RadioButton754.UseVisualStyleBackColor = True
        '
        'Panel204
        '
        Me.Panel204.Controls.Add(Me.RadioButton505)
        Me.Panel204.Controls.Add(Me.RadioButton510)
        Me.Panel204.Location = New System.Drawing.Point(180, 43)
        Me.Panel204.Name = "Panel204"
        Me.Panel204.Size = New System.Drawing.Size(298, 20)
        Me.Panel204.TabIndex = 99
        '
        'RadioButton505
        '
        Me.RadioButton505.AutoSize = True
        Me.RadioButton505.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton505.Name = "RadioButton505"
        Me.RadioButton505.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton505.TabIndex = 1
        Me.RadioButton505.TabStop = True
        Me.RadioButton505.Tag = "詳細_福祉施設_在宅復帰支援機能加算,varchar,50,2.あり"
        Me.RadioButton505.Text = "2.あり"
        Me.RadioButton505.UseVisualStyleBackColor = True
        '
        'RadioButton510
        '
        Me.RadioButton510.AutoSize = True
        Me.RadioButton510.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton510.Name = "RadioButton510"
        Me.RadioButton510.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton510.TabIndex = 0
        Me.RadioButton510.TabStop = True
        Me.RadioButton510.Tag = "詳細_福祉施設_在宅復帰支援機能加算,varchar,50,1.なし"
        Me.RadioButton510.Text = "1.なし"
        Me.RadioButton510.UseVisualStyleBackColor = True
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(16, 24)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(125, 12)
        Me.Label362.TabIndex = 111
        Me.Label362.Text = "口腔衛生管理体制加算"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(16, 48)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(125, 12)
        Me.Label319.TabIndex = 98
        Me.Label319.Text = "在宅復帰支援機能加算"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.RadioButton495)
        Me.GroupBox48.Controls.Add(Me.RadioButton496)
        Me.GroupBox48.Location = New System.Drawing.Point(5, 190)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(264, 62)
        Me.GroupBox48.TabIndex = 41
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "定員数区分"
        '
        'RadioButton495
        '
        Me.RadioButton495.AutoSize = True
        Me.RadioButton495.Location = New System.Drawing.Point(16, 39)
        Me.RadioButton495.Name = "RadioButton495"
        Me.RadioButton495.Size = New System.Drawing.Size(173, 16)
        Me.RadioButton495.TabIndex = 4
        Me.RadioButton495.TabStop = True
        Me.RadioButton495.Tag = "詳細_福祉施設_定員数区分,varchar,50,2.30人または51人以上"
        Me.RadioButton495.Text = "2.51人以上又は経過的小規模"
        Me.RadioButton495.UseVisualStyleBackColor = True
        '
        'RadioButton496
        '
        Me.RadioButton496.AutoSize = True
        Me.RadioButton496.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton496.Name = "RadioButton496"
        Me.RadioButton496.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton496.TabIndex = 0
        Me.RadioButton496.TabStop = True
        Me.RadioButton496.Tag = "詳細_福祉施設_定員数区分,varchar,50,1.31人～50人まで"
        Me.RadioButton496.Text = "1.30人以上50人以下"
        Me.RadioButton496.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RadioButton504)
        Me.GroupBox27.Controls.Add(Me.radio福祉施設_施設区分_2)
        Me.GroupBox27.Controls.Add(Me.radio福祉施設_施設区分_1)
        Me.GroupBox27.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(240, 73)
        Me.GroupBox27.TabIndex = 40
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "施設等の区分(従来型)"
        '
        'RadioButton504
        '
        Me.RadioButton504.AutoSize = True
        Me.RadioButton504.Location = New System.Drawing.Point(16, 14)
        Me.RadioButton504.Name = "RadioButton504"
        Me.RadioButton504.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton504.TabIndex = 5
        Me.RadioButton504.TabStop = True
        Me.RadioButton504.Tag = "詳細_福祉施設_施設区分,varchar,50,0.なし"
        Me.RadioButton504.Text = "なし"
        Me.RadioButton504.UseVisualStyleBackColor = True
        '
        'radio福祉施設_施設区分_2
        '
        Me.radio福祉施設_施設区分_2.AutoSize = True
        Me.radio福祉施設_施設区分_2.Location = New System.Drawing.Point(16, 49)
        Me.radio福祉施設_施設区分_2.Name = "radio福祉施設_施設区分_2"
        Me.radio福祉施設_施設区分_2.Size = New System.Drawing.Size(175, 16)
        Me.radio福祉施設_施設区分_2.TabIndex = 4
        Me.radio福祉施設_施設区分_2.TabStop = True
        Me.radio福祉施設_施設区分_2.Tag = "詳細_福祉施設_施設区分,varchar,50,2.小規模介護福祉施設"
        Me.radio福祉施設_施設区分_2.Text = "2.経過的小規模介護福祉施設"
        Me.radio福祉施設_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio福祉施設_施設区分_1
        '
        Me.radio福祉施設_施設区分_1.AutoSize = True
        Me.radio福祉施設_施設区分_1.Location = New System.Drawing.Point(16, 32)
        Me.radio福祉施設_施設区分_1.Name = "radio福祉施設_施設区分_1"
        Me.radio福祉施設_施設区分_1.Size = New System.Drawing.Size(103, 16)
        Me.radio福祉施設_施設区分_1.TabIndex = 0
        Me.radio福祉施設_施設区分_1.TabStop = True
        Me.radio福祉施設_施設区分_1.Tag = "詳細_福祉施設_施設区分,varchar,50,1.介護福祉施設"
        Me.radio福祉施設_施設区分_1.Text = "1.介護福祉施設"
        Me.radio福祉施設_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Panel90)
        Me.GroupBox28.Controls.Add(Me.Label112)
        Me.GroupBox28.Controls.Add(Me.Panel71)
        Me.GroupBox28.Controls.Add(Me.Label90)
        Me.GroupBox28.Controls.Add(Me.Panel70)
        Me.GroupBox28.Controls.Add(Me.Label89)
        Me.GroupBox28.Controls.Add(Me.Panel69)
        Me.GroupBox28.Controls.Add(Me.Label88)
        Me.GroupBox28.Controls.Add(Me.Panel17)
        Me.GroupBox28.Controls.Add(Me.Panel210)
        Me.GroupBox28.Controls.Add(Me.Label328)
        Me.GroupBox28.Controls.Add(Me.Label153)
        Me.GroupBox28.Controls.Add(Me.Panel65)
        Me.GroupBox28.Controls.Add(Me.Panel23)
        Me.GroupBox28.Controls.Add(Me.Label41)
        Me.GroupBox28.Controls.Add(Me.Panel22)
        Me.GroupBox28.Controls.Add(Me.Label40)
        Me.GroupBox28.Controls.Add(Me.Panel21)
        Me.GroupBox28.Controls.Add(Me.Label39)
        Me.GroupBox28.Controls.Add(Me.Panel20)
        Me.GroupBox28.Controls.Add(Me.Label35)
        Me.GroupBox28.Controls.Add(Me.Panel19)
        Me.GroupBox28.Controls.Add(Me.Label34)
        Me.GroupBox28.Controls.Add(Me.Label28)
        Me.GroupBox28.Controls.Add(Me.Panel18)
        Me.GroupBox28.Controls.Add(Me.Label32)
        Me.GroupBox28.Controls.Add(Me.Panel135)
        Me.GroupBox28.Controls.Add(Me.Label231)
        Me.GroupBox28.Controls.Add(Me.Panel134)
        Me.GroupBox28.Controls.Add(Me.Label230)
        Me.GroupBox28.Controls.Add(Me.Panel133)
        Me.GroupBox28.Controls.Add(Me.Label229)
        Me.GroupBox28.Controls.Add(Me.Panel123)
        Me.GroupBox28.Controls.Add(Me.Label219)
        Me.GroupBox28.Controls.Add(Me.Panel124)
        Me.GroupBox28.Controls.Add(Me.Label220)
        Me.GroupBox28.Controls.Add(Me.Panel125)
        Me.GroupBox28.Controls.Add(Me.Label221)
        Me.GroupBox28.Controls.Add(Me.Panel126)
        Me.GroupBox28.Controls.Add(Me.Panel127)
        Me.GroupBox28.Controls.Add(Me.Panel129)
        Me.GroupBox28.Controls.Add(Me.Label222)
        Me.GroupBox28.Controls.Add(Me.Label223)
        Me.GroupBox28.Controls.Add(Me.Label225)
        Me.GroupBox28.Controls.Add(Me.Panel130)
        Me.GroupBox28.Controls.Add(Me.Panel131)
        Me.GroupBox28.Controls.Add(Me.Label226)
        Me.GroupBox28.Controls.Add(Me.Label227)
        Me.GroupBox28.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(634, 518)
        Me.GroupBox28.TabIndex = 39
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "その他該当する体制等"
        '
        'Panel90
        '
        Me.Panel90.Controls.Add(Me.RadioButton257)
        Me.Panel90.Controls.Add(Me.RadioButton322)
        Me.Panel90.Location = New System.Drawing.Point(200, 196)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(297, 20)
        Me.Panel90.TabIndex = 114
        '
        'RadioButton257
        '
        Me.RadioButton257.AutoSize = True
        Me.RadioButton257.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton257.Name = "RadioButton257"
        Me.RadioButton257.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton257.TabIndex = 1
        Me.RadioButton257.TabStop = True
        Me.RadioButton257.Tag = "詳細_福祉施設_生活機能向上連携加算,varchar,50,2.あり"
        Me.RadioButton257.Text = "2.あり"
        Me.RadioButton257.UseVisualStyleBackColor = True
        '
        'RadioButton322
        '
        Me.RadioButton322.AutoSize = True
        Me.RadioButton322.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton322.Name = "RadioButton322"
        Me.RadioButton322.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton322.TabIndex = 0
        Me.RadioButton322.TabStop = True
        Me.RadioButton322.Tag = "詳細_福祉施設_生活機能向上連携加算,varchar,50,1.なし"
        Me.RadioButton322.Text = "1.なし"
        Me.RadioButton322.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(16, 201)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(125, 12)
        Me.Label112.TabIndex = 113
        Me.Label112.Text = "生活機能向上連携加算"
        '
        'Panel71
        '
        Me.Panel71.Controls.Add(Me.RadioButton264)
        Me.Panel71.Controls.Add(Me.RadioButton265)
        Me.Panel71.Location = New System.Drawing.Point(200, 436)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(298, 20)
        Me.Panel71.TabIndex = 112
        '
        'RadioButton264
        '
        Me.RadioButton264.AutoSize = True
        Me.RadioButton264.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton264.Name = "RadioButton264"
        Me.RadioButton264.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton264.TabIndex = 1
        Me.RadioButton264.TabStop = True
        Me.RadioButton264.Tag = "詳細_福祉施設_褥瘡マネジメント加算,varchar,50,2.あり"
        Me.RadioButton264.Text = "2.あり"
        Me.RadioButton264.UseVisualStyleBackColor = True
        '
        'RadioButton265
        '
        Me.RadioButton265.AutoSize = True
        Me.RadioButton265.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton265.Name = "RadioButton265"
        Me.RadioButton265.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton265.TabIndex = 0
        Me.RadioButton265.TabStop = True
        Me.RadioButton265.Tag = "詳細_福祉施設_褥瘡マネジメント加算,varchar,50,1.なし"
        Me.RadioButton265.Text = "1.なし"
        Me.RadioButton265.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(16, 441)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(107, 12)
        Me.Label90.TabIndex = 111
        Me.Label90.Text = "褥瘡マネジメント加算"
        '
        'Panel70
        '
        Me.Panel70.Controls.Add(Me.RadioButton262)
        Me.Panel70.Controls.Add(Me.RadioButton263)
        Me.Panel70.Location = New System.Drawing.Point(200, 336)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(297, 20)
        Me.Panel70.TabIndex = 110
        '
        'RadioButton262
        '
        Me.RadioButton262.AutoSize = True
        Me.RadioButton262.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton262.Name = "RadioButton262"
        Me.RadioButton262.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton262.TabIndex = 1
        Me.RadioButton262.TabStop = True
        Me.RadioButton262.Tag = "詳細_福祉施設_配置医師緊急時対応加算,varchar,50,2.あり"
        Me.RadioButton262.Text = "2.あり"
        Me.RadioButton262.UseVisualStyleBackColor = True
        '
        'RadioButton263
        '
        Me.RadioButton263.AutoSize = True
        Me.RadioButton263.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton263.Name = "RadioButton263"
        Me.RadioButton263.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton263.TabIndex = 0
        Me.RadioButton263.TabStop = True
        Me.RadioButton263.Tag = "詳細_福祉施設_配置医師緊急時対応加算,varchar,50,1.なし"
        Me.RadioButton263.Text = "1.なし"
        Me.RadioButton263.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(16, 341)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(137, 12)
        Me.Label89.TabIndex = 109
        Me.Label89.Text = "配置医師緊急時対応加算"
        '
        'Panel69
        '
        Me.Panel69.Controls.Add(Me.RadioButton260)
        Me.Panel69.Controls.Add(Me.RadioButton261)
        Me.Panel69.Location = New System.Drawing.Point(200, 155)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(360, 21)
        Me.Panel69.TabIndex = 108
        '
        'RadioButton260
        '
        Me.RadioButton260.AutoSize = True
        Me.RadioButton260.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton260.Name = "RadioButton260"
        Me.RadioButton260.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton260.TabIndex = 1
        Me.RadioButton260.TabStop = True
        Me.RadioButton260.Tag = "詳細_福祉施設_介護ロボットの導入,varchar,50,2.あり"
        Me.RadioButton260.Text = "2.あり"
        Me.RadioButton260.UseVisualStyleBackColor = True
        '
        'RadioButton261
        '
        Me.RadioButton261.AutoSize = True
        Me.RadioButton261.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton261.Name = "RadioButton261"
        Me.RadioButton261.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton261.TabIndex = 0
        Me.RadioButton261.TabStop = True
        Me.RadioButton261.Tag = "詳細_福祉施設_介護ロボットの導入,varchar,50,1.なし"
        Me.RadioButton261.Text = "1.なし"
        Me.RadioButton261.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(16, 161)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(97, 12)
        Me.Label88.TabIndex = 107
        Me.Label88.Text = "介護ロボットの導入"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.RadioButton167)
        Me.Panel17.Controls.Add(Me.RadioButton94)
        Me.Panel17.Controls.Add(Me.RadioButton95)
        Me.Panel17.Controls.Add(Me.RadioButton96)
        Me.Panel17.Controls.Add(Me.RadioButton97)
        Me.Panel17.Controls.Add(Me.RadioButton572)
        Me.Panel17.Location = New System.Drawing.Point(200, 476)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(429, 20)
        Me.Panel17.TabIndex = 106
        '
        'RadioButton167
        '
        Me.RadioButton167.AutoSize = True
        Me.RadioButton167.Location = New System.Drawing.Point(58, 3)
        Me.RadioButton167.Name = "RadioButton167"
        Me.RadioButton167.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton167.TabIndex = 10
        Me.RadioButton167.TabStop = True
        Me.RadioButton167.Tag = "詳細_福祉施設_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton167.Text = "6.加算Ⅰ"
        Me.RadioButton167.UseVisualStyleBackColor = True
        '
        'RadioButton94
        '
        Me.RadioButton94.AutoSize = True
        Me.RadioButton94.Location = New System.Drawing.Point(130, 3)
        Me.RadioButton94.Name = "RadioButton94"
        Me.RadioButton94.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton94.TabIndex = 9
        Me.RadioButton94.TabStop = True
        Me.RadioButton94.Tag = "詳細_福祉施設_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton94.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton94.UseVisualStyleBackColor = True
        '
        'RadioButton95
        '
        Me.RadioButton95.AutoSize = True
        Me.RadioButton95.Location = New System.Drawing.Point(358, 3)
        Me.RadioButton95.Name = "RadioButton95"
        Me.RadioButton95.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton95.TabIndex = 8
        Me.RadioButton95.TabStop = True
        Me.RadioButton95.Tag = "詳細_福祉施設_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton95.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton95.UseVisualStyleBackColor = True
        '
        'RadioButton96
        '
        Me.RadioButton96.AutoSize = True
        Me.RadioButton96.Location = New System.Drawing.Point(282, 3)
        Me.RadioButton96.Name = "RadioButton96"
        Me.RadioButton96.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton96.TabIndex = 7
        Me.RadioButton96.TabStop = True
        Me.RadioButton96.Tag = "詳細_福祉施設_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton96.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton96.UseVisualStyleBackColor = True
        '
        'RadioButton97
        '
        Me.RadioButton97.AutoSize = True
        Me.RadioButton97.Location = New System.Drawing.Point(206, 3)
        Me.RadioButton97.Name = "RadioButton97"
        Me.RadioButton97.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton97.TabIndex = 6
        Me.RadioButton97.TabStop = True
        Me.RadioButton97.Tag = "詳細_福祉施設_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton97.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton97.UseVisualStyleBackColor = True
        '
        'RadioButton572
        '
        Me.RadioButton572.AutoSize = True
        Me.RadioButton572.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton572.Name = "RadioButton572"
        Me.RadioButton572.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton572.TabIndex = 5
        Me.RadioButton572.TabStop = True
        Me.RadioButton572.Tag = "詳細_福祉施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton572.Text = "1.なし"
        Me.RadioButton572.UseVisualStyleBackColor = True
        '
        'Panel210
        '
        Me.Panel210.Controls.Add(Me.RadioButton573)
        Me.Panel210.Controls.Add(Me.RadioButton574)
        Me.Panel210.Controls.Add(Me.RadioButton575)
        Me.Panel210.Controls.Add(Me.RadioButton674)
        Me.Panel210.Controls.Add(Me.RadioButton675)
        Me.Panel210.Location = New System.Drawing.Point(200, 456)
        Me.Panel210.Name = "Panel210"
        Me.Panel210.Size = New System.Drawing.Size(429, 20)
        Me.Panel210.TabIndex = 105
        '
        'RadioButton573
        '
        Me.RadioButton573.AutoSize = True
        Me.RadioButton573.Location = New System.Drawing.Point(92, 2)
        Me.RadioButton573.Name = "RadioButton573"
        Me.RadioButton573.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton573.TabIndex = 4
        Me.RadioButton573.TabStop = True
        Me.RadioButton573.Tag = "詳細_福祉施設_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton573.Text = "5.加算Ⅰイ"
        Me.RadioButton573.UseVisualStyleBackColor = True
        '
        'RadioButton574
        '
        Me.RadioButton574.AutoSize = True
        Me.RadioButton574.Location = New System.Drawing.Point(362, 3)
        Me.RadioButton574.Name = "RadioButton574"
        Me.RadioButton574.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton574.TabIndex = 3
        Me.RadioButton574.TabStop = True
        Me.RadioButton574.Tag = "詳細_福祉施設_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton574.Text = "4.加算Ⅲ"
        Me.RadioButton574.UseVisualStyleBackColor = True
        '
        'RadioButton575
        '
        Me.RadioButton575.AutoSize = True
        Me.RadioButton575.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton575.Name = "RadioButton575"
        Me.RadioButton575.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton575.TabIndex = 2
        Me.RadioButton575.TabStop = True
        Me.RadioButton575.Tag = "詳細_福祉施設_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton575.Text = "3.加算Ⅱ"
        Me.RadioButton575.UseVisualStyleBackColor = True
        '
        'RadioButton674
        '
        Me.RadioButton674.AutoSize = True
        Me.RadioButton674.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton674.Name = "RadioButton674"
        Me.RadioButton674.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton674.TabIndex = 1
        Me.RadioButton674.TabStop = True
        Me.RadioButton674.Tag = "詳細_福祉施設_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton674.Text = "2.加算Ⅰロ"
        Me.RadioButton674.UseVisualStyleBackColor = True
        '
        'RadioButton675
        '
        Me.RadioButton675.AutoSize = True
        Me.RadioButton675.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton675.Name = "RadioButton675"
        Me.RadioButton675.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton675.TabIndex = 0
        Me.RadioButton675.TabStop = True
        Me.RadioButton675.Tag = "詳細_福祉施設_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton675.Text = "1.なし"
        Me.RadioButton675.UseVisualStyleBackColor = True
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(16, 480)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(125, 12)
        Me.Label328.TabIndex = 104
        Me.Label328.Text = "介護職員処遇改善加算"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(16, 121)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(125, 12)
        Me.Label153.TabIndex = 97
        Me.Label153.Text = "日常生活継続支援加算"
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.RadioButton201)
        Me.Panel65.Controls.Add(Me.RadioButton223)
        Me.Panel65.Location = New System.Drawing.Point(200, 115)
        Me.Panel65.Name = "Panel65"
    End Sub
End Class
