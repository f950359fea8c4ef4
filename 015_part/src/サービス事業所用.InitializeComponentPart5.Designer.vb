Partial Class サービス事業所用
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Panel45
        '
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(297, 20)
        Me.Panel45.TabIndex = 9
        '
        'RadioButton166
        '
        Me.RadioButton166.AutoSize = True
        Me.RadioButton166.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton166.Name = "RadioButton166"
        Me.RadioButton166.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton166.TabIndex = 1
        Me.RadioButton166.TabStop = True
        Me.RadioButton166.Text = "2.あり"
        Me.RadioButton166.UseVisualStyleBackColor = True
        '
        'RadioButton167
        '
        Me.RadioButton167.AutoSize = True
        Me.RadioButton167.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton167.Name = "RadioButton167"
        Me.RadioButton167.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton167.TabIndex = 0
        Me.RadioButton167.TabStop = True
        Me.RadioButton167.Text = "1.なし"
        Me.RadioButton167.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(16, 20)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(101, 12)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "夜間勤務条件基準"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.GroupBox25)
        Me.GroupBox22.Location = New System.Drawing.Point(19, 2477)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(915, 69)
        Me.GroupBox22.TabIndex = 48
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "17.福祉用具貸与"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Panel56)
        Me.GroupBox25.Controls.Add(Me.Label67)
        Me.GroupBox25.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(634, 43)
        Me.GroupBox25.TabIndex = 21
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "その他該当する体制等"
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.RadioButton195)
        Me.Panel56.Controls.Add(Me.RadioButton196)
        Me.Panel56.Location = New System.Drawing.Point(167, 16)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(297, 20)
        Me.Panel56.TabIndex = 9
        '
        'RadioButton195
        '
        Me.RadioButton195.AutoSize = True
        Me.RadioButton195.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton195.Name = "RadioButton195"
        Me.RadioButton195.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton195.TabIndex = 1
        Me.RadioButton195.TabStop = True
        Me.RadioButton195.Text = "2.あり"
        Me.RadioButton195.UseVisualStyleBackColor = True
        '
        'RadioButton196
        '
        Me.RadioButton196.AutoSize = True
        Me.RadioButton196.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton196.Name = "RadioButton196"
        Me.RadioButton196.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton196.TabIndex = 0
        Me.RadioButton196.TabStop = True
        Me.RadioButton196.Text = "1.なし"
        Me.RadioButton196.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(16, 20)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(101, 12)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "夜間勤務条件基準"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.GroupBox19)
        Me.GroupBox18.Controls.Add(Me.GroupBox20)
        Me.GroupBox18.Controls.Add(Me.GroupBox21)
        Me.GroupBox18.Location = New System.Drawing.Point(19, 2838)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(915, 204)
        Me.GroupBox18.TabIndex = 47
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "24.介護予防短期入所生活"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label46)
        Me.GroupBox19.Controls.Add(Me.Label47)
        Me.GroupBox19.Controls.Add(Me.TextBox2)
        Me.GroupBox19.Controls.Add(Me.Label48)
        Me.GroupBox19.Controls.Add(Me.ComboBox1)
        Me.GroupBox19.Controls.Add(Me.Label49)
        Me.GroupBox19.Location = New System.Drawing.Point(5, 128)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox19.TabIndex = 23
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "割引率・適用条件"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(20, 55)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(50, 12)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "（コメント）"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(111, 20)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(11, 12)
        Me.Label47.TabIndex = 16
        Me.Label47.Text = "%"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(75, 15)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(33, 19)
        Me.TextBox2.TabIndex = 15
        Me.TextBox2.Text = "12.34"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(16, 20)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 13
        Me.Label48.Text = "割引率"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox1.TabIndex = 12
        Me.ComboBox1.Text = "1.なし"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(16, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(53, 12)
        Me.Label49.TabIndex = 11
        Me.Label49.Text = "適用条件"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RadioButton154)
        Me.GroupBox20.Controls.Add(Me.RadioButton155)
        Me.GroupBox20.Controls.Add(Me.RadioButton156)
        Me.GroupBox20.Controls.Add(Me.RadioButton160)
        Me.GroupBox20.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(175, 101)
        Me.GroupBox20.TabIndex = 22
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "施設等の区分"
        '
        'RadioButton154
        '
        Me.RadioButton154.AutoSize = True
        Me.RadioButton154.Location = New System.Drawing.Point(16, 80)
        Me.RadioButton154.Name = "RadioButton154"
        Me.RadioButton154.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton154.TabIndex = 3
        Me.RadioButton154.TabStop = True
        Me.RadioButton154.Text = "4.併設型ユニット型"
        Me.RadioButton154.UseVisualStyleBackColor = True
        '
        'RadioButton155
        '
        Me.RadioButton155.AutoSize = True
        Me.RadioButton155.Location = New System.Drawing.Point(16, 60)
        Me.RadioButton155.Name = "RadioButton155"
        Me.RadioButton155.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton155.TabIndex = 2
        Me.RadioButton155.TabStop = True
        Me.RadioButton155.Text = "3.単独型ユニット型"
        Me.RadioButton155.UseVisualStyleBackColor = True
        '
        'RadioButton156
        '
        Me.RadioButton156.AutoSize = True
        Me.RadioButton156.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton156.Name = "RadioButton156"
        Me.RadioButton156.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton156.TabIndex = 1
        Me.RadioButton156.TabStop = True
        Me.RadioButton156.Text = "2.併設型"
        Me.RadioButton156.UseVisualStyleBackColor = True
        '
        'RadioButton160
        '
        Me.RadioButton160.AutoSize = True
        Me.RadioButton160.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton160.Name = "RadioButton160"
        Me.RadioButton160.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton160.TabIndex = 0
        Me.RadioButton160.TabStop = True
        Me.RadioButton160.Text = "1.単独型"
        Me.RadioButton160.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Panel43)
        Me.GroupBox21.Controls.Add(Me.Label50)
        Me.GroupBox21.Controls.Add(Me.Panel44)
        Me.GroupBox21.Controls.Add(Me.Panel47)
        Me.GroupBox21.Controls.Add(Me.Panel48)
        Me.GroupBox21.Controls.Add(Me.Panel49)
        Me.GroupBox21.Controls.Add(Me.Panel50)
        Me.GroupBox21.Controls.Add(Me.Label51)
        Me.GroupBox21.Controls.Add(Me.Label54)
        Me.GroupBox21.Controls.Add(Me.Label55)
        Me.GroupBox21.Controls.Add(Me.Label56)
        Me.GroupBox21.Controls.Add(Me.Label57)
        Me.GroupBox21.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(634, 181)
        Me.GroupBox21.TabIndex = 21
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "その他該当する体制等"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.RadioButton161)
        Me.Panel43.Controls.Add(Me.RadioButton162)
        Me.Panel43.Controls.Add(Me.RadioButton163)
        Me.Panel43.Location = New System.Drawing.Point(167, 35)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(297, 20)
        Me.Panel43.TabIndex = 50
        '
        'RadioButton161
        '
        Me.RadioButton161.AutoSize = True
        Me.RadioButton161.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton161.Name = "RadioButton161"
        Me.RadioButton161.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton161.TabIndex = 2
        Me.RadioButton161.TabStop = True
        Me.RadioButton161.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton161.Text = "3.介護職員"
        Me.RadioButton161.UseVisualStyleBackColor = True
        '
        'RadioButton162
        '
        Me.RadioButton162.AutoSize = True
        Me.RadioButton162.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton162.Name = "RadioButton162"
        Me.RadioButton162.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton162.TabIndex = 1
        Me.RadioButton162.TabStop = True
        Me.RadioButton162.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton162.Text = "2.看護職員"
        Me.RadioButton162.UseVisualStyleBackColor = True
        '
        'RadioButton163
        '
        Me.RadioButton163.AutoSize = True
        Me.RadioButton163.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton163.Name = "RadioButton163"
        Me.RadioButton163.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton163.TabIndex = 0
        Me.RadioButton163.TabStop = True
        Me.RadioButton163.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton163.Text = "1.なし"
        Me.RadioButton163.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(16, 38)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(148, 12)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "職員の欠員による減算の状況"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.RadioButton164)
        Me.Panel44.Controls.Add(Me.RadioButton165)
        Me.Panel44.Location = New System.Drawing.Point(167, 55)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(297, 20)
        Me.Panel44.TabIndex = 16
        '
        'RadioButton164
        '
        Me.RadioButton164.AutoSize = True
        Me.RadioButton164.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton164.Name = "RadioButton164"
        Me.RadioButton164.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton164.TabIndex = 1
        Me.RadioButton164.TabStop = True
        Me.RadioButton164.Text = "2.対応可"
        Me.RadioButton164.UseVisualStyleBackColor = True
        '
        'RadioButton165
        '
        Me.RadioButton165.AutoSize = True
        Me.RadioButton165.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton165.Name = "RadioButton165"
        Me.RadioButton165.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton165.TabIndex = 0
        Me.RadioButton165.TabStop = True
        Me.RadioButton165.Text = "1.対応不可"
        Me.RadioButton165.UseVisualStyleBackColor = True
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.RadioButton170)
        Me.Panel47.Controls.Add(Me.RadioButton171)
        Me.Panel47.Controls.Add(Me.RadioButton172)
        Me.Panel47.Location = New System.Drawing.Point(167, 115)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(297, 20)
        Me.Panel47.TabIndex = 13
        '
        'RadioButton170
        '
        Me.RadioButton170.AutoSize = True
        Me.RadioButton170.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton170.Name = "RadioButton170"
        Me.RadioButton170.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton170.TabIndex = 2
        Me.RadioButton170.TabStop = True
        Me.RadioButton170.Text = "2.管理栄養士"
        Me.RadioButton170.UseVisualStyleBackColor = True
        '
        'RadioButton171
        '
        Me.RadioButton171.AutoSize = True
        Me.RadioButton171.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton171.Name = "RadioButton171"
        Me.RadioButton171.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton171.TabIndex = 1
        Me.RadioButton171.TabStop = True
        Me.RadioButton171.Text = "2.栄養士"
        Me.RadioButton171.UseVisualStyleBackColor = True
        '
        'RadioButton172
        '
        Me.RadioButton172.AutoSize = True
        Me.RadioButton172.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton172.Name = "RadioButton172"
        Me.RadioButton172.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton172.TabIndex = 0
        Me.RadioButton172.TabStop = True
        Me.RadioButton172.Text = "1.なし"
        Me.RadioButton172.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.RadioButton173)
        Me.Panel48.Controls.Add(Me.RadioButton174)
        Me.Panel48.Location = New System.Drawing.Point(167, 95)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(297, 20)
        Me.Panel48.TabIndex = 12
        '
        'RadioButton173
        '
        Me.RadioButton173.AutoSize = True
        Me.RadioButton173.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton173.Name = "RadioButton173"
        Me.RadioButton173.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton173.TabIndex = 1
        Me.RadioButton173.TabStop = True
        Me.RadioButton173.Text = "2.対応可"
        Me.RadioButton173.UseVisualStyleBackColor = True
        '
        'RadioButton174
        '
        Me.RadioButton174.AutoSize = True
        Me.RadioButton174.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton174.Name = "RadioButton174"
        Me.RadioButton174.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton174.TabIndex = 0
        Me.RadioButton174.TabStop = True
        Me.RadioButton174.Text = "1.対応不可"
        Me.RadioButton174.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.RadioButton175)
        Me.Panel49.Controls.Add(Me.RadioButton176)
        Me.Panel49.Location = New System.Drawing.Point(167, 75)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(297, 20)
        Me.Panel49.TabIndex = 11
        '
        'RadioButton175
        '
        Me.RadioButton175.AutoSize = True
        Me.RadioButton175.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton175.Name = "RadioButton175"
        Me.RadioButton175.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton175.TabIndex = 1
        Me.RadioButton175.TabStop = True
        Me.RadioButton175.Text = "2.あり"
        Me.RadioButton175.UseVisualStyleBackColor = True
        '
        'RadioButton176
        '
        Me.RadioButton176.AutoSize = True
        Me.RadioButton176.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton176.Name = "RadioButton176"
        Me.RadioButton176.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton176.TabIndex = 0
        Me.RadioButton176.TabStop = True
        Me.RadioButton176.Text = "1.なし"
        Me.RadioButton176.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.RadioButton177)
        Me.Panel50.Controls.Add(Me.RadioButton178)
        Me.Panel50.Location = New System.Drawing.Point(167, 16)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(297, 20)
        Me.Panel50.TabIndex = 9
        '
        'RadioButton177
        '
        Me.RadioButton177.AutoSize = True
        Me.RadioButton177.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton177.Name = "RadioButton177"
        Me.RadioButton177.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton177.TabIndex = 1
        Me.RadioButton177.TabStop = True
        Me.RadioButton177.Text = "2.減算型"
        Me.RadioButton177.UseVisualStyleBackColor = True
        '
        'RadioButton178
        '
        Me.RadioButton178.AutoSize = True
        Me.RadioButton178.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton178.Name = "RadioButton178"
        Me.RadioButton178.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton178.TabIndex = 0
        Me.RadioButton178.TabStop = True
        Me.RadioButton178.Text = "1.基準型"
        Me.RadioButton178.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(16, 60)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(81, 12)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "ユニットケア体制"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(16, 120)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(87, 12)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "栄養管理の評価"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(16, 100)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "送迎体制"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(16, 80)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(101, 12)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "機能訓練指導体制"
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
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.GroupBox15)
        Me.GroupBox14.Controls.Add(Me.GroupBox16)
        Me.GroupBox14.Controls.Add(Me.GroupBox17)
        Me.GroupBox14.Location = New System.Drawing.Point(19, 2627)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(915, 204)
        Me.GroupBox14.TabIndex = 46
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "21.短期入所生活"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label18)
        Me.GroupBox15.Controls.Add(Me.Label31)
        Me.GroupBox15.Controls.Add(Me.TextBox1)
        Me.GroupBox15.Controls.Add(Me.Label36)
        Me.GroupBox15.Controls.Add(Me.ComboBox3)
        Me.GroupBox15.Controls.Add(Me.Label37)
        Me.GroupBox15.Location = New System.Drawing.Point(5, 128)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox15.TabIndex = 23
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "割引率・適用条件"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 12)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "（コメント）"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(111, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(11, 12)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "%"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(75, 15)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(33, 19)
        Me.TextBox1.TabIndex = 15
        Me.TextBox1.Text = "12.34"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(16, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 12)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "割引率"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox3.TabIndex = 12
        Me.ComboBox3.Text = "1.なし"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(16, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "適用条件"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton110)
        Me.GroupBox16.Controls.Add(Me.RadioButton112)
        Me.GroupBox16.Controls.Add(Me.RadioButton122)
        Me.GroupBox16.Controls.Add(Me.RadioButton123)
        Me.GroupBox16.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(175, 101)
        Me.GroupBox16.TabIndex = 22
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "施設等の区分"
        '
        'RadioButton110
        '
        Me.RadioButton110.AutoSize = True
        Me.RadioButton110.Location = New System.Drawing.Point(16, 80)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton110.TabIndex = 3
        Me.RadioButton110.TabStop = True
        Me.RadioButton110.Text = "4.併設型ユニット型"
        Me.RadioButton110.UseVisualStyleBackColor = True
        '
        'RadioButton112
        '
        Me.RadioButton112.AutoSize = True
        Me.RadioButton112.Location = New System.Drawing.Point(16, 60)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton112.TabIndex = 2
        Me.RadioButton112.TabStop = True
        Me.RadioButton112.Text = "3.単独型ユニット型"
        Me.RadioButton112.UseVisualStyleBackColor = True
        '
        'RadioButton122
        '
        Me.RadioButton122.AutoSize = True
        Me.RadioButton122.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton122.Name = "RadioButton122"
        Me.RadioButton122.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton122.TabIndex = 1
        Me.RadioButton122.TabStop = True
        Me.RadioButton122.Text = "2.併設型"
        Me.RadioButton122.UseVisualStyleBackColor = True
        '
        'RadioButton123
        '
        Me.RadioButton123.AutoSize = True
        Me.RadioButton123.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton123.Name = "RadioButton123"
        Me.RadioButton123.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton123.TabIndex = 0
        Me.RadioButton123.TabStop = True
        Me.RadioButton123.Text = "1.単独型"
        Me.RadioButton123.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Panel42)
        Me.GroupBox17.Controls.Add(Me.Label44)
        Me.GroupBox17.Controls.Add(Me.Panel28)
        Me.GroupBox17.Controls.Add(Me.Panel32)
        Me.GroupBox17.Controls.Add(Me.Panel37)
        Me.GroupBox17.Controls.Add(Me.Panel38)
        Me.GroupBox17.Controls.Add(Me.Panel39)
        Me.GroupBox17.Controls.Add(Me.Panel40)
        Me.GroupBox17.Controls.Add(Me.Panel41)
        Me.GroupBox17.Controls.Add(Me.Label38)
        Me.GroupBox17.Controls.Add(Me.Label39)
        Me.GroupBox17.Controls.Add(Me.Label40)
        Me.GroupBox17.Controls.Add(Me.Label41)
        Me.GroupBox17.Controls.Add(Me.Label42)
        Me.GroupBox17.Controls.Add(Me.Label43)
        Me.GroupBox17.Controls.Add(Me.Label45)
        Me.GroupBox17.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(634, 181)
        Me.GroupBox17.TabIndex = 21
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "その他該当する体制等"
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.RadioButton157)
        Me.Panel42.Controls.Add(Me.RadioButton158)
        Me.Panel42.Controls.Add(Me.RadioButton159)
        Me.Panel42.Location = New System.Drawing.Point(167, 35)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(297, 20)
        Me.Panel42.TabIndex = 50
        '
        'RadioButton157
        '
        Me.RadioButton157.AutoSize = True
        Me.RadioButton157.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton157.Name = "RadioButton157"
        Me.RadioButton157.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton157.TabIndex = 2
        Me.RadioButton157.TabStop = True
        Me.RadioButton157.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton157.Text = "3.介護職員"
        Me.RadioButton157.UseVisualStyleBackColor = True
        '
        'RadioButton158
        '
        Me.RadioButton158.AutoSize = True
        Me.RadioButton158.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton158.Name = "RadioButton158"
        Me.RadioButton158.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton158.TabIndex = 1
        Me.RadioButton158.TabStop = True
        Me.RadioButton158.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton158.Text = "2.看護職員"
        Me.RadioButton158.UseVisualStyleBackColor = True
        '
        'RadioButton159
        '
        Me.RadioButton159.AutoSize = True
        Me.RadioButton159.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton159.Name = "RadioButton159"
        Me.RadioButton159.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton159.TabIndex = 0
        Me.RadioButton159.TabStop = True
        Me.RadioButton159.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton159.Text = "1.なし"
        Me.RadioButton159.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(16, 38)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(148, 12)
        Me.Label44.TabIndex = 17
        Me.Label44.Text = "職員の欠員による減算の状況"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.RadioButton137)
        Me.Panel28.Controls.Add(Me.RadioButton140)
        Me.Panel28.Location = New System.Drawing.Point(167, 55)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(297, 20)
        Me.Panel28.TabIndex = 16
        '
        'RadioButton137
        '
        Me.RadioButton137.AutoSize = True
        Me.RadioButton137.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton137.Name = "RadioButton137"
        Me.RadioButton137.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton137.TabIndex = 1
        Me.RadioButton137.TabStop = True
        Me.RadioButton137.Text = "2.対応可"
        Me.RadioButton137.UseVisualStyleBackColor = True
        '
        'RadioButton140
        '
        Me.RadioButton140.AutoSize = True
        Me.RadioButton140.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton140.Name = "RadioButton140"
        Me.RadioButton140.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton140.TabIndex = 0
        Me.RadioButton140.TabStop = True
        Me.RadioButton140.Text = "1.対応不可"
        Me.RadioButton140.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.RadioButton141)
        Me.Panel32.Controls.Add(Me.RadioButton142)
        Me.Panel32.Location = New System.Drawing.Point(167, 155)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(297, 20)
        Me.Panel32.TabIndex = 15
        '
        'RadioButton141
        '
        Me.RadioButton141.AutoSize = True
        Me.RadioButton141.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton141.Name = "RadioButton141"
        Me.RadioButton141.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton141.TabIndex = 1
        Me.RadioButton141.TabStop = True
        Me.RadioButton141.Text = "2.対応可"
        Me.RadioButton141.UseVisualStyleBackColor = True
        '
        'RadioButton142
        '
        Me.RadioButton142.AutoSize = True
        Me.RadioButton142.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton142.Name = "RadioButton142"
        Me.RadioButton142.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton142.TabIndex = 0
        Me.RadioButton142.TabStop = True
        Me.RadioButton142.Text = "1.対応不可"
        Me.RadioButton142.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.RadioButton143)
        Me.Panel37.Controls.Add(Me.RadioButton144)
        Me.Panel37.Location = New System.Drawing.Point(167, 135)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(297, 20)
        Me.Panel37.TabIndex = 14
        '
        'RadioButton143
        '
        Me.RadioButton143.AutoSize = True
        Me.RadioButton143.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton143.Name = "RadioButton143"
        Me.RadioButton143.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton143.TabIndex = 1
        Me.RadioButton143.TabStop = True
        Me.RadioButton143.Text = "2.対応可"
        Me.RadioButton143.UseVisualStyleBackColor = True
        '
        'RadioButton144
        '
        Me.RadioButton144.AutoSize = True
        Me.RadioButton144.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton144.Name = "RadioButton144"
        Me.RadioButton144.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton144.TabIndex = 0
        Me.RadioButton144.TabStop = True
        Me.RadioButton144.Text = "1.対応不可"
        Me.RadioButton144.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.RadioButton145)
        Me.Panel38.Controls.Add(Me.RadioButton146)
        Me.Panel38.Controls.Add(Me.RadioButton147)
        Me.Panel38.Location = New System.Drawing.Point(167, 115)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(297, 20)
        Me.Panel38.TabIndex = 13
        '
        'RadioButton145
        '
        Me.RadioButton145.AutoSize = True
        Me.RadioButton145.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton145.Name = "RadioButton145"
        Me.RadioButton145.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton145.TabIndex = 2
        Me.RadioButton145.TabStop = True
        Me.RadioButton145.Text = "2.管理栄養士"
        Me.RadioButton145.UseVisualStyleBackColor = True
        '
        'RadioButton146
        '
        Me.RadioButton146.AutoSize = True
        Me.RadioButton146.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton146.Name = "RadioButton146"
        Me.RadioButton146.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton146.TabIndex = 1
        Me.RadioButton146.TabStop = True
        Me.RadioButton146.Text = "2.栄養士"
        Me.RadioButton146.UseVisualStyleBackColor = True
        '
        'RadioButton147
        '
        Me.RadioButton147.AutoSize = True
        Me.RadioButton147.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton147.Name = "RadioButton147"
        Me.RadioButton147.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton147.TabIndex = 0
        Me.RadioButton147.TabStop = True
        Me.RadioButton147.Text = "1.なし"
        Me.RadioButton147.UseVisualStyleBackColor = True
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.RadioButton148)
        Me.Panel39.Controls.Add(Me.RadioButton149)
        Me.Panel39.Location = New System.Drawing.Point(167, 95)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(297, 20)
        Me.Panel39.TabIndex = 12
        '
        'RadioButton148
        '
        Me.RadioButton148.AutoSize = True
        Me.RadioButton148.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton148.Name = "RadioButton148"
        Me.RadioButton148.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton148.TabIndex = 1
        Me.RadioButton148.TabStop = True
        Me.RadioButton148.Text = "2.対応可"
        Me.RadioButton148.UseVisualStyleBackColor = True
        '
        'RadioButton149
        '
        Me.RadioButton149.AutoSize = True
        Me.RadioButton149.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton149.Name = "RadioButton149"
        Me.RadioButton149.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton149.TabIndex = 0
        Me.RadioButton149.TabStop = True
        Me.RadioButton149.Text = "1.対応不可"
        Me.RadioButton149.UseVisualStyleBackColor = True
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.RadioButton150)
        Me.Panel40.Controls.Add(Me.RadioButton151)
        Me.Panel40.Location = New System.Drawing.Point(167, 75)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(297, 20)
        Me.Panel40.TabIndex = 11
        '
        'RadioButton150
        '
        Me.RadioButton150.AutoSize = True
        Me.RadioButton150.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton150.Name = "RadioButton150"
        Me.RadioButton150.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton150.TabIndex = 1
        Me.RadioButton150.TabStop = True
        Me.RadioButton150.Text = "2.あり"
        Me.RadioButton150.UseVisualStyleBackColor = True
        '
        'RadioButton151
        '
        Me.RadioButton151.AutoSize = True
        Me.RadioButton151.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton151.Name = "RadioButton151"
        Me.RadioButton151.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton151.TabIndex = 0
        Me.RadioButton151.TabStop = True
        Me.RadioButton151.Text = "1.なし"
        Me.RadioButton151.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.RadioButton152)
        Me.Panel41.Controls.Add(Me.RadioButton153)
        Me.Panel41.Location = New System.Drawing.Point(167, 16)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(297, 20)
        Me.Panel41.TabIndex = 9
        '
        'RadioButton152
        '
        Me.RadioButton152.AutoSize = True
        Me.RadioButton152.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton152.Name = "RadioButton152"
        Me.RadioButton152.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton152.TabIndex = 1
        Me.RadioButton152.TabStop = True
        Me.RadioButton152.Text = "2.減算型"
        Me.RadioButton152.UseVisualStyleBackColor = True
        '
        'RadioButton153
        '
        Me.RadioButton153.AutoSize = True
        Me.RadioButton153.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton153.Name = "RadioButton153"
        Me.RadioButton153.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton153.TabIndex = 0
        Me.RadioButton153.TabStop = True
        Me.RadioButton153.Text = "1.基準型"
        Me.RadioButton153.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(16, 60)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(81, 12)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "ユニットケア体制"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 160)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(77, 12)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "夜間看護体制"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 140)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 12)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "緊急受入体制"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(16, 120)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(87, 12)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "栄養管理の評価"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(16, 100)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 12)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "送迎体制"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 80)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(101, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "機能訓練指導体制"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(16, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(101, 12)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "夜間勤務条件基準"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox12)
        Me.GroupBox6.Controls.Add(Me.GroupBox13)
        Me.GroupBox6.Location = New System.Drawing.Point(19, 3278)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(915, 188)
        Me.GroupBox6.TabIndex = 45
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "25.介護予防短期入所老健"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton108)
        Me.GroupBox12.Controls.Add(Me.RadioButton109)
        Me.GroupBox12.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(193, 71)
        Me.GroupBox12.TabIndex = 40
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "施設等の区分"
        '
        'RadioButton108
        '
        Me.RadioButton108.AutoSize = True
        Me.RadioButton108.Location = New System.Drawing.Point(16, 35)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.Size = New System.Drawing.Size(173, 16)
        Me.RadioButton108.TabIndex = 4
        Me.RadioButton108.TabStop = True
        Me.RadioButton108.Tag = "詳細_短期医療_施設区分,varchar,30,2.ユニット型介護老人保健施設"
        Me.RadioButton108.Text = "2.ユニット型介護老人保健施設"
        Me.RadioButton108.UseVisualStyleBackColor = True
        '
        'RadioButton109
        '
        Me.RadioButton109.AutoSize = True
        Me.RadioButton109.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton109.TabIndex = 0
        Me.RadioButton109.TabStop = True
        Me.RadioButton109.Tag = "詳細_短期医療_施設区分,varchar,30,1.介護老人保健施設"
        Me.RadioButton109.Text = "1.介護老人保健施設"
        Me.RadioButton109.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel29)
        Me.GroupBox13.Controls.Add(Me.Panel31)
        Me.GroupBox13.Controls.Add(Me.Panel33)
        Me.GroupBox13.Controls.Add(Me.Panel34)
        Me.GroupBox13.Controls.Add(Me.Label19)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.Label32)
        Me.GroupBox13.Controls.Add(Me.Label33)
        Me.GroupBox13.Controls.Add(Me.Panel35)
        Me.GroupBox13.Controls.Add(Me.Panel36)
        Me.GroupBox13.Controls.Add(Me.Label34)
        Me.GroupBox13.Controls.Add(Me.Label35)
        Me.GroupBox13.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(634, 162)
        Me.GroupBox13.TabIndex = 39
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "その他該当する体制等"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.RadioButton118)
        Me.Panel29.Controls.Add(Me.RadioButton119)
        Me.Panel29.Location = New System.Drawing.Point(167, 75)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(297, 20)
        Me.Panel29.TabIndex = 59
        '
        'RadioButton118
        '
        Me.RadioButton118.AutoSize = True
        Me.RadioButton118.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton118.Name = "RadioButton118"
        Me.RadioButton118.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton118.TabIndex = 1
        Me.RadioButton118.TabStop = True
        Me.RadioButton118.Text = "2.対応可"
        Me.RadioButton118.UseVisualStyleBackColor = True
        '
        'RadioButton119
        '
        Me.RadioButton119.AutoSize = True
        Me.RadioButton119.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton119.Name = "RadioButton119"
        Me.RadioButton119.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton119.TabIndex = 0
        Me.RadioButton119.TabStop = True
        Me.RadioButton119.Text = "1.対応不可"
        Me.RadioButton119.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.RadioButton120)
        Me.Panel31.Controls.Add(Me.RadioButton121)
        Me.Panel31.Location = New System.Drawing.Point(167, 95)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(297, 20)
        Me.Panel31.TabIndex = 58
        '
        'RadioButton120
        '
        Me.RadioButton120.AutoSize = True
        Me.RadioButton120.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton120.Name = "RadioButton120"
        Me.RadioButton120.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton120.TabIndex = 1
        Me.RadioButton120.TabStop = True
        Me.RadioButton120.Text = "2.あり"
        Me.RadioButton120.UseVisualStyleBackColor = True
        '
        'RadioButton121
        '
        Me.RadioButton121.AutoSize = True
        Me.RadioButton121.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton121.Name = "RadioButton121"
        Me.RadioButton121.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton121.TabIndex = 0
        Me.RadioButton121.TabStop = True
        Me.RadioButton121.Text = "1.なし"
        Me.RadioButton121.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.RadioButton124)
        Me.Panel33.Controls.Add(Me.RadioButton125)
        Me.Panel33.Controls.Add(Me.RadioButton126)
        Me.Panel33.Location = New System.Drawing.Point(167, 135)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(297, 20)
        Me.Panel33.TabIndex = 56
        '
        'RadioButton124
        '
        Me.RadioButton124.AutoSize = True
        Me.RadioButton124.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton124.Name = "RadioButton124"
        Me.RadioButton124.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton124.TabIndex = 2
        Me.RadioButton124.TabStop = True
        Me.RadioButton124.Text = "2.管理栄養士"
        Me.RadioButton124.UseVisualStyleBackColor = True
        '
        'RadioButton125
        '
        Me.RadioButton125.AutoSize = True
        Me.RadioButton125.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton125.Name = "RadioButton125"
        Me.RadioButton125.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton125.TabIndex = 1
        Me.RadioButton125.TabStop = True
        Me.RadioButton125.Text = "2.栄養士"
        Me.RadioButton125.UseVisualStyleBackColor = True
        '
        'RadioButton126
        '
        Me.RadioButton126.AutoSize = True
        Me.RadioButton126.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton126.Name = "RadioButton126"
        Me.RadioButton126.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton126.TabIndex = 0
        Me.RadioButton126.TabStop = True
        Me.RadioButton126.Text = "1.なし"
        Me.RadioButton126.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.RadioButton127)
        Me.Panel34.Controls.Add(Me.RadioButton128)
        Me.Panel34.Location = New System.Drawing.Point(167, 115)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(297, 20)
        Me.Panel34.TabIndex = 55
        '
        'RadioButton127
        '
        Me.RadioButton127.AutoSize = True
        Me.RadioButton127.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton127.Name = "RadioButton127"
        Me.RadioButton127.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton127.TabIndex = 1
        Me.RadioButton127.TabStop = True
        Me.RadioButton127.Text = "2.対応可"
        Me.RadioButton127.UseVisualStyleBackColor = True
        '
        'RadioButton128
        '
        Me.RadioButton128.AutoSize = True
        Me.RadioButton128.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton128.Name = "RadioButton128"
        Me.RadioButton128.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton128.TabIndex = 0
        Me.RadioButton128.TabStop = True
        Me.RadioButton128.Text = "1.対応不可"
        Me.RadioButton128.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 12)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "ユニットケア体制"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 12)
        Me.Label30.TabIndex = 53
        Me.Label30.Text = "リハビリ機能強化"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(16, 140)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 12)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "栄養管理の評価"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(16, 120)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 50
        Me.Label33.Text = "送迎体制"
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.RadioButton129)
        Me.Panel35.Controls.Add(Me.RadioButton130)
        Me.Panel35.Controls.Add(Me.RadioButton131)
    End Sub

End Class
