Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        '
        'RadioButton429
        '
        Me.RadioButton429.Tag = "詳細_保健施設_職員欠員,varchar,50,8.言語聴覚士"
        Me.RadioButton429.Text = "8.言語聴覚士"
        Me.RadioButton429.UseVisualStyleBackColor = True
        '
        'RadioButton362
        '
        Me.RadioButton362.AutoSize = True
        Me.RadioButton362.Location = New System.Drawing.Point(3, 43)
        Me.RadioButton362.Name = "RadioButton362"
        Me.RadioButton362.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton362.TabIndex = 6
        Me.RadioButton362.TabStop = True
        Me.RadioButton362.Tag = "詳細_保健施設_職員欠員,varchar,50,7.介護支援専門員"
        Me.RadioButton362.Text = "7.介護支援専門員"
        Me.RadioButton362.UseVisualStyleBackColor = True
        '
        'RadioButton361
        '
        Me.RadioButton361.AutoSize = True
        Me.RadioButton361.Location = New System.Drawing.Point(191, 22)
        Me.RadioButton361.Name = "RadioButton361"
        Me.RadioButton361.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton361.TabIndex = 5
        Me.RadioButton361.TabStop = True
        Me.RadioButton361.Tag = "詳細_保健施設_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton361.Text = "6.作業療法士"
        Me.RadioButton361.UseVisualStyleBackColor = True
        '
        'RadioButton360
        '
        Me.RadioButton360.AutoSize = True
        Me.RadioButton360.Location = New System.Drawing.Point(97, 23)
        Me.RadioButton360.Name = "RadioButton360"
        Me.RadioButton360.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton360.TabIndex = 4
        Me.RadioButton360.TabStop = True
        Me.RadioButton360.Tag = "詳細_保健施設_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton360.Text = "5.理学療法士"
        Me.RadioButton360.UseVisualStyleBackColor = True
        '
        'RadioButton230
        '
        Me.RadioButton230.AutoSize = True
        Me.RadioButton230.Location = New System.Drawing.Point(3, 24)
        Me.RadioButton230.Name = "RadioButton230"
        Me.RadioButton230.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton230.TabIndex = 3
        Me.RadioButton230.TabStop = True
        Me.RadioButton230.Tag = "詳細_保健施設_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton230.Text = "4.介護職員"
        Me.RadioButton230.UseVisualStyleBackColor = True
        '
        'RadioButton236
        '
        Me.RadioButton236.AutoSize = True
        Me.RadioButton236.Location = New System.Drawing.Point(191, 3)
        Me.RadioButton236.Name = "RadioButton236"
        Me.RadioButton236.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton236.TabIndex = 2
        Me.RadioButton236.TabStop = True
        Me.RadioButton236.Tag = "詳細_保健施設_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton236.Text = "3.看護職員"
        Me.RadioButton236.UseVisualStyleBackColor = True
        '
        'RadioButton237
        '
        Me.RadioButton237.AutoSize = True
        Me.RadioButton237.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton237.Name = "RadioButton237"
        Me.RadioButton237.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton237.TabIndex = 1
        Me.RadioButton237.TabStop = True
        Me.RadioButton237.Tag = "詳細_保健施設_職員欠員,varchar,50,2.医師"
        Me.RadioButton237.Text = "2.医師"
        Me.RadioButton237.UseVisualStyleBackColor = True
        '
        'RadioButton335
        '
        Me.RadioButton335.AutoSize = True
        Me.RadioButton335.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton335.Name = "RadioButton335"
        Me.RadioButton335.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton335.TabIndex = 0
        Me.RadioButton335.TabStop = True
        Me.RadioButton335.Tag = "詳細_保健施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton335.Text = "1.なし"
        Me.RadioButton335.UseVisualStyleBackColor = True
        '
        'Panel148
        '
        Me.Panel148.Controls.Add(Me.RadioButton336)
        Me.Panel148.Controls.Add(Me.RadioButton337)
        Me.Panel148.Location = New System.Drawing.Point(202, 15)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(300, 20)
        Me.Panel148.TabIndex = 9
        '
        'RadioButton336
        '
        Me.RadioButton336.AutoSize = True
        Me.RadioButton336.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton336.Name = "RadioButton336"
        Me.RadioButton336.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton336.TabIndex = 1
        Me.RadioButton336.Tag = "詳細_保健施設_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton336.Text = "6.減算型"
        Me.RadioButton336.UseVisualStyleBackColor = True
        '
        'RadioButton337
        '
        Me.RadioButton337.AutoSize = True
        Me.RadioButton337.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton337.Name = "RadioButton337"
        Me.RadioButton337.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton337.TabIndex = 0
        Me.RadioButton337.Tag = "詳細_保健施設_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton337.Text = "1.基準型"
        Me.RadioButton337.UseVisualStyleBackColor = True
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(16, 40)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(148, 12)
        Me.Label243.TabIndex = 2
        Me.Label243.Text = "職員の欠員による減算の状況"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(16, 20)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(101, 12)
        Me.Label244.TabIndex = 1
        Me.Label244.Text = "夜間勤務条件基準"
        '
        'grp24_予防短期入所
        '
        Me.grp24_予防短期入所.Controls.Add(Me.GroupBox80)
        Me.grp24_予防短期入所.Controls.Add(Me.GroupBox81)
        Me.grp24_予防短期入所.Controls.Add(Me.GroupBox19)
        Me.grp24_予防短期入所.Controls.Add(Me.GroupBox21)
        Me.grp24_予防短期入所.Location = New System.Drawing.Point(5, 1425)
        Me.grp24_予防短期入所.Name = "grp24_予防短期入所"
        Me.grp24_予防短期入所.Size = New System.Drawing.Size(915, 344)
        Me.grp24_予防短期入所.TabIndex = 135
        Me.grp24_予防短期入所.TabStop = False
        Me.grp24_予防短期入所.Text = "24.介護予防短期入所生活"
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.RadioButton514)
        Me.GroupBox80.Controls.Add(Me.RadioButton516)
        Me.GroupBox80.Controls.Add(Me.RadioButton517)
        Me.GroupBox80.Location = New System.Drawing.Point(9, 100)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(175, 77)
        Me.GroupBox80.TabIndex = 26
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton514
        '
        Me.RadioButton514.AutoSize = True
        Me.RadioButton514.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton514.Name = "RadioButton514"
        Me.RadioButton514.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton514.TabIndex = 3
        Me.RadioButton514.TabStop = True
        Me.RadioButton514.Tag = "詳細_介護予防短期生活_施設区分_ユニット型,varchar,50,4.併設型ユニット型"
        Me.RadioButton514.Text = "4.併設型・空床型ユニット型"
        Me.RadioButton514.UseVisualStyleBackColor = True
        '
        'RadioButton516
        '
        Me.RadioButton516.AutoSize = True
        Me.RadioButton516.Location = New System.Drawing.Point(15, 35)
        Me.RadioButton516.Name = "RadioButton516"
        Me.RadioButton516.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton516.TabIndex = 2
        Me.RadioButton516.TabStop = True
        Me.RadioButton516.Tag = "詳細_介護予防短期生活_施設区分_ユニット型,varchar,50,3.単独型ユニット型"
        Me.RadioButton516.Text = "3.単独型ユニット型"
        Me.RadioButton516.UseVisualStyleBackColor = True
        '
        'RadioButton517
        '
        Me.RadioButton517.AutoSize = True
        Me.RadioButton517.Location = New System.Drawing.Point(16, 14)
        Me.RadioButton517.Name = "RadioButton517"
        Me.RadioButton517.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton517.TabIndex = 0
        Me.RadioButton517.TabStop = True
        Me.RadioButton517.Tag = "詳細_介護予防短期生活_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton517.Text = "なし"
        Me.RadioButton517.UseVisualStyleBackColor = True
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.RadioButton518)
        Me.GroupBox81.Controls.Add(Me.RadioButton519)
        Me.GroupBox81.Controls.Add(Me.RadioButton520)
        Me.GroupBox81.Location = New System.Drawing.Point(9, 20)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(175, 77)
        Me.GroupBox81.TabIndex = 25
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "施設等の区分(従来型)"
        '
        'RadioButton518
        '
        Me.RadioButton518.AutoSize = True
        Me.RadioButton518.Location = New System.Drawing.Point(16, 16)
        Me.RadioButton518.Name = "RadioButton518"
        Me.RadioButton518.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton518.TabIndex = 3
        Me.RadioButton518.TabStop = True
        Me.RadioButton518.Tag = "詳細_介護予防短期生活_施設区分,varchar,50,0.なし"
        Me.RadioButton518.Text = "なし"
        Me.RadioButton518.UseVisualStyleBackColor = True
        '
        'RadioButton519
        '
        Me.RadioButton519.AutoSize = True
        Me.RadioButton519.Location = New System.Drawing.Point(16, 54)
        Me.RadioButton519.Name = "RadioButton519"
        Me.RadioButton519.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton519.TabIndex = 1
        Me.RadioButton519.TabStop = True
        Me.RadioButton519.Tag = "詳細_介護予防短期生活_施設区分,varchar,50,2.併設型"
        Me.RadioButton519.Text = "2.併設型・空床型"
        Me.RadioButton519.UseVisualStyleBackColor = True
        '
        'RadioButton520
        '
        Me.RadioButton520.AutoSize = True
        Me.RadioButton520.Location = New System.Drawing.Point(16, 35)
        Me.RadioButton520.Name = "RadioButton520"
        Me.RadioButton520.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton520.TabIndex = 0
        Me.RadioButton520.TabStop = True
        Me.RadioButton520.Tag = "詳細_介護予防短期生活_施設区分,varchar,50,1.単独型"
        Me.RadioButton520.Text = "1.単独型"
        Me.RadioButton520.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label58)
        Me.GroupBox19.Controls.Add(Me.Label59)
        Me.GroupBox19.Controls.Add(Me.TextBox6)
        Me.GroupBox19.Controls.Add(Me.Label60)
        Me.GroupBox19.Controls.Add(Me.ComboBox1)
        Me.GroupBox19.Controls.Add(Me.Label61)
        Me.GroupBox19.Location = New System.Drawing.Point(4, 183)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox19.TabIndex = 23
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "割引率・適用条件"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(20, 55)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(50, 12)
        Me.Label58.TabIndex = 17
        Me.Label58.Text = "（コメント）"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(111, 20)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(11, 12)
        Me.Label59.TabIndex = 16
        Me.Label59.Text = "%"
        '
        'TextBox6
        '
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(75, 15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(33, 19)
        Me.TextBox6.TabIndex = 15
        Me.TextBox6.Tag = "種類24_割引_介護予防短期生活,varchar,10"
        Me.TextBox6.Text = "12.34"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(16, 20)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(41, 12)
        Me.Label60.TabIndex = 13
        Me.Label60.Text = "割引率"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox1.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox1.TabIndex = 12
        Me.ComboBox1.Tag = "種類24_コメント_介護予防短期生活,varchar,100"
        Me.ComboBox1.Text = "1.なし"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 12)
        Me.Label61.TabIndex = 11
        Me.Label61.Text = "適用条件"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Panel79)
        Me.GroupBox21.Controls.Add(Me.Panel78)
        Me.GroupBox21.Controls.Add(Me.Label100)
        Me.GroupBox21.Controls.Add(Me.Label101)
        Me.GroupBox21.Controls.Add(Me.Panel248)
        Me.GroupBox21.Controls.Add(Me.Label342)
        Me.GroupBox21.Controls.Add(Me.Panel80)
        Me.GroupBox21.Controls.Add(Me.Panel47)
        Me.GroupBox21.Controls.Add(Me.Panel81)
        Me.GroupBox21.Controls.Add(Me.Label102)
        Me.GroupBox21.Controls.Add(Me.Panel109)
        Me.GroupBox21.Controls.Add(Me.Label103)
        Me.GroupBox21.Controls.Add(Me.Label323)
        Me.GroupBox21.Controls.Add(Me.Panel164)
        Me.GroupBox21.Controls.Add(Me.Label259)
        Me.GroupBox21.Controls.Add(Me.Label64)
        Me.GroupBox21.Controls.Add(Me.Panel163)
        Me.GroupBox21.Controls.Add(Me.Label258)
        Me.GroupBox21.Controls.Add(Me.Panel43)
        Me.GroupBox21.Controls.Add(Me.Label62)
        Me.GroupBox21.Controls.Add(Me.Panel44)
        Me.GroupBox21.Controls.Add(Me.Panel48)
        Me.GroupBox21.Controls.Add(Me.Panel49)
        Me.GroupBox21.Controls.Add(Me.Panel50)
        Me.GroupBox21.Controls.Add(Me.Label63)
        Me.GroupBox21.Controls.Add(Me.Label65)
        Me.GroupBox21.Controls.Add(Me.Label66)
        Me.GroupBox21.Controls.Add(Me.Label68)
        Me.GroupBox21.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(634, 315)
        Me.GroupBox21.TabIndex = 21
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "その他該当する体制等"
        '
        'Panel79
        '
        Me.Panel79.Controls.Add(Me.RadioButton284)
        Me.Panel79.Controls.Add(Me.RadioButton285)
        Me.Panel79.Location = New System.Drawing.Point(200, 124)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(297, 20)
        Me.Panel79.TabIndex = 92
        '
        'RadioButton284
        '
        Me.RadioButton284.AutoSize = True
        Me.RadioButton284.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton284.Name = "RadioButton284"
        Me.RadioButton284.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton284.TabIndex = 1
        Me.RadioButton284.TabStop = True
        Me.RadioButton284.Tag = "詳細_介護予防短期生活_生活機能向上連携加算,varchar,50,2.あり"
        Me.RadioButton284.Text = "2.あり"
        Me.RadioButton284.UseVisualStyleBackColor = True
        '
        'RadioButton285
        '
        Me.RadioButton285.AutoSize = True
        Me.RadioButton285.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton285.Name = "RadioButton285"
        Me.RadioButton285.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton285.TabIndex = 0
        Me.RadioButton285.TabStop = True
        Me.RadioButton285.Tag = "詳細_介護予防短期生活_生活機能向上連携加算,varchar,50,1.なし"
        Me.RadioButton285.Text = "1.なし"
        Me.RadioButton285.UseVisualStyleBackColor = True
        '
        'Panel78
        '
        Me.Panel78.Controls.Add(Me.RadioButton281)
        Me.Panel78.Controls.Add(Me.RadioButton282)
        Me.Panel78.Controls.Add(Me.RadioButton283)
        Me.Panel78.Location = New System.Drawing.Point(200, 245)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(297, 20)
        Me.Panel78.TabIndex = 86
        '
        'RadioButton281
        '
        Me.RadioButton281.AutoSize = True
        Me.RadioButton281.Location = New System.Drawing.Point(182, 3)
        Me.RadioButton281.Name = "RadioButton281"
        Me.RadioButton281.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton281.TabIndex = 2
        Me.RadioButton281.TabStop = True
        Me.RadioButton281.Tag = "詳細_介護予防短期生活_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton281.Text = "3.加算Ⅱ"
        Me.RadioButton281.UseVisualStyleBackColor = True
        '
        'RadioButton282
        '
        Me.RadioButton282.AutoSize = True
        Me.RadioButton282.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton282.Name = "RadioButton282"
        Me.RadioButton282.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton282.TabIndex = 1
        Me.RadioButton282.TabStop = True
        Me.RadioButton282.Tag = "詳細_介護予防短期生活_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton282.Text = "2.加算Ⅰ"
        Me.RadioButton282.UseVisualStyleBackColor = True
        '
        'RadioButton283
        '
        Me.RadioButton283.AutoSize = True
        Me.RadioButton283.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton283.Name = "RadioButton283"
        Me.RadioButton283.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton283.TabIndex = 0
        Me.RadioButton283.TabStop = True
        Me.RadioButton283.Tag = "詳細_介護予防短期生活_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton283.Text = "1.なし"
        Me.RadioButton283.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(14, 250)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(107, 12)
        Me.Label100.TabIndex = 85
        Me.Label100.Text = "認知症専門ケア加算"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(14, 129)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(125, 12)
        Me.Label101.TabIndex = 91
        Me.Label101.Text = "生活機能向上連携加算"
        '
        'Panel248
        '
        Me.Panel248.Controls.Add(Me.RadioButton746)
        Me.Panel248.Controls.Add(Me.RadioButton747)
        Me.Panel248.Location = New System.Drawing.Point(200, 165)
        Me.Panel248.Name = "Panel248"
        Me.Panel248.Size = New System.Drawing.Size(297, 20)
        Me.Panel248.TabIndex = 74
        '
        'RadioButton746
        '
        Me.RadioButton746.AutoSize = True
        Me.RadioButton746.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton746.Name = "RadioButton746"
        Me.RadioButton746.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton746.TabIndex = 1
        Me.RadioButton746.TabStop = True
        Me.RadioButton746.Tag = "詳細_介護予防短期生活_個別機能訓練体制,varchar,50,2.あり"
        Me.RadioButton746.Text = "2.あり"
        Me.RadioButton746.UseVisualStyleBackColor = True
        '
        'RadioButton747
        '
        Me.RadioButton747.AutoSize = True
        Me.RadioButton747.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton747.Name = "RadioButton747"
        Me.RadioButton747.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton747.TabIndex = 0
        Me.RadioButton747.TabStop = True
        Me.RadioButton747.Tag = "詳細_介護予防短期生活_個別機能訓練体制,varchar,50,1.なし"
        Me.RadioButton747.Text = "1.なし"
        Me.RadioButton747.UseVisualStyleBackColor = True
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(14, 170)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(101, 12)
        Me.Label342.TabIndex = 73
        Me.Label342.Text = "個別機能訓練体制"
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.RadioButton286)
        Me.Panel80.Controls.Add(Me.RadioButton287)
        Me.Panel80.Location = New System.Drawing.Point(200, 104)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(297, 20)
        Me.Panel80.TabIndex = 90
        '
        'RadioButton286
        '
        Me.RadioButton286.AutoSize = True
        Me.RadioButton286.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton286.Name = "RadioButton286"
        Me.RadioButton286.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton286.TabIndex = 1
        Me.RadioButton286.TabStop = True
        Me.RadioButton286.Tag = "詳細_介護予防短期生活_生活相談員配置等加算,varchar,50,2.あり"
        Me.RadioButton286.Text = "2.あり"
        Me.RadioButton286.UseVisualStyleBackColor = True
        '
        'RadioButton287
        '
        Me.RadioButton287.AutoSize = True
        Me.RadioButton287.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton287.Name = "RadioButton287"
        Me.RadioButton287.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton287.TabIndex = 0
        Me.RadioButton287.TabStop = True
        Me.RadioButton287.Tag = "詳細_介護予防短期生活_生活相談員配置等加算,varchar,50,1.なし"
        Me.RadioButton287.Text = "1.なし"
        Me.RadioButton287.UseVisualStyleBackColor = True
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.RadioButton190)
        Me.Panel47.Controls.Add(Me.RadioButton726)
        Me.Panel47.Controls.Add(Me.RadioButton11)
        Me.Panel47.Controls.Add(Me.RadioButton12)
        Me.Panel47.Controls.Add(Me.RadioButton18)
        Me.Panel47.Controls.Add(Me.RadioButton19)
        Me.Panel47.Location = New System.Drawing.Point(200, 284)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(428, 20)
        Me.Panel47.TabIndex = 72
        '
        'RadioButton190
        '
        Me.RadioButton190.AutoSize = True
        Me.RadioButton190.Location = New System.Drawing.Point(58, 2)
        Me.RadioButton190.Name = "RadioButton190"
        Me.RadioButton190.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton190.TabIndex = 10
        Me.RadioButton190.TabStop = True
        Me.RadioButton190.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton190.Text = "6.加算Ⅰ"
        Me.RadioButton190.UseVisualStyleBackColor = True
        '
        'RadioButton726
        '
        Me.RadioButton726.AutoSize = True
        Me.RadioButton726.Location = New System.Drawing.Point(130, 2)
        Me.RadioButton726.Name = "RadioButton726"
        Me.RadioButton726.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton726.TabIndex = 9
        Me.RadioButton726.TabStop = True
        Me.RadioButton726.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton726.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton726.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(358, 2)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton11.TabIndex = 8
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton11.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(282, 2)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton12.TabIndex = 7
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton12.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(206, 2)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton18.TabIndex = 6
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton18.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton19.TabIndex = 5
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton19.Text = "1.なし"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.Controls.Add(Me.RadioButton288)
        Me.Panel81.Controls.Add(Me.RadioButton289)
        Me.Panel81.Location = New System.Drawing.Point(200, 79)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(297, 20)
        Me.Panel81.TabIndex = 88
        '
        'RadioButton288
        '
        Me.RadioButton288.AutoSize = True
        Me.RadioButton288.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton288.Name = "RadioButton288"
        Me.RadioButton288.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton288.TabIndex = 1
        Me.RadioButton288.TabStop = True
        Me.RadioButton288.Tag = "詳細_介護予防短期生活_共生型サービスの提供,varchar,50,2.あり"
        Me.RadioButton288.Text = "2.あり"
        Me.RadioButton288.UseVisualStyleBackColor = True
        '
        'RadioButton289
        '
        Me.RadioButton289.AutoSize = True
        Me.RadioButton289.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton289.Name = "RadioButton289"
        Me.RadioButton289.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton289.TabIndex = 0
        Me.RadioButton289.TabStop = True
        Me.RadioButton289.Tag = "詳細_介護予防短期生活_共生型サービスの提供,varchar,50,1.なし"
        Me.RadioButton289.Text = "1.なし"
        Me.RadioButton289.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(14, 109)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(125, 12)
        Me.Label102.TabIndex = 89
        Me.Label102.Text = "生活相談員配置等加算"
        '
        'Panel109
        '
        Me.Panel109.Controls.Add(Me.RadioButton725)
        Me.Panel109.Controls.Add(Me.RadioButton170)
        Me.Panel109.Controls.Add(Me.RadioButton171)
        Me.Panel109.Controls.Add(Me.RadioButton172)
        Me.Panel109.Controls.Add(Me.RadioButton29)
        Me.Panel109.Location = New System.Drawing.Point(200, 264)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(428, 20)
        Me.Panel109.TabIndex = 71
        '
        'RadioButton725
        '
        Me.RadioButton725.AutoSize = True
        Me.RadioButton725.Location = New System.Drawing.Point(92, 2)
        Me.RadioButton725.Name = "RadioButton725"
        Me.RadioButton725.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton725.TabIndex = 4
        Me.RadioButton725.TabStop = True
        Me.RadioButton725.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton725.Text = "5.加算Ⅰイ"
        Me.RadioButton725.UseVisualStyleBackColor = True
        '
        'RadioButton170
        '
        Me.RadioButton170.AutoSize = True
        Me.RadioButton170.Location = New System.Drawing.Point(362, 3)
        Me.RadioButton170.Name = "RadioButton170"
        Me.RadioButton170.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton170.TabIndex = 3
        Me.RadioButton170.TabStop = True
        Me.RadioButton170.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton170.Text = "4.加算Ⅲ"
        Me.RadioButton170.UseVisualStyleBackColor = True
        '
        'RadioButton171
        '
        Me.RadioButton171.AutoSize = True
        Me.RadioButton171.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton171.Name = "RadioButton171"
        Me.RadioButton171.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton171.TabIndex = 2
        Me.RadioButton171.TabStop = True
        Me.RadioButton171.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton171.Text = "3.加算Ⅱ"
        Me.RadioButton171.UseVisualStyleBackColor = True
        '
        'RadioButton172
        '
        Me.RadioButton172.AutoSize = True
        Me.RadioButton172.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton172.Name = "RadioButton172"
        Me.RadioButton172.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton172.TabIndex = 1
        Me.RadioButton172.TabStop = True
        Me.RadioButton172.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton172.Text = "2.加算Ⅰロ"
        Me.RadioButton172.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton29.Text = "1.なし"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(14, 79)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(112, 24)
        Me.Label103.TabIndex = 87
        Me.Label103.Text = "共生型サービスの提供" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（短期入所事業所）"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(14, 288)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(125, 12)
        Me.Label323.TabIndex = 69
        Me.Label323.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel164
        '
        Me.Panel164.Controls.Add(Me.RadioButton161)
        Me.Panel164.Controls.Add(Me.RadioButton162)
        Me.Panel164.Location = New System.Drawing.Point(200, 185)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(297, 20)
        Me.Panel164.TabIndex = 68
        '
        'RadioButton161
        '
        Me.RadioButton161.AutoSize = True
        Me.RadioButton161.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton161.Name = "RadioButton161"
        Me.RadioButton161.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton161.TabIndex = 1
        Me.RadioButton161.TabStop = True
        Me.RadioButton161.Tag = "詳細_介護予防短期生活_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton161.Text = "2.あり"
        Me.RadioButton161.UseVisualStyleBackColor = True
        '
        'RadioButton162
        '
        Me.RadioButton162.AutoSize = True
        Me.RadioButton162.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton162.Name = "RadioButton162"
        Me.RadioButton162.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton162.TabIndex = 0
        Me.RadioButton162.TabStop = True
        Me.RadioButton162.Tag = "詳細_介護予防短期生活_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton162.Text = "1.なし"
        Me.RadioButton162.UseVisualStyleBackColor = True
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(14, 190)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(161, 12)
        Me.Label259.TabIndex = 67
        Me.Label259.Text = "若年性認知症利用者受入加算"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(14, 268)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(138, 12)
        Me.Label64.TabIndex = 65
        Me.Label64.Text = "サービス提供体制強化加算"
        '
        'Panel163
        '
        Me.Panel163.Controls.Add(Me.RadioButton173)
        Me.Panel163.Controls.Add(Me.RadioButton174)
        Me.Panel163.Location = New System.Drawing.Point(200, 225)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(297, 20)
        Me.Panel163.TabIndex = 64
        '
        'RadioButton173
        '
        Me.RadioButton173.AutoSize = True
        Me.RadioButton173.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton173.Name = "RadioButton173"
        Me.RadioButton173.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton173.TabIndex = 1
        Me.RadioButton173.TabStop = True
        Me.RadioButton173.Tag = "詳細_介護予防短期生活_療養食加算,varchar,50,2.あり"
        Me.RadioButton173.Text = "2.あり"
        Me.RadioButton173.UseVisualStyleBackColor = True
        '
        'RadioButton174
        '
        Me.RadioButton174.AutoSize = True
        Me.RadioButton174.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton174.Name = "RadioButton174"
        Me.RadioButton174.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton174.TabIndex = 0
        Me.RadioButton174.TabStop = True
        Me.RadioButton174.Tag = "詳細_介護予防短期生活_療養食加算,varchar,50,1.なし"
        Me.RadioButton174.Text = "1.なし"
        Me.RadioButton174.UseVisualStyleBackColor = True
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(14, 230)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(65, 12)
        Me.Label258.TabIndex = 63
        Me.Label258.Text = "療養食加算"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.RadioButton175)
        Me.Panel43.Controls.Add(Me.RadioButton176)
        Me.Panel43.Controls.Add(Me.RadioButton177)
        Me.Panel43.Location = New System.Drawing.Point(200, 35)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(297, 20)
        Me.Panel43.TabIndex = 50
        '
        'RadioButton175
        '
        Me.RadioButton175.AutoSize = True
        Me.RadioButton175.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton175.Name = "RadioButton175"
        Me.RadioButton175.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton175.TabIndex = 2
        Me.RadioButton175.TabStop = True
        Me.RadioButton175.Tag = "詳細_介護予防短期生活_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton175.Text = "3.介護職員"
        Me.RadioButton175.UseVisualStyleBackColor = True
        '
        'RadioButton176
        '
        Me.RadioButton176.AutoSize = True
        Me.RadioButton176.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton176.Name = "RadioButton176"
        Me.RadioButton176.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton176.TabIndex = 1
        Me.RadioButton176.TabStop = True
        Me.RadioButton176.Tag = "詳細_介護予防短期生活_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton176.Text = "2.看護職員"
        Me.RadioButton176.UseVisualStyleBackColor = True
        '
        'RadioButton177
        '
        Me.RadioButton177.AutoSize = True
        Me.RadioButton177.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton177.Name = "RadioButton177"
        Me.RadioButton177.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton177.TabIndex = 0
        Me.RadioButton177.TabStop = True
        Me.RadioButton177.Tag = "詳細_介護予防短期生活_職員欠員,varchar,50,1.なし"
        Me.RadioButton177.Text = "1.なし"
        Me.RadioButton177.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(14, 38)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(148, 12)
        Me.Label62.TabIndex = 17
        Me.Label62.Text = "職員の欠員による減算の状況"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.radio介護予防短期生活_ユニットケア体制_2)
        Me.Panel44.Controls.Add(Me.radio介護予防短期生活_ユニットケア体制_1)
        Me.Panel44.Location = New System.Drawing.Point(200, 55)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(297, 20)
        Me.Panel44.TabIndex = 16
        '
        'radio介護予防短期生活_ユニットケア体制_2
        '
        Me.radio介護予防短期生活_ユニットケア体制_2.AutoSize = True
        Me.radio介護予防短期生活_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio介護予防短期生活_ユニットケア体制_2.Name = "radio介護予防短期生活_ユニットケア体制_2"
        Me.radio介護予防短期生活_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期生活_ユニットケア体制_2.TabIndex = 1
        Me.radio介護予防短期生活_ユニットケア体制_2.TabStop = True
        Me.radio介護予防短期生活_ユニットケア体制_2.Tag = "詳細_介護予防短期生活_ユニットケア体制,varchar,50,2.対応可"
        Me.radio介護予防短期生活_ユニットケア体制_2.Text = "2.対応可"
        Me.radio介護予防短期生活_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期生活_ユニットケア体制_1
        '
        Me.radio介護予防短期生活_ユニットケア体制_1.AutoSize = True
        Me.radio介護予防短期生活_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期生活_ユニットケア体制_1.Name = "radio介護予防短期生活_ユニットケア体制_1"
        Me.radio介護予防短期生活_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期生活_ユニットケア体制_1.TabIndex = 0
        Me.radio介護予防短期生活_ユニットケア体制_1.TabStop = True
        Me.radio介護予防短期生活_ユニットケア体制_1.Tag = "詳細_介護予防短期生活_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio介護予防短期生活_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio介護予防短期生活_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.RadioButton178)
        Me.Panel48.Controls.Add(Me.RadioButton391)
        Me.Panel48.Location = New System.Drawing.Point(200, 205)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(297, 20)
        Me.Panel48.TabIndex = 12
        '
        'RadioButton178
        '
        Me.RadioButton178.AutoSize = True
        Me.RadioButton178.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton178.Name = "RadioButton178"
        Me.RadioButton178.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton178.TabIndex = 1
        Me.RadioButton178.TabStop = True
        Me.RadioButton178.Tag = "詳細_介護予防短期生活_送迎体制,varchar,50,2.対応可"
        Me.RadioButton178.Text = "2.対応可"
        Me.RadioButton178.UseVisualStyleBackColor = True
        '
        'RadioButton391
        '
        Me.RadioButton391.AutoSize = True
        Me.RadioButton391.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton391.Name = "RadioButton391"
        Me.RadioButton391.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton391.TabIndex = 0
        Me.RadioButton391.TabStop = True
        Me.RadioButton391.Tag = "詳細_介護予防短期生活_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton391.Text = "1.対応不可"
        Me.RadioButton391.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.RadioButton392)
        Me.Panel49.Controls.Add(Me.RadioButton393)
        Me.Panel49.Location = New System.Drawing.Point(200, 145)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(297, 20)
        Me.Panel49.TabIndex = 11
        '
        'RadioButton392
        '
        Me.RadioButton392.AutoSize = True
        Me.RadioButton392.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton392.Name = "RadioButton392"
        Me.RadioButton392.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton392.TabIndex = 1
        Me.RadioButton392.TabStop = True
        Me.RadioButton392.Tag = "詳細_介護予防短期生活_機能訓練体制,varchar,50,2.あり"
        Me.RadioButton392.Text = "2.あり"
        Me.RadioButton392.UseVisualStyleBackColor = True
        '
        'RadioButton393
        '
        Me.RadioButton393.AutoSize = True
        Me.RadioButton393.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton393.Name = "RadioButton393"
        Me.RadioButton393.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton393.TabIndex = 0
        Me.RadioButton393.TabStop = True
        Me.RadioButton393.Tag = "詳細_介護予防短期生活_機能訓練体制,varchar,50,1.なし"
        Me.RadioButton393.Text = "1.なし"
        Me.RadioButton393.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.RadioButton394)
        Me.Panel50.Controls.Add(Me.RadioButton395)
        Me.Panel50.Location = New System.Drawing.Point(200, 16)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(297, 20)
        Me.Panel50.TabIndex = 9
        '
        'RadioButton394
        '
        Me.RadioButton394.AutoSize = True
        Me.RadioButton394.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton394.Name = "RadioButton394"
        Me.RadioButton394.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton394.TabIndex = 1
        Me.RadioButton394.TabStop = True
        Me.RadioButton394.Tag = "詳細_介護予防短期生活_夜間勤務条件,varchar,50,6.減算型"
        Me.RadioButton394.Text = "6.減算型"
        Me.RadioButton394.UseVisualStyleBackColor = True
        '
        'RadioButton395
        '
        Me.RadioButton395.AutoSize = True
        Me.RadioButton395.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton395.Name = "RadioButton395"
        Me.RadioButton395.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton395.TabIndex = 0
        Me.RadioButton395.TabStop = True
        Me.RadioButton395.Tag = "詳細_介護予防短期生活_夜間勤務条件,varchar,50,1.基準型"
        Me.RadioButton395.Text = "1.基準型"
        Me.RadioButton395.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(14, 60)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(81, 12)
        Me.Label63.TabIndex = 8
        Me.Label63.Text = "ユニットケア体制"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(14, 210)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(53, 12)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "送迎体制"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(14, 150)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(101, 12)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "機能訓練指導体制"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(14, 20)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(101, 12)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "夜間勤務条件基準"
        '
        'grp21_短期入所
        '
        Me.grp21_短期入所.Controls.Add(Me.GroupBox18)
        Me.grp21_短期入所.Controls.Add(Me.GroupBox79)
        Me.grp21_短期入所.Controls.Add(Me.GroupBox15)
        Me.grp21_短期入所.Controls.Add(Me.GroupBox16)
        Me.grp21_短期入所.Controls.Add(Me.GroupBox17)
        Me.grp21_短期入所.Location = New System.Drawing.Point(7, 725)
        Me.grp21_短期入所.Name = "grp21_短期入所"
        Me.grp21_短期入所.Size = New System.Drawing.Size(915, 442)
        Me.grp21_短期入所.TabIndex = 133
        Me.grp21_短期入所.TabStop = False
        Me.grp21_短期入所.Text = "21.短期入所生活"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.RadioButton365)
        Me.GroupBox18.Controls.Add(Me.RadioButton366)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 183)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(174, 62)
        Me.GroupBox18.TabIndex = 42
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "定員数区分"
        '
        'RadioButton365
        '
        Me.RadioButton365.AutoSize = True
        Me.RadioButton365.Location = New System.Drawing.Point(16, 39)
        Me.RadioButton365.Name = "RadioButton365"
        Me.RadioButton365.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton365.TabIndex = 4
        Me.RadioButton365.TabStop = True
        Me.RadioButton365.Tag = "詳細_短期生活_定員数区分,varchar,50,2"
        Me.RadioButton365.Text = "2.30人以上50人以下"
        Me.RadioButton365.UseVisualStyleBackColor = True
        '
        'RadioButton366
        '
        Me.RadioButton366.AutoSize = True
        Me.RadioButton366.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton366.Name = "RadioButton366"
        Me.RadioButton366.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton366.TabIndex = 0
        Me.RadioButton366.TabStop = True
        Me.RadioButton366.Tag = "詳細_短期生活_定員数区分,varchar,50,1"
        Me.RadioButton366.Text = "1.29人以下"
        Me.RadioButton366.UseVisualStyleBackColor = True
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.RadioButton502)
        Me.GroupBox79.Controls.Add(Me.RadioButton513)
        Me.GroupBox79.Controls.Add(Me.RadioButton515)
        Me.GroupBox79.Location = New System.Drawing.Point(5, 100)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(175, 77)
        Me.GroupBox79.TabIndex = 24
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton502
        '
        Me.RadioButton502.AutoSize = True
        Me.RadioButton502.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton502.Name = "RadioButton502"
        Me.RadioButton502.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton502.TabIndex = 3
        Me.RadioButton502.TabStop = True
        Me.RadioButton502.Tag = "詳細_短期生活_施設区分_ユニット型,varchar,50,4.併設型ユニット型"
        Me.RadioButton502.Text = "4.併設型・空床型ユニット型"
        Me.RadioButton502.UseVisualStyleBackColor = True
        '
        'RadioButton513
        '
        Me.RadioButton513.AutoSize = True
        Me.RadioButton513.Location = New System.Drawing.Point(16, 35)
        Me.RadioButton513.Name = "RadioButton513"
        Me.RadioButton513.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton513.TabIndex = 2
        Me.RadioButton513.TabStop = True
        Me.RadioButton513.Tag = "詳細_短期生活_施設区分_ユニット型,varchar,50,3.単独型ユニット型"
        Me.RadioButton513.Text = "3.単独型ユニット型"
        Me.RadioButton513.UseVisualStyleBackColor = True
        '
        'RadioButton515
        '
        Me.RadioButton515.AutoSize = True
        Me.RadioButton515.Location = New System.Drawing.Point(16, 15)
        Me.RadioButton515.Name = "RadioButton515"
        Me.RadioButton515.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton515.TabIndex = 0
        Me.RadioButton515.TabStop = True
        Me.RadioButton515.Tag = "詳細_短期生活_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton515.Text = "なし"
        Me.RadioButton515.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label69)
        Me.GroupBox15.Controls.Add(Me.Label70)
        Me.GroupBox15.Controls.Add(Me.TextBox8)
        Me.GroupBox15.Controls.Add(Me.Label71)
        Me.GroupBox15.Controls.Add(Me.ComboBox3)
        Me.GroupBox15.Controls.Add(Me.Label72)
        Me.GroupBox15.Location = New System.Drawing.Point(4, 357)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox15.TabIndex = 23
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "割引率・適用条件"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(20, 55)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(50, 12)
        Me.Label69.TabIndex = 17
        Me.Label69.Text = "（コメント）"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(111, 20)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(11, 12)
        Me.Label70.TabIndex = 16
        Me.Label70.Text = "%"
        '
        'TextBox8
        '
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(75, 15)
    End Sub
End Class
