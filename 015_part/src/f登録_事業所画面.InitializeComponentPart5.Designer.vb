Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(16, 140)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(125, 12)
        Me.Label149.TabIndex = 8
        Me.Label149.Text = "療養環境基準（療養室）"
        '
        'Panel213
        '
        Me.Panel213.Controls.Add(Me.RadioButton808)
        Me.Panel213.Controls.Add(Me.RadioButton809)
        Me.Panel213.Controls.Add(Me.RadioButton810)
        Me.Panel213.Location = New System.Drawing.Point(202, 235)
        Me.Panel213.Name = "Panel213"
        Me.Panel213.Size = New System.Drawing.Size(300, 20)
        Me.Panel213.TabIndex = 19
        '
        'RadioButton808
        '
        Me.RadioButton808.AutoSize = True
        Me.RadioButton808.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton808.Name = "RadioButton808"
        Me.RadioButton808.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton808.TabIndex = 2
        Me.RadioButton808.TabStop = True
        Me.RadioButton808.Tag = "詳細_短期医療院_重度認知症疾患療養体制加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton808.Text = "3.加算Ⅱ"
        Me.RadioButton808.UseVisualStyleBackColor = True
        '
        'RadioButton809
        '
        Me.RadioButton809.AutoSize = True
        Me.RadioButton809.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton809.Name = "RadioButton809"
        Me.RadioButton809.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton809.TabIndex = 1
        Me.RadioButton809.TabStop = True
        Me.RadioButton809.Tag = "詳細_短期医療院_重度認知症疾患療養体制加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton809.Text = "2.加算Ⅰ"
        Me.RadioButton809.UseVisualStyleBackColor = True
        '
        'RadioButton810
        '
        Me.RadioButton810.AutoSize = True
        Me.RadioButton810.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton810.Name = "RadioButton810"
        Me.RadioButton810.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton810.TabIndex = 0
        Me.RadioButton810.TabStop = True
        Me.RadioButton810.Tag = "詳細_短期医療院_重度認知症疾患療養体制加算,varchar,50,1.なし"
        Me.RadioButton810.Text = "1.なし"
        Me.RadioButton810.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(16, 240)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(161, 12)
        Me.Label150.TabIndex = 18
        Me.Label150.Text = "重度認知症疾患療養体制加算"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(16, 220)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(107, 12)
        Me.Label151.TabIndex = 16
        Me.Label151.Text = "認知症専門ケア加算"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(16, 340)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(138, 12)
        Me.Label155.TabIndex = 24
        Me.Label155.Text = "サービス提供体制強化加算"
        '
        'Panel247
        '
        Me.Panel247.Controls.Add(Me.RadioButton813)
        Me.Panel247.Controls.Add(Me.RadioButton814)
        Me.Panel247.Location = New System.Drawing.Point(202, 115)
        Me.Panel247.Name = "Panel247"
        Me.Panel247.Size = New System.Drawing.Size(300, 20)
        Me.Panel247.TabIndex = 7
        '
        'RadioButton813
        '
        Me.RadioButton813.AutoSize = True
        Me.RadioButton813.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton813.Name = "RadioButton813"
        Me.RadioButton813.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton813.TabIndex = 1
        Me.RadioButton813.TabStop = True
        Me.RadioButton813.Tag = "詳細_短期医療院_療養環境基準_廊下,varchar,50,2.減算型"
        Me.RadioButton813.Text = "2.減算型"
        Me.RadioButton813.UseVisualStyleBackColor = True
        '
        'RadioButton814
        '
        Me.RadioButton814.AutoSize = True
        Me.RadioButton814.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton814.Name = "RadioButton814"
        Me.RadioButton814.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton814.TabIndex = 0
        Me.RadioButton814.TabStop = True
        Me.RadioButton814.Tag = "詳細_短期医療院_療養環境基準_廊下,varchar,50,1.基準型"
        Me.RadioButton814.Text = "1.基準型"
        Me.RadioButton814.UseVisualStyleBackColor = True
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(16, 120)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(113, 12)
        Me.Label156.TabIndex = 6
        Me.Label156.Text = "療養環境基準（廊下）"
        '
        'Panel249
        '
        Me.Panel249.Controls.Add(Me.RadioButton867)
        Me.Panel249.Controls.Add(Me.RadioButton815)
        Me.Panel249.Controls.Add(Me.RadioButton816)
        Me.Panel249.Controls.Add(Me.RadioButton817)
        Me.Panel249.Location = New System.Drawing.Point(202, 255)
        Me.Panel249.Name = "Panel249"
        Me.Panel249.Size = New System.Drawing.Size(300, 40)
        Me.Panel249.TabIndex = 21
        '
        'RadioButton867
        '
        Me.RadioButton867.AutoSize = True
        Me.RadioButton867.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton867.Name = "RadioButton867"
        Me.RadioButton867.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton867.TabIndex = 3
        Me.RadioButton867.TabStop = True
        Me.RadioButton867.Tag = "詳細_短期医療院_特別診療費項目,varchar,50,4.なし"
        Me.RadioButton867.Text = "4.なし"
        Me.RadioButton867.UseVisualStyleBackColor = True
        '
        'RadioButton815
        '
        Me.RadioButton815.AutoSize = True
        Me.RadioButton815.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton815.Name = "RadioButton815"
        Me.RadioButton815.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton815.TabIndex = 2
        Me.RadioButton815.TabStop = True
        Me.RadioButton815.Tag = "詳細_短期医療院_特別診療費項目,varchar,50,3.集団コミュニケーション療法"
        Me.RadioButton815.Text = "3.集団コミュニケーション療法"
        Me.RadioButton815.UseVisualStyleBackColor = True
        '
        'RadioButton816
        '
        Me.RadioButton816.AutoSize = True
        Me.RadioButton816.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton816.Name = "RadioButton816"
        Me.RadioButton816.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton816.TabIndex = 1
        Me.RadioButton816.TabStop = True
        Me.RadioButton816.Tag = "詳細_短期医療院_特別診療費項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton816.Text = "2.薬剤管理指導"
        Me.RadioButton816.UseVisualStyleBackColor = True
        '
        'RadioButton817
        '
        Me.RadioButton817.AutoSize = True
        Me.RadioButton817.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton817.Name = "RadioButton817"
        Me.RadioButton817.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton817.TabIndex = 0
        Me.RadioButton817.TabStop = True
        Me.RadioButton817.Tag = "詳細_短期医療院_特別診療費項目,varchar,50,1.重症皮膚潰瘍管理指導"
        Me.RadioButton817.Text = "1.重症皮膚潰瘍管理指導"
        Me.RadioButton817.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(16, 260)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(89, 12)
        Me.Label157.TabIndex = 20
        Me.Label157.Text = "特別診療費項目"
        '
        'Panel250
        '
        Me.Panel250.Controls.Add(Me.RadioButton818)
        Me.Panel250.Controls.Add(Me.RadioButton819)
        Me.Panel250.Location = New System.Drawing.Point(202, 175)
        Me.Panel250.Name = "Panel250"
        Me.Panel250.Size = New System.Drawing.Size(300, 20)
        Me.Panel250.TabIndex = 13
        '
        'RadioButton818
        '
        Me.RadioButton818.AutoSize = True
        Me.RadioButton818.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton818.Name = "RadioButton818"
        Me.RadioButton818.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton818.TabIndex = 1
        Me.RadioButton818.TabStop = True
        Me.RadioButton818.Tag = "詳細_短期医療院_送迎体制,varchar,50,2.対応可"
        Me.RadioButton818.Text = "2.対応可"
        Me.RadioButton818.UseVisualStyleBackColor = True
        '
        'RadioButton819
        '
        Me.RadioButton819.AutoSize = True
        Me.RadioButton819.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton819.Name = "RadioButton819"
        Me.RadioButton819.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton819.TabIndex = 0
        Me.RadioButton819.TabStop = True
        Me.RadioButton819.Tag = "詳細_短期医療院_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton819.Text = "1.対応不可"
        Me.RadioButton819.UseVisualStyleBackColor = True
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(16, 180)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(53, 12)
        Me.Label158.TabIndex = 12
        Me.Label158.Text = "送迎体制"
        '
        'Panel252
        '
        Me.Panel252.Controls.Add(Me.RadioButton820)
        Me.Panel252.Controls.Add(Me.RadioButton821)
        Me.Panel252.Controls.Add(Me.RadioButton822)
        Me.Panel252.Controls.Add(Me.RadioButton823)
        Me.Panel252.Controls.Add(Me.RadioButton824)
        Me.Panel252.Controls.Add(Me.RadioButton825)
        Me.Panel252.Location = New System.Drawing.Point(202, 295)
        Me.Panel252.Name = "Panel252"
        Me.Panel252.Size = New System.Drawing.Size(300, 40)
        Me.Panel252.TabIndex = 23
        '
        'RadioButton820
        '
        Me.RadioButton820.AutoSize = True
        Me.RadioButton820.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton820.Name = "RadioButton820"
        Me.RadioButton820.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton820.TabIndex = 5
        Me.RadioButton820.TabStop = True
        Me.RadioButton820.Tag = "詳細_短期医療院_リハビリ提供体制,varchar,50,7.なし"
        Me.RadioButton820.Text = "7.なし"
        Me.RadioButton820.UseVisualStyleBackColor = True
        '
        'RadioButton821
        '
        Me.RadioButton821.AutoSize = True
        Me.RadioButton821.Location = New System.Drawing.Point(124, 20)
        Me.RadioButton821.Name = "RadioButton821"
        Me.RadioButton821.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton821.TabIndex = 4
        Me.RadioButton821.TabStop = True
        Me.RadioButton821.Tag = "詳細_短期医療院_リハビリ提供体制,varchar,50,6.その他"
        Me.RadioButton821.Text = "6.その他"
        Me.RadioButton821.UseVisualStyleBackColor = True
        '
        'RadioButton822
        '
        Me.RadioButton822.AutoSize = True
        Me.RadioButton822.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton822.Name = "RadioButton822"
        Me.RadioButton822.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton822.TabIndex = 3
        Me.RadioButton822.TabStop = True
        Me.RadioButton822.Tag = "詳細_短期医療院_リハビリ提供体制,varchar,50,5.精神科作業療法"
        Me.RadioButton822.Text = "5.精神科作業療法"
        Me.RadioButton822.UseVisualStyleBackColor = True
        '
        'RadioButton823
        '
        Me.RadioButton823.AutoSize = True
        Me.RadioButton823.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton823.Name = "RadioButton823"
        Me.RadioButton823.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton823.TabIndex = 2
        Me.RadioButton823.TabStop = True
        Me.RadioButton823.Tag = "詳細_短期医療院_リハビリ提供体制,varchar,50,4.言語聴覚療法"
        Me.RadioButton823.Text = "4.言語聴覚療法"
        Me.RadioButton823.UseVisualStyleBackColor = True
        '
        'RadioButton824
        '
        Me.RadioButton824.AutoSize = True
        Me.RadioButton824.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton824.Name = "RadioButton824"
        Me.RadioButton824.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton824.TabIndex = 1
        Me.RadioButton824.TabStop = True
        Me.RadioButton824.Tag = "詳細_短期医療院_リハビリ提供体制,varchar,50,3.作業療法"
        Me.RadioButton824.Text = "3.作業療法"
        Me.RadioButton824.UseVisualStyleBackColor = True
        '
        'RadioButton825
        '
        Me.RadioButton825.AutoSize = True
        Me.RadioButton825.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton825.Name = "RadioButton825"
        Me.RadioButton825.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton825.TabIndex = 0
        Me.RadioButton825.TabStop = True
        Me.RadioButton825.Tag = "詳細_短期医療院_リハビリ提供体制,varchar,50,2.理学療法Ⅰ"
        Me.RadioButton825.Text = "2.理学療法Ⅰ"
        Me.RadioButton825.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(16, 300)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(116, 12)
        Me.Label159.TabIndex = 22
        Me.Label159.Text = "ﾘﾊﾋﾞﾘﾃｰｼｮﾝ提供体制"
        '
        'Panel253
        '
        Me.Panel253.Controls.Add(Me.RadioButton826)
        Me.Panel253.Controls.Add(Me.RadioButton827)
        Me.Panel253.Location = New System.Drawing.Point(202, 155)
        Me.Panel253.Name = "Panel253"
        Me.Panel253.Size = New System.Drawing.Size(300, 20)
        Me.Panel253.TabIndex = 11
        '
        'RadioButton826
        '
        Me.RadioButton826.AutoSize = True
        Me.RadioButton826.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton826.Name = "RadioButton826"
        Me.RadioButton826.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton826.TabIndex = 1
        Me.RadioButton826.TabStop = True
        Me.RadioButton826.Tag = "詳細_短期医療院_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton826.Text = "2.あり"
        Me.RadioButton826.UseVisualStyleBackColor = True
        '
        'RadioButton827
        '
        Me.RadioButton827.AutoSize = True
        Me.RadioButton827.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton827.Name = "RadioButton827"
        Me.RadioButton827.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton827.TabIndex = 0
        Me.RadioButton827.TabStop = True
        Me.RadioButton827.Tag = "詳細_短期医療院_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton827.Text = "1.なし"
        Me.RadioButton827.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(16, 160)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(161, 12)
        Me.Label160.TabIndex = 10
        Me.Label160.Text = "若年性認知症入所者受入加算"
        '
        'Panel255
        '
        Me.Panel255.Controls.Add(Me.RadioButton828)
        Me.Panel255.Controls.Add(Me.RadioButton829)
        Me.Panel255.Location = New System.Drawing.Point(202, 95)
        Me.Panel255.Name = "Panel255"
        Me.Panel255.Size = New System.Drawing.Size(300, 20)
        Me.Panel255.TabIndex = 5
        '
        'RadioButton828
        '
        Me.RadioButton828.AutoSize = True
        Me.RadioButton828.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton828.Name = "RadioButton828"
        Me.RadioButton828.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton828.TabIndex = 1
        Me.RadioButton828.TabStop = True
        Me.RadioButton828.Tag = "詳細_短期医療院_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton828.Text = "2.対応可"
        Me.RadioButton828.UseVisualStyleBackColor = True
        '
        'RadioButton829
        '
        Me.RadioButton829.AutoSize = True
        Me.RadioButton829.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton829.Name = "RadioButton829"
        Me.RadioButton829.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton829.TabIndex = 0
        Me.RadioButton829.TabStop = True
        Me.RadioButton829.Tag = "詳細_短期医療院_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton829.Text = "1.対応不可"
        Me.RadioButton829.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(16, 100)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(81, 12)
        Me.Label162.TabIndex = 4
        Me.Label162.Text = "ユニットケア体制"
        '
        'Panel257
        '
        Me.Panel257.Controls.Add(Me.RadioButton833)
        Me.Panel257.Controls.Add(Me.RadioButton834)
        Me.Panel257.Controls.Add(Me.RadioButton835)
        Me.Panel257.Controls.Add(Me.RadioButton836)
        Me.Panel257.Controls.Add(Me.RadioButton837)
        Me.Panel257.Location = New System.Drawing.Point(202, 55)
        Me.Panel257.Name = "Panel257"
        Me.Panel257.Size = New System.Drawing.Size(300, 40)
        Me.Panel257.TabIndex = 3
        '
        'RadioButton833
        '
        Me.RadioButton833.AutoSize = True
        Me.RadioButton833.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton833.Name = "RadioButton833"
        Me.RadioButton833.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton833.TabIndex = 4
        Me.RadioButton833.TabStop = True
        Me.RadioButton833.Tag = "詳細_短期医療院_職員欠員,varchar,50,5.介護職員"
        Me.RadioButton833.Text = "5.介護職員"
        Me.RadioButton833.UseVisualStyleBackColor = True
        '
        'RadioButton834
        '
        Me.RadioButton834.AutoSize = True
        Me.RadioButton834.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton834.Name = "RadioButton834"
        Me.RadioButton834.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton834.TabIndex = 3
        Me.RadioButton834.TabStop = True
        Me.RadioButton834.Tag = "詳細_短期医療院_職員欠員,varchar,50,4.看護職員"
        Me.RadioButton834.Text = "4.看護職員"
        Me.RadioButton834.UseVisualStyleBackColor = True
        '
        'RadioButton835
        '
        Me.RadioButton835.AutoSize = True
        Me.RadioButton835.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton835.Name = "RadioButton835"
        Me.RadioButton835.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton835.TabIndex = 2
        Me.RadioButton835.TabStop = True
        Me.RadioButton835.Tag = "詳細_短期医療院_職員欠員,varchar,50,3.薬剤師"
        Me.RadioButton835.Text = "3.薬剤師"
        Me.RadioButton835.UseVisualStyleBackColor = True
        '
        'RadioButton836
        '
        Me.RadioButton836.AutoSize = True
        Me.RadioButton836.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton836.Name = "RadioButton836"
        Me.RadioButton836.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton836.TabIndex = 1
        Me.RadioButton836.TabStop = True
        Me.RadioButton836.Tag = "詳細_短期医療院_職員欠員,varchar,50,2.医師"
        Me.RadioButton836.Text = "2.医師"
        Me.RadioButton836.UseVisualStyleBackColor = True
        '
        'RadioButton837
        '
        Me.RadioButton837.AutoSize = True
        Me.RadioButton837.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton837.Name = "RadioButton837"
        Me.RadioButton837.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton837.TabIndex = 0
        Me.RadioButton837.TabStop = True
        Me.RadioButton837.Tag = "詳細_短期医療院_職員欠員,varchar,50,1.なし"
        Me.RadioButton837.Text = "1.なし"
        Me.RadioButton837.UseVisualStyleBackColor = True
        '
        'Panel259
        '
        Me.Panel259.Controls.Add(Me.RadioButton838)
        Me.Panel259.Controls.Add(Me.RadioButton839)
        Me.Panel259.Controls.Add(Me.RadioButton840)
        Me.Panel259.Controls.Add(Me.RadioButton841)
        Me.Panel259.Controls.Add(Me.RadioButton842)
        Me.Panel259.Controls.Add(Me.RadioButton843)
        Me.Panel259.Location = New System.Drawing.Point(202, 15)
        Me.Panel259.Name = "Panel259"
        Me.Panel259.Size = New System.Drawing.Size(300, 40)
        Me.Panel259.TabIndex = 1
        '
        'RadioButton838
        '
        Me.RadioButton838.AutoSize = True
        Me.RadioButton838.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton838.Name = "RadioButton838"
        Me.RadioButton838.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton838.TabIndex = 5
        Me.RadioButton838.Tag = "詳細_短期医療院_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton838.Text = "6.減算型"
        Me.RadioButton838.UseVisualStyleBackColor = True
        '
        'RadioButton839
        '
        Me.RadioButton839.AutoSize = True
        Me.RadioButton839.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton839.Name = "RadioButton839"
        Me.RadioButton839.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton839.TabIndex = 4
        Me.RadioButton839.Tag = "詳細_短期医療院_夜間勤務条件,varchar,25,5.加算型Ⅳ"
        Me.RadioButton839.Text = "5.加算型Ⅳ"
        Me.RadioButton839.UseVisualStyleBackColor = True
        '
        'RadioButton840
        '
        Me.RadioButton840.AutoSize = True
        Me.RadioButton840.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton840.Name = "RadioButton840"
        Me.RadioButton840.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton840.TabIndex = 3
        Me.RadioButton840.Tag = "詳細_短期医療院_夜間勤務条件,varchar,25,7.加算型Ⅲ"
        Me.RadioButton840.Text = "7.加算型Ⅲ"
        Me.RadioButton840.UseVisualStyleBackColor = True
        '
        'RadioButton841
        '
        Me.RadioButton841.AutoSize = True
        Me.RadioButton841.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton841.Name = "RadioButton841"
        Me.RadioButton841.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton841.TabIndex = 2
        Me.RadioButton841.Tag = "詳細_短期医療院_夜間勤務条件,varchar,25,3.加算型Ⅱ"
        Me.RadioButton841.Text = "3.加算型Ⅱ"
        Me.RadioButton841.UseVisualStyleBackColor = True
        '
        'RadioButton842
        '
        Me.RadioButton842.AutoSize = True
        Me.RadioButton842.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton842.Name = "RadioButton842"
        Me.RadioButton842.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton842.TabIndex = 1
        Me.RadioButton842.Tag = "詳細_短期医療院_夜間勤務条件,varchar,25,2.加算型Ⅰ"
        Me.RadioButton842.Text = "2.加算型Ⅰ"
        Me.RadioButton842.UseVisualStyleBackColor = True
        '
        'RadioButton843
        '
        Me.RadioButton843.AutoSize = True
        Me.RadioButton843.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton843.Name = "RadioButton843"
        Me.RadioButton843.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton843.TabIndex = 0
        Me.RadioButton843.Tag = "詳細_短期医療院_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton843.Text = "1.基準型"
        Me.RadioButton843.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(16, 60)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(148, 12)
        Me.Label164.TabIndex = 2
        Me.Label164.Text = "職員の欠員による減算の状況"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(16, 20)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(101, 12)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "夜間勤務条件基準"
        '
        'grp55_介護医療院
        '
        Me.grp55_介護医療院.Controls.Add(Me.GroupBox24)
        Me.grp55_介護医療院.Controls.Add(Me.GroupBox25)
        Me.grp55_介護医療院.Controls.Add(Me.GroupBox30)
        Me.grp55_介護医療院.Controls.Add(Me.GroupBox31)
        Me.grp55_介護医療院.Controls.Add(Me.GroupBox33)
        Me.grp55_介護医療院.Controls.Add(Me.GroupBox35)
        Me.grp55_介護医療院.Location = New System.Drawing.Point(3, 2000)
        Me.grp55_介護医療院.Name = "grp55_介護医療院"
        Me.grp55_介護医療院.Size = New System.Drawing.Size(915, 579)
        Me.grp55_介護医療院.TabIndex = 205
        Me.grp55_介護医療院.TabStop = False
        Me.grp55_介護医療院.Text = "55.介護医療院"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Panel103)
        Me.GroupBox24.Controls.Add(Me.Label125)
        Me.GroupBox24.Location = New System.Drawing.Point(354, 510)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(555, 54)
        Me.GroupBox24.TabIndex = 48
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "その他"
        '
        'Panel103
        '
        Me.Panel103.Controls.Add(Me.RadioButton367)
        Me.Panel103.Controls.Add(Me.RadioButton368)
        Me.Panel103.Location = New System.Drawing.Point(202, 25)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(300, 20)
        Me.Panel103.TabIndex = 120
        '
        'RadioButton367
        '
        Me.RadioButton367.AutoSize = True
        Me.RadioButton367.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton367.Name = "RadioButton367"
        Me.RadioButton367.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton367.TabIndex = 1
        Me.RadioButton367.TabStop = True
        Me.RadioButton367.Tag = "詳細_介護医療院_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.RadioButton367.Text = "2.あり"
        Me.RadioButton367.UseVisualStyleBackColor = True
        '
        'RadioButton368
        '
        Me.RadioButton368.AutoSize = True
        Me.RadioButton368.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton368.Name = "RadioButton368"
        Me.RadioButton368.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton368.TabIndex = 0
        Me.RadioButton368.TabStop = True
        Me.RadioButton368.Tag = "詳細_介護医療院_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.RadioButton368.Text = "1.なし"
        Me.RadioButton368.UseVisualStyleBackColor = True
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(16, 30)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(125, 12)
        Me.Label125.TabIndex = 119
        Me.Label125.Text = "口腔衛生管理体制加算"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioButton370)
        Me.GroupBox25.Location = New System.Drawing.Point(225, 124)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(122, 100)
        Me.GroupBox25.TabIndex = 3
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "人員区分(ユニット型)"
        '
        'RadioButton370
        '
        Me.RadioButton370.AutoSize = True
        Me.RadioButton370.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton370.Name = "RadioButton370"
        Me.RadioButton370.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton370.TabIndex = 4
        Me.RadioButton370.TabStop = True
        Me.RadioButton370.Tag = "詳細_介護医療院_人員区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton370.Text = "なし"
        Me.RadioButton370.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.RadioButton375)
        Me.GroupBox30.Controls.Add(Me.RadioButton372)
        Me.GroupBox30.Controls.Add(Me.RadioButton373)
        Me.GroupBox30.Controls.Add(Me.RadioButton374)
        Me.GroupBox30.Location = New System.Drawing.Point(225, 20)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(122, 100)
        Me.GroupBox30.TabIndex = 2
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "人員区分(従来型)"
        '
        'RadioButton375
        '
        Me.RadioButton375.AutoSize = True
        Me.RadioButton375.Location = New System.Drawing.Point(15, 73)
        Me.RadioButton375.Name = "RadioButton375"
        Me.RadioButton375.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton375.TabIndex = 10
        Me.RadioButton375.TabStop = True
        Me.RadioButton375.Tag = "詳細_介護医療院_人員区分,varchar,50,3.Ⅱ型（Ⅲ）"
        Me.RadioButton375.Text = "3.Ⅱ型（Ⅲ）"
        Me.RadioButton375.UseVisualStyleBackColor = True
        '
        'RadioButton372
        '
        Me.RadioButton372.AutoSize = True
        Me.RadioButton372.Location = New System.Drawing.Point(15, 53)
        Me.RadioButton372.Name = "RadioButton372"
        Me.RadioButton372.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton372.TabIndex = 9
        Me.RadioButton372.TabStop = True
        Me.RadioButton372.Tag = "詳細_介護医療院_人員区分,varchar,50,2.Ⅱ型（Ⅱ）"
        Me.RadioButton372.Text = "2.Ⅱ型（Ⅱ）"
        Me.RadioButton372.UseVisualStyleBackColor = True
        '
        'RadioButton373
        '
        Me.RadioButton373.AutoSize = True
        Me.RadioButton373.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton373.Name = "RadioButton373"
        Me.RadioButton373.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton373.TabIndex = 4
        Me.RadioButton373.TabStop = True
        Me.RadioButton373.Tag = "詳細_介護医療院_人員区分,varchar,50,0.なし"
        Me.RadioButton373.Text = "なし"
        Me.RadioButton373.UseVisualStyleBackColor = True
        '
        'RadioButton374
        '
        Me.RadioButton374.AutoSize = True
        Me.RadioButton374.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton374.Name = "RadioButton374"
        Me.RadioButton374.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton374.TabIndex = 0
        Me.RadioButton374.TabStop = True
        Me.RadioButton374.Tag = "詳細_介護医療院_人員区分,varchar,50,1.Ⅱ型（Ⅰ）"
        Me.RadioButton374.Text = "1.Ⅱ型（Ⅰ）"
        Me.RadioButton374.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.RadioButton376)
        Me.GroupBox31.Controls.Add(Me.RadioButton404)
        Me.GroupBox31.Controls.Add(Me.RadioButton405)
        Me.GroupBox31.Controls.Add(Me.RadioButton406)
        Me.GroupBox31.Location = New System.Drawing.Point(7, 124)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox31.TabIndex = 1
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton376
        '
        Me.RadioButton376.AutoSize = True
        Me.RadioButton376.Enabled = False
        Me.RadioButton376.Location = New System.Drawing.Point(11, 76)
        Me.RadioButton376.Name = "RadioButton376"
        Me.RadioButton376.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton376.TabIndex = 12
        Me.RadioButton376.TabStop = True
        Me.RadioButton376.Tag = "詳細_介護医療院_施設区分_ユニット型,varchar,50,6.ユニット型特別介護医療院"
        Me.RadioButton376.Text = "6.ユニット型特別介護医療院"
        Me.RadioButton376.UseVisualStyleBackColor = True
        '
        'RadioButton404
        '
        Me.RadioButton404.AutoSize = True
        Me.RadioButton404.Location = New System.Drawing.Point(11, 56)
        Me.RadioButton404.Name = "RadioButton404"
        Me.RadioButton404.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton404.TabIndex = 10
        Me.RadioButton404.TabStop = True
        Me.RadioButton404.Tag = "詳細_介護医療院_施設区分_ユニット型,varchar,50,5.ユニット型Ⅱ型介護医療院"
        Me.RadioButton404.Text = "5.ユニット型Ⅱ型介護医療院"
        Me.RadioButton404.UseVisualStyleBackColor = True
        '
        'RadioButton405
        '
        Me.RadioButton405.AutoSize = True
        Me.RadioButton405.Enabled = False
        Me.RadioButton405.Location = New System.Drawing.Point(11, 36)
        Me.RadioButton405.Name = "RadioButton405"
        Me.RadioButton405.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton405.TabIndex = 4
        Me.RadioButton405.TabStop = True
        Me.RadioButton405.Tag = "詳細_介護医療院_施設区分_ユニット型,varchar,50,4.ユニット型Ⅰ型介護医療院"
        Me.RadioButton405.Text = "4.ユニット型Ⅰ型介護医療院"
        Me.RadioButton405.UseVisualStyleBackColor = True
        '
        'RadioButton406
        '
        Me.RadioButton406.AutoSize = True
        Me.RadioButton406.Location = New System.Drawing.Point(11, 17)
        Me.RadioButton406.Name = "RadioButton406"
        Me.RadioButton406.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton406.TabIndex = 0
        Me.RadioButton406.TabStop = True
        Me.RadioButton406.Tag = "詳細_介護医療院_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton406.Text = "なし"
        Me.RadioButton406.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.RadioButton408)
        Me.GroupBox33.Controls.Add(Me.RadioButton409)
        Me.GroupBox33.Controls.Add(Me.RadioButton410)
        Me.GroupBox33.Controls.Add(Me.RadioButton411)
        Me.GroupBox33.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox33.TabIndex = 0
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "施設等の区分(従来型)"
        '
        'RadioButton408
        '
        Me.RadioButton408.AutoSize = True
        Me.RadioButton408.Enabled = False
        Me.RadioButton408.Location = New System.Drawing.Point(11, 73)
        Me.RadioButton408.Name = "RadioButton408"
        Me.RadioButton408.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton408.TabIndex = 11
        Me.RadioButton408.TabStop = True
        Me.RadioButton408.Tag = "詳細_介護医療院_施設区分,varchar,50,3.特別介護医療院"
        Me.RadioButton408.Text = "3.特別介護医療院"
        Me.RadioButton408.UseVisualStyleBackColor = True
        '
        'RadioButton409
        '
        Me.RadioButton409.AutoSize = True
        Me.RadioButton409.Location = New System.Drawing.Point(11, 53)
        Me.RadioButton409.Name = "RadioButton409"
        Me.RadioButton409.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton409.TabIndex = 9
        Me.RadioButton409.TabStop = True
        Me.RadioButton409.Tag = "詳細_介護医療院_施設区分,varchar,50,2.Ⅱ型介護医療院"
        Me.RadioButton409.Text = "2.Ⅱ型介護医療院"
        Me.RadioButton409.UseVisualStyleBackColor = True
        '
        'RadioButton410
        '
        Me.RadioButton410.AutoSize = True
        Me.RadioButton410.Location = New System.Drawing.Point(11, 16)
        Me.RadioButton410.Name = "RadioButton410"
        Me.RadioButton410.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton410.TabIndex = 4
        Me.RadioButton410.TabStop = True
        Me.RadioButton410.Tag = "詳細_介護医療院_施設区分,varchar,50,0.なし"
        Me.RadioButton410.Text = "なし"
        Me.RadioButton410.UseVisualStyleBackColor = True
        '
        'RadioButton411
        '
        Me.RadioButton411.AutoSize = True
        Me.RadioButton411.Enabled = False
        Me.RadioButton411.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton411.Name = "RadioButton411"
        Me.RadioButton411.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton411.TabIndex = 0
        Me.RadioButton411.TabStop = True
        Me.RadioButton411.Tag = "詳細_介護医療院_施設区分,varchar,50,1.Ⅰ型介護医療院"
        Me.RadioButton411.Text = "1.Ⅰ型介護医療院"
        Me.RadioButton411.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Panel153)
        Me.GroupBox35.Controls.Add(Me.Label133)
        Me.GroupBox35.Controls.Add(Me.Panel104)
        Me.GroupBox35.Controls.Add(Me.Label126)
        Me.GroupBox35.Controls.Add(Me.Panel105)
        Me.GroupBox35.Controls.Add(Me.Label127)
        Me.GroupBox35.Controls.Add(Me.Panel113)
        Me.GroupBox35.Controls.Add(Me.Panel114)
        Me.GroupBox35.Controls.Add(Me.Panel115)
        Me.GroupBox35.Controls.Add(Me.Label128)
        Me.GroupBox35.Controls.Add(Me.Panel116)
        Me.GroupBox35.Controls.Add(Me.Label129)
        Me.GroupBox35.Controls.Add(Me.Panel117)
        Me.GroupBox35.Controls.Add(Me.Label130)
        Me.GroupBox35.Controls.Add(Me.Label131)
        Me.GroupBox35.Controls.Add(Me.Panel118)
        Me.GroupBox35.Controls.Add(Me.Label132)
        Me.GroupBox35.Controls.Add(Me.Label134)
        Me.GroupBox35.Controls.Add(Me.Panel154)
        Me.GroupBox35.Controls.Add(Me.Label135)
        Me.GroupBox35.Controls.Add(Me.Panel155)
        Me.GroupBox35.Controls.Add(Me.Label136)
        Me.GroupBox35.Controls.Add(Me.Panel156)
        Me.GroupBox35.Controls.Add(Me.Label137)
        Me.GroupBox35.Controls.Add(Me.Panel158)
        Me.GroupBox35.Controls.Add(Me.Label139)
        Me.GroupBox35.Controls.Add(Me.Panel159)
        Me.GroupBox35.Controls.Add(Me.Label140)
        Me.GroupBox35.Controls.Add(Me.Panel171)
        Me.GroupBox35.Controls.Add(Me.Panel172)
        Me.GroupBox35.Controls.Add(Me.Label141)
        Me.GroupBox35.Controls.Add(Me.Label142)
        Me.GroupBox35.Controls.Add(Me.Panel173)
        Me.GroupBox35.Controls.Add(Me.Panel174)
        Me.GroupBox35.Controls.Add(Me.Label143)
        Me.GroupBox35.Controls.Add(Me.Label144)
        Me.GroupBox35.Location = New System.Drawing.Point(354, 20)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(555, 485)
        Me.GroupBox35.TabIndex = 4
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "その他該当する体制等"
        '
        'Panel153
        '
        Me.Panel153.Controls.Add(Me.MyDate3)
        Me.Panel153.Location = New System.Drawing.Point(410, 375)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(135, 20)
        Me.Panel153.TabIndex = 32
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(3, 1)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(126, 19)
        Me.MyDate3.TabIndex = 38
        Me.MyDate3.Tag = "詳細_介護医療院_移行定着支援加算_開設日,datetime"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(368, 380)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(41, 12)
        Me.Label133.TabIndex = 31
        Me.Label133.Text = "開設日"
        '
        'Panel104
        '
        Me.Panel104.Controls.Add(Me.RadioButton412)
        Me.Panel104.Controls.Add(Me.RadioButton413)
        Me.Panel104.Location = New System.Drawing.Point(202, 315)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(300, 20)
        Me.Panel104.TabIndex = 24
        '
        'RadioButton412
        '
        Me.RadioButton412.AutoSize = True
        Me.RadioButton412.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton412.Name = "RadioButton412"
        Me.RadioButton412.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton412.TabIndex = 1
        Me.RadioButton412.TabStop = True
        Me.RadioButton412.Tag = "詳細_介護医療院_認知症短期集中リハビリ加算,varchar,50,2.あり"
        Me.RadioButton412.Text = "2.あり"
        Me.RadioButton412.UseVisualStyleBackColor = True
        '
        'RadioButton413
        '
        Me.RadioButton413.AutoSize = True
        Me.RadioButton413.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton413.Name = "RadioButton413"
        Me.RadioButton413.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton413.TabIndex = 0
        Me.RadioButton413.TabStop = True
        Me.RadioButton413.Tag = "詳細_介護医療院_認知症短期集中リハビリ加算,varchar,50,1.なし"
        Me.RadioButton413.Text = "1.なし"
        Me.RadioButton413.UseVisualStyleBackColor = True
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(16, 320)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(176, 12)
        Me.Label126.TabIndex = 23
        Me.Label126.Text = "認知症短期集中ﾘﾊﾋﾞﾘﾃｰｼｮﾝ加算"
        '
        'Panel105
        '
        Me.Panel105.Controls.Add(Me.RadioButton414)
        Me.Panel105.Controls.Add(Me.RadioButton415)
        Me.Panel105.Location = New System.Drawing.Point(202, 215)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(300, 20)
        Me.Panel105.TabIndex = 19
        '
        'RadioButton414
        '
        Me.RadioButton414.AutoSize = True
        Me.RadioButton414.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton414.Name = "RadioButton414"
        Me.RadioButton414.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton414.TabIndex = 1
        Me.RadioButton414.TabStop = True
        Me.RadioButton414.Tag = "詳細_介護医療院_療養食加算,varchar,50,2.あり"
        Me.RadioButton414.Text = "2.あり"
        Me.RadioButton414.UseVisualStyleBackColor = True
        '
        'RadioButton415
        '
        Me.RadioButton415.AutoSize = True
        Me.RadioButton415.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton415.Name = "RadioButton415"
        Me.RadioButton415.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton415.TabIndex = 0
        Me.RadioButton415.TabStop = True
        Me.RadioButton415.Tag = "詳細_介護医療院_療養食加算,varchar,50,1.なし"
        Me.RadioButton415.Text = "1.なし"
        Me.RadioButton415.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(16, 220)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(65, 12)
        Me.Label127.TabIndex = 18
        Me.Label127.Text = "療養食加算"
        '
        'Panel113
        '
        Me.Panel113.Controls.Add(Me.RadioButton416)
        Me.Panel113.Controls.Add(Me.RadioButton417)
        Me.Panel113.Controls.Add(Me.RadioButton418)
        Me.Panel113.Location = New System.Drawing.Point(202, 335)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(300, 20)
        Me.Panel113.TabIndex = 26
        '
        'RadioButton416
        '
        Me.RadioButton416.AutoSize = True
        Me.RadioButton416.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton416.Name = "RadioButton416"
        Me.RadioButton416.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton416.TabIndex = 2
        Me.RadioButton416.TabStop = True
        Me.RadioButton416.Tag = "詳細_介護医療院_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton416.Text = "3.加算Ⅱ"
        Me.RadioButton416.UseVisualStyleBackColor = True
        '
        'RadioButton417
        '
        Me.RadioButton417.AutoSize = True
        Me.RadioButton417.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton417.Name = "RadioButton417"
        Me.RadioButton417.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton417.TabIndex = 1
        Me.RadioButton417.TabStop = True
        Me.RadioButton417.Tag = "詳細_介護医療院_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton417.Text = "2.加算Ⅰ"
        Me.RadioButton417.UseVisualStyleBackColor = True
        '
        'RadioButton418
        '
        Me.RadioButton418.AutoSize = True
        Me.RadioButton418.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton418.Name = "RadioButton418"
        Me.RadioButton418.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton418.TabIndex = 0
        Me.RadioButton418.TabStop = True
        Me.RadioButton418.Tag = "詳細_介護医療院_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton418.Text = "1.なし"
        Me.RadioButton418.UseVisualStyleBackColor = True
        '
        'Panel114
        '
        Me.Panel114.Controls.Add(Me.RadioButton419)
        Me.Panel114.Controls.Add(Me.RadioButton420)
        Me.Panel114.Controls.Add(Me.RadioButton421)
        Me.Panel114.Controls.Add(Me.RadioButton422)
        Me.Panel114.Controls.Add(Me.RadioButton423)
        Me.Panel114.Controls.Add(Me.RadioButton424)
        Me.Panel114.Location = New System.Drawing.Point(202, 435)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(300, 40)
        Me.Panel114.TabIndex = 36
        '
        'RadioButton419
        '
        Me.RadioButton419.AutoSize = True
        Me.RadioButton419.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton419.Name = "RadioButton419"
        Me.RadioButton419.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton419.TabIndex = 1
        Me.RadioButton419.TabStop = True
        Me.RadioButton419.Tag = "詳細_介護医療院_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton419.Text = "6.加算Ⅰ"
        Me.RadioButton419.UseVisualStyleBackColor = True
        '
        'RadioButton420
        '
        Me.RadioButton420.AutoSize = True
        Me.RadioButton420.Location = New System.Drawing.Point(191, 3)
        Me.RadioButton420.Name = "RadioButton420"
        Me.RadioButton420.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton420.TabIndex = 2
        Me.RadioButton420.TabStop = True
        Me.RadioButton420.Tag = "詳細_介護医療院_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton420.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton420.UseVisualStyleBackColor = True
        '
        'RadioButton421
        '
        Me.RadioButton421.AutoSize = True
        Me.RadioButton421.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton421.Name = "RadioButton421"
        Me.RadioButton421.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton421.TabIndex = 5
        Me.RadioButton421.TabStop = True
        Me.RadioButton421.Tag = "詳細_介護医療院_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton421.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton421.UseVisualStyleBackColor = True
        '
        'RadioButton422
        '
        Me.RadioButton422.AutoSize = True
        Me.RadioButton422.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton422.Name = "RadioButton422"
        Me.RadioButton422.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton422.TabIndex = 4
        Me.RadioButton422.TabStop = True
        Me.RadioButton422.Tag = "詳細_介護医療院_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton422.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton422.UseVisualStyleBackColor = True
        '
        'RadioButton423
        '
        Me.RadioButton423.AutoSize = True
        Me.RadioButton423.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton423.Name = "RadioButton423"
        Me.RadioButton423.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton423.TabIndex = 3
        Me.RadioButton423.TabStop = True
        Me.RadioButton423.Tag = "詳細_介護医療院_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton423.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton423.UseVisualStyleBackColor = True
        '
        'RadioButton424
        '
        Me.RadioButton424.AutoSize = True
        Me.RadioButton424.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton424.Name = "RadioButton424"
        Me.RadioButton424.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton424.TabIndex = 0
        Me.RadioButton424.TabStop = True
        Me.RadioButton424.Tag = "詳細_介護医療院_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton424.Text = "1.なし"
        Me.RadioButton424.UseVisualStyleBackColor = True
        '
        'Panel115
        '
        Me.Panel115.Controls.Add(Me.RadioButton425)
        Me.Panel115.Controls.Add(Me.RadioButton426)
        Me.Panel115.Controls.Add(Me.RadioButton427)
        Me.Panel115.Controls.Add(Me.RadioButton428)
        Me.Panel115.Controls.Add(Me.RadioButton491)
        Me.Panel115.Location = New System.Drawing.Point(202, 395)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(300, 40)
        Me.Panel115.TabIndex = 34
        '
        'RadioButton425
        '
        Me.RadioButton425.AutoSize = True
        Me.RadioButton425.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton425.Name = "RadioButton425"
        Me.RadioButton425.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton425.TabIndex = 1
        Me.RadioButton425.TabStop = True
        Me.RadioButton425.Tag = "詳細_介護医療院_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton425.Text = "5.加算Ⅰイ"
        Me.RadioButton425.UseVisualStyleBackColor = True
        '
        'RadioButton426
        '
        Me.RadioButton426.AutoSize = True
        Me.RadioButton426.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton426.Name = "RadioButton426"
    End Sub

End Class
