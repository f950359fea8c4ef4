Partial Class サービス事業所用
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターで変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.GroupBox56.Controls.Add(Me.Label112)
        Me.GroupBox56.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(634, 45)
        Me.GroupBox56.TabIndex = 21
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "その他該当する体制等"
        '
        'Panel85
        '
        Me.Panel85.Controls.Add(Me.RadioButton273)
        Me.Panel85.Controls.Add(Me.RadioButton274)
        Me.Panel85.Location = New System.Drawing.Point(167, 18)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(297, 20)
        Me.Panel85.TabIndex = 16
        '
        'RadioButton273
        '
        Me.RadioButton273.AutoSize = True
        Me.RadioButton273.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton273.Name = "RadioButton273"
        Me.RadioButton273.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton273.TabIndex = 1
        Me.RadioButton273.TabStop = True
        Me.RadioButton273.Text = "2.あり"
        Me.RadioButton273.UseVisualStyleBackColor = True
        '
        'RadioButton274
        '
        Me.RadioButton274.AutoSize = True
        Me.RadioButton274.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton274.Name = "RadioButton274"
        Me.RadioButton274.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton274.TabIndex = 0
        Me.RadioButton274.TabStop = True
        Me.RadioButton274.Text = "1.なし"
        Me.RadioButton274.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(16, 23)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(77, 12)
        Me.Label112.TabIndex = 8
        Me.Label112.Text = "特別地域加算"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.GroupBox52)
        Me.GroupBox51.Controls.Add(Me.GroupBox53)
        Me.GroupBox51.Location = New System.Drawing.Point(20, 1064)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(915, 99)
        Me.GroupBox51.TabIndex = 59
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "12.訪問入浴介護"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.Label99)
        Me.GroupBox52.Controls.Add(Me.Label100)
        Me.GroupBox52.Controls.Add(Me.TextBox6)
        Me.GroupBox52.Controls.Add(Me.Label105)
        Me.GroupBox52.Controls.Add(Me.ComboBox6)
        Me.GroupBox52.Controls.Add(Me.Label106)
        Me.GroupBox52.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox52.TabIndex = 25
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "割引率・適用条件"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(20, 55)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(50, 12)
        Me.Label99.TabIndex = 17
        Me.Label99.Text = "（コメント）"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(111, 20)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(11, 12)
        Me.Label100.TabIndex = 16
        Me.Label100.Text = "%"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(75, 15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(33, 19)
        Me.TextBox6.TabIndex = 15
        Me.TextBox6.Text = "12.34"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(16, 20)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(41, 12)
        Me.Label105.TabIndex = 13
        Me.Label105.Text = "割引率"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox6.TabIndex = 12
        Me.ComboBox6.Text = "1.なし"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(16, 40)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(53, 12)
        Me.Label106.TabIndex = 11
        Me.Label106.Text = "適用条件"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.Panel84)
        Me.GroupBox53.Controls.Add(Me.Label107)
        Me.GroupBox53.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(634, 45)
        Me.GroupBox53.TabIndex = 21
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "その他該当する体制等"
        '
        'Panel84
        '
        Me.Panel84.Controls.Add(Me.RadioButton265)
        Me.Panel84.Controls.Add(Me.RadioButton266)
        Me.Panel84.Location = New System.Drawing.Point(167, 18)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(297, 20)
        Me.Panel84.TabIndex = 16
        '
        'RadioButton265
        '
        Me.RadioButton265.AutoSize = True
        Me.RadioButton265.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton265.Name = "RadioButton265"
        Me.RadioButton265.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton265.TabIndex = 1
        Me.RadioButton265.TabStop = True
        Me.RadioButton265.Text = "2.あり"
        Me.RadioButton265.UseVisualStyleBackColor = True
        '
        'RadioButton266
        '
        Me.RadioButton266.AutoSize = True
        Me.RadioButton266.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton266.Name = "RadioButton266"
        Me.RadioButton266.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton266.TabIndex = 0
        Me.RadioButton266.TabStop = True
        Me.RadioButton266.Text = "1.なし"
        Me.RadioButton266.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(16, 23)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(77, 12)
        Me.Label107.TabIndex = 8
        Me.Label107.Text = "特別地域加算"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.GroupBox49)
        Me.GroupBox48.Controls.Add(Me.GroupBox50)
        Me.GroupBox48.Location = New System.Drawing.Point(19, 1169)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(915, 99)
        Me.GroupBox48.TabIndex = 58
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "62.介護予防訪問入浴介護"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Label101)
        Me.GroupBox49.Controls.Add(Me.Label102)
        Me.GroupBox49.Controls.Add(Me.TextBox5)
        Me.GroupBox49.Controls.Add(Me.Label103)
        Me.GroupBox49.Controls.Add(Me.ComboBox5)
        Me.GroupBox49.Controls.Add(Me.Label104)
        Me.GroupBox49.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox49.TabIndex = 25
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "割引率・適用条件"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(20, 55)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(50, 12)
        Me.Label101.TabIndex = 17
        Me.Label101.Text = "（コメント）"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(111, 20)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(11, 12)
        Me.Label102.TabIndex = 16
        Me.Label102.Text = "%"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(75, 15)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(33, 19)
        Me.TextBox5.TabIndex = 15
        Me.TextBox5.Text = "12.34"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(16, 20)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(41, 12)
        Me.Label103.TabIndex = 13
        Me.Label103.Text = "割引率"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox5.TabIndex = 12
        Me.ComboBox5.Text = "1.なし"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(16, 40)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(53, 12)
        Me.Label104.TabIndex = 11
        Me.Label104.Text = "適用条件"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Panel80)
        Me.GroupBox50.Controls.Add(Me.Label98)
        Me.GroupBox50.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(634, 45)
        Me.GroupBox50.TabIndex = 21
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "その他該当する体制等"
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.RadioButton267)
        Me.Panel80.Controls.Add(Me.RadioButton268)
        Me.Panel80.Location = New System.Drawing.Point(167, 18)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(297, 20)
        Me.Panel80.TabIndex = 16
        '
        'RadioButton267
        '
        Me.RadioButton267.AutoSize = True
        Me.RadioButton267.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton267.Name = "RadioButton267"
        Me.RadioButton267.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton267.TabIndex = 1
        Me.RadioButton267.TabStop = True
        Me.RadioButton267.Text = "2.あり"
        Me.RadioButton267.UseVisualStyleBackColor = True
        '
        'RadioButton268
        '
        Me.RadioButton268.AutoSize = True
        Me.RadioButton268.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton268.Name = "RadioButton268"
        Me.RadioButton268.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton268.TabIndex = 0
        Me.RadioButton268.TabStop = True
        Me.RadioButton268.Text = "1.なし"
        Me.RadioButton268.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(16, 23)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(77, 12)
        Me.Label98.TabIndex = 8
        Me.Label98.Text = "特別地域加算"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.GroupBox44)
        Me.GroupBox43.Controls.Add(Me.GroupBox45)
        Me.GroupBox43.Location = New System.Drawing.Point(20, 1274)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(915, 132)
        Me.GroupBox43.TabIndex = 57
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "13.訪問看護"
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.RadioButton241)
        Me.GroupBox44.Controls.Add(Me.RadioButton254)
        Me.GroupBox44.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(175, 58)
        Me.GroupBox44.TabIndex = 22
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "施設等の区分"
        '
        'RadioButton241
        '
        Me.RadioButton241.AutoSize = True
        Me.RadioButton241.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton241.Name = "RadioButton241"
        Me.RadioButton241.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton241.TabIndex = 1
        Me.RadioButton241.TabStop = True
        Me.RadioButton241.Text = "2.病院又は診療所"
        Me.RadioButton241.UseVisualStyleBackColor = True
        '
        'RadioButton254
        '
        Me.RadioButton254.AutoSize = True
        Me.RadioButton254.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton254.Name = "RadioButton254"
        Me.RadioButton254.Size = New System.Drawing.Size(132, 16)
        Me.RadioButton254.TabIndex = 0
        Me.RadioButton254.TabStop = True
        Me.RadioButton254.Text = "1.訪問看護ステーション"
        Me.RadioButton254.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.Panel76)
        Me.GroupBox45.Controls.Add(Me.Panel78)
        Me.GroupBox45.Controls.Add(Me.Panel79)
        Me.GroupBox45.Controls.Add(Me.Panel83)
        Me.GroupBox45.Controls.Add(Me.Label83)
        Me.GroupBox45.Controls.Add(Me.Label85)
        Me.GroupBox45.Controls.Add(Me.Label86)
        Me.GroupBox45.Controls.Add(Me.Label90)
        Me.GroupBox45.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(634, 105)
        Me.GroupBox45.TabIndex = 21
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "その他該当する体制等"
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.RadioButton255)
        Me.Panel76.Controls.Add(Me.RadioButton256)
        Me.Panel76.Location = New System.Drawing.Point(167, 18)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(297, 20)
        Me.Panel76.TabIndex = 16
        '
        'RadioButton255
        '
        Me.RadioButton255.AutoSize = True
        Me.RadioButton255.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton255.Name = "RadioButton255"
        Me.RadioButton255.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton255.TabIndex = 1
        Me.RadioButton255.TabStop = True
        Me.RadioButton255.Text = "2.あり"
        Me.RadioButton255.UseVisualStyleBackColor = True
        '
        'RadioButton256
        '
        Me.RadioButton256.AutoSize = True
        Me.RadioButton256.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton256.Name = "RadioButton256"
        Me.RadioButton256.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton256.TabIndex = 0
        Me.RadioButton256.TabStop = True
        Me.RadioButton256.Text = "1.なし"
        Me.RadioButton256.UseVisualStyleBackColor = True
        '
        'Panel78
        '
        Me.Panel78.Controls.Add(Me.RadioButton257)
        Me.Panel78.Controls.Add(Me.RadioButton258)
        Me.Panel78.Location = New System.Drawing.Point(167, 78)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(297, 20)
        Me.Panel78.TabIndex = 13
        '
        'RadioButton257
        '
        Me.RadioButton257.AutoSize = True
        Me.RadioButton257.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton257.Name = "RadioButton257"
        Me.RadioButton257.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton257.TabIndex = 1
        Me.RadioButton257.TabStop = True
        Me.RadioButton257.Text = "2.あり"
        Me.RadioButton257.UseVisualStyleBackColor = True
        '
        'RadioButton258
        '
        Me.RadioButton258.AutoSize = True
        Me.RadioButton258.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton258.Name = "RadioButton258"
        Me.RadioButton258.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton258.TabIndex = 0
        Me.RadioButton258.TabStop = True
        Me.RadioButton258.Text = "1.なし"
        Me.RadioButton258.UseVisualStyleBackColor = True
        '
        'Panel79
        '
        Me.Panel79.Controls.Add(Me.RadioButton259)
        Me.Panel79.Controls.Add(Me.RadioButton260)
        Me.Panel79.Location = New System.Drawing.Point(167, 58)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(297, 20)
        Me.Panel79.TabIndex = 12
        '
        'RadioButton259
        '
        Me.RadioButton259.AutoSize = True
        Me.RadioButton259.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton259.Name = "RadioButton259"
        Me.RadioButton259.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton259.TabIndex = 1
        Me.RadioButton259.TabStop = True
        Me.RadioButton259.Text = "2.対応可"
        Me.RadioButton259.UseVisualStyleBackColor = True
        '
        'RadioButton260
        '
        Me.RadioButton260.AutoSize = True
        Me.RadioButton260.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton260.Name = "RadioButton260"
        Me.RadioButton260.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton260.TabIndex = 0
        Me.RadioButton260.TabStop = True
        Me.RadioButton260.Text = "1.対応不可"
        Me.RadioButton260.UseVisualStyleBackColor = True
        '
        'Panel83
        '
        Me.Panel83.Controls.Add(Me.RadioButton263)
        Me.Panel83.Controls.Add(Me.RadioButton264)
        Me.Panel83.Location = New System.Drawing.Point(167, 38)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(297, 20)
        Me.Panel83.TabIndex = 11
        '
        'RadioButton263
        '
        Me.RadioButton263.AutoSize = True
        Me.RadioButton263.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton263.Name = "RadioButton263"
        Me.RadioButton263.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton263.TabIndex = 1
        Me.RadioButton263.TabStop = True
        Me.RadioButton263.Text = "2.あり"
        Me.RadioButton263.UseVisualStyleBackColor = True
        '
        'RadioButton264
        '
        Me.RadioButton264.AutoSize = True
        Me.RadioButton264.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton264.Name = "RadioButton264"
        Me.RadioButton264.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton264.TabIndex = 0
        Me.RadioButton264.TabStop = True
        Me.RadioButton264.Text = "1.なし"
        Me.RadioButton264.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(16, 23)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(77, 12)
        Me.Label83.TabIndex = 8
        Me.Label83.Text = "特別地域加算"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(16, 83)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(92, 12)
        Me.Label85.TabIndex = 5
        Me.Label85.Text = "ターミナルケア体制"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(16, 63)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(77, 12)
        Me.Label86.TabIndex = 4
        Me.Label86.Text = "特別管理体制"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(16, 43)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(113, 12)
        Me.Label90.TabIndex = 3
        Me.Label90.Text = "緊急時訪問看護加算"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.GroupBox41)
        Me.GroupBox40.Controls.Add(Me.GroupBox42)
        Me.GroupBox40.Location = New System.Drawing.Point(19, 1412)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(915, 113)
        Me.GroupBox40.TabIndex = 56
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "63.介護予防訪問看護"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.RadioButton244)
        Me.GroupBox41.Controls.Add(Me.RadioButton253)
        Me.GroupBox41.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(175, 61)
        Me.GroupBox41.TabIndex = 22
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "施設等の区分"
        '
        'RadioButton244
        '
        Me.RadioButton244.AutoSize = True
        Me.RadioButton244.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton244.Name = "RadioButton244"
        Me.RadioButton244.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton244.TabIndex = 1
        Me.RadioButton244.TabStop = True
        Me.RadioButton244.Text = "2.病院又は診療所"
        Me.RadioButton244.UseVisualStyleBackColor = True
        '
        'RadioButton253
        '
        Me.RadioButton253.AutoSize = True
        Me.RadioButton253.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton253.Name = "RadioButton253"
        Me.RadioButton253.Size = New System.Drawing.Size(132, 16)
        Me.RadioButton253.TabIndex = 0
        Me.RadioButton253.TabStop = True
        Me.RadioButton253.Text = "1.訪問看護ステーション"
        Me.RadioButton253.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Panel77)
        Me.GroupBox42.Controls.Add(Me.Panel81)
        Me.GroupBox42.Controls.Add(Me.Panel82)
        Me.GroupBox42.Controls.Add(Me.Label84)
        Me.GroupBox42.Controls.Add(Me.Label88)
        Me.GroupBox42.Controls.Add(Me.Label89)
        Me.GroupBox42.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(634, 86)
        Me.GroupBox42.TabIndex = 21
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "その他該当する体制等"
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.RadioButton261)
        Me.Panel77.Controls.Add(Me.RadioButton262)
        Me.Panel77.Location = New System.Drawing.Point(167, 18)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(297, 20)
        Me.Panel77.TabIndex = 16
        '
        'RadioButton261
        '
        Me.RadioButton261.AutoSize = True
        Me.RadioButton261.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton261.Name = "RadioButton261"
        Me.RadioButton261.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton261.TabIndex = 1
        Me.RadioButton261.TabStop = True
        Me.RadioButton261.Text = "2.あり"
        Me.RadioButton261.UseVisualStyleBackColor = True
        '
        'RadioButton262
        '
        Me.RadioButton262.AutoSize = True
        Me.RadioButton262.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton262.Name = "RadioButton262"
        Me.RadioButton262.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton262.TabIndex = 0
        Me.RadioButton262.TabStop = True
        Me.RadioButton262.Text = "1.なし"
        Me.RadioButton262.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.Controls.Add(Me.RadioButton269)
        Me.Panel81.Controls.Add(Me.RadioButton270)
        Me.Panel81.Location = New System.Drawing.Point(167, 58)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(297, 20)
        Me.Panel81.TabIndex = 12
        '
        'RadioButton269
        '
        Me.RadioButton269.AutoSize = True
        Me.RadioButton269.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton269.Name = "RadioButton269"
        Me.RadioButton269.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton269.TabIndex = 1
        Me.RadioButton269.TabStop = True
        Me.RadioButton269.Text = "2.対応可"
        Me.RadioButton269.UseVisualStyleBackColor = True
        '
        'RadioButton270
        '
        Me.RadioButton270.AutoSize = True
        Me.RadioButton270.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton270.Name = "RadioButton270"
        Me.RadioButton270.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton270.TabIndex = 0
        Me.RadioButton270.TabStop = True
        Me.RadioButton270.Text = "1.対応不可"
        Me.RadioButton270.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.RadioButton271)
        Me.Panel82.Controls.Add(Me.RadioButton272)
        Me.Panel82.Location = New System.Drawing.Point(167, 38)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(297, 20)
        Me.Panel82.TabIndex = 11
        '
        'RadioButton271
        '
        Me.RadioButton271.AutoSize = True
        Me.RadioButton271.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton271.Name = "RadioButton271"
        Me.RadioButton271.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton271.TabIndex = 1
        Me.RadioButton271.TabStop = True
        Me.RadioButton271.Text = "2.あり"
        Me.RadioButton271.UseVisualStyleBackColor = True
        '
        'RadioButton272
        '
        Me.RadioButton272.AutoSize = True
        Me.RadioButton272.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton272.Name = "RadioButton272"
        Me.RadioButton272.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton272.TabIndex = 0
        Me.RadioButton272.TabStop = True
        Me.RadioButton272.Text = "1.なし"
        Me.RadioButton272.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(16, 23)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(77, 12)
        Me.Label84.TabIndex = 8
        Me.Label84.Text = "特別地域加算"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(16, 63)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(77, 12)
        Me.Label88.TabIndex = 4
        Me.Label88.Text = "特別管理体制"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(16, 43)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(113, 12)
        Me.Label89.TabIndex = 3
        Me.Label89.Text = "緊急時訪問看護加算"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.GroupBox39)
        Me.GroupBox37.Location = New System.Drawing.Point(18, 1531)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(915, 93)
        Me.GroupBox37.TabIndex = 55
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "14.訪問リハビリテーション"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.RadioButton224)
        Me.GroupBox39.Controls.Add(Me.RadioButton225)
        Me.GroupBox39.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(175, 68)
        Me.GroupBox39.TabIndex = 23
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "施設等の区分"
        '
        'RadioButton224
        '
        Me.RadioButton224.AutoSize = True
        Me.RadioButton224.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton224.Name = "RadioButton224"
        Me.RadioButton224.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton224.TabIndex = 1
        Me.RadioButton224.TabStop = True
        Me.RadioButton224.Text = "2.介護老人保健施設"
        Me.RadioButton224.UseVisualStyleBackColor = True
        '
        'RadioButton225
        '
        Me.RadioButton225.AutoSize = True
        Me.RadioButton225.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton225.Name = "RadioButton225"
        Me.RadioButton225.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton225.TabIndex = 0
        Me.RadioButton225.TabStop = True
        Me.RadioButton225.Text = "1.病院又は診療所"
        Me.RadioButton225.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.GroupBox38)
        Me.GroupBox36.Location = New System.Drawing.Point(19, 1630)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(915, 93)
        Me.GroupBox36.TabIndex = 54
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "64.介護予防訪問リハビリテーション"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RadioButton242)
        Me.GroupBox38.Controls.Add(Me.RadioButton243)
        Me.GroupBox38.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(175, 68)
        Me.GroupBox38.TabIndex = 23
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "施設等の区分"
        '
        'RadioButton242
        '
        Me.RadioButton242.AutoSize = True
        Me.RadioButton242.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton242.Name = "RadioButton242"
        Me.RadioButton242.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton242.TabIndex = 1
        Me.RadioButton242.TabStop = True
        Me.RadioButton242.Text = "2.介護老人保健施設"
        Me.RadioButton242.UseVisualStyleBackColor = True
        '
        'RadioButton243
        '
        Me.RadioButton243.AutoSize = True
        Me.RadioButton243.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton243.Name = "RadioButton243"
        Me.RadioButton243.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton243.TabIndex = 0
        Me.RadioButton243.TabStop = True
        Me.RadioButton243.Text = "1.病院又は診療所"
        Me.RadioButton243.UseVisualStyleBackColor = True
        '
        'grp15_通所介護
        '
        Me.grp15_通所介護.Controls.Add(Me.Panel105)
        Me.grp15_通所介護.Controls.Add(Me.Panel59)
        Me.grp15_通所介護.Controls.Add(Me.Panel53)
        Me.grp15_通所介護.Controls.Add(Me.Label161)
        Me.grp15_通所介護.Controls.Add(Me.GroupBox78)
        Me.grp15_通所介護.Controls.Add(Me.GroupBox46)
        Me.grp15_通所介護.Controls.Add(Me.GroupBox33)
        Me.grp15_通所介護.Location = New System.Drawing.Point(19, 1729)
        Me.grp15_通所介護.Name = "grp15_通所介護"
        Me.grp15_通所介護.Size = New System.Drawing.Size(915, 204)
        Me.grp15_通所介護.TabIndex = 53
        Me.grp15_通所介護.TabStop = False
        Me.grp15_通所介護.Text = "15.通所介護"
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.Panel104)
        Me.GroupBox78.Controls.Add(Me.Label156)
        Me.GroupBox78.Controls.Add(Me.Panel103)
        Me.GroupBox78.Controls.Add(Me.Label155)
        Me.GroupBox78.Controls.Add(Me.Panel102)
        Me.GroupBox78.Controls.Add(Me.Label153)
        Me.GroupBox78.ForeColor = System.Drawing.Color.Black
        Me.GroupBox78.Location = New System.Drawing.Point(7, 18)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(428, 91)
        Me.GroupBox78.TabIndex = 55
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "施設等の区分（年度別）"
        '
        'Panel104
        '
        Me.Panel104.Controls.Add(Me.RadioButton179)
        Me.Panel104.Controls.Add(Me.RadioButton330)
        Me.Panel104.Controls.Add(Me.RadioButton331)
        Me.Panel104.Controls.Add(Me.RadioButton332)
        Me.Panel104.Location = New System.Drawing.Point(88, 65)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(334, 20)
        Me.Panel104.TabIndex = 6
        '
        'RadioButton179
        '
        Me.RadioButton179.AutoSize = True
        Me.RadioButton179.ForeColor = System.Drawing.Color.Black
        Me.RadioButton179.Location = New System.Drawing.Point(233, 3)
        Me.RadioButton179.Name = "RadioButton179"
        Me.RadioButton179.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton179.TabIndex = 4
        Me.RadioButton179.TabStop = True
        Me.RadioButton179.Tag = "詳細_通所介護_平成20年度_施設区分,varchar,50,5.療養通所介護事業所"
        Me.RadioButton179.Text = "療養通所介護"
        Me.RadioButton179.UseVisualStyleBackColor = True
        '
        'RadioButton330
        '
        Me.RadioButton330.AutoSize = True
        Me.RadioButton330.ForeColor = System.Drawing.Color.Black
        Me.RadioButton330.Location = New System.Drawing.Point(165, 3)
        Me.RadioButton330.Name = "RadioButton330"
        Me.RadioButton330.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton330.TabIndex = 2
        Me.RadioButton330.TabStop = True
        Me.RadioButton330.Tag = "詳細_通所介護_平成20年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.RadioButton330.Text = "大規模"
        Me.RadioButton330.UseVisualStyleBackColor = True
        '
        'RadioButton331
        '
        Me.RadioButton331.AutoSize = True
        Me.RadioButton331.ForeColor = System.Drawing.Color.Black
        Me.RadioButton331.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton331.Name = "RadioButton331"
        Me.RadioButton331.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton331.TabIndex = 1
        Me.RadioButton331.TabStop = True
        Me.RadioButton331.Tag = "詳細_通所介護_平成20年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.RadioButton331.Text = "通常規模"
        Me.RadioButton331.UseVisualStyleBackColor = True
        '
        'RadioButton332
        '
        Me.RadioButton332.AutoSize = True
        Me.RadioButton332.ForeColor = System.Drawing.Color.Black
        Me.RadioButton332.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton332.Name = "RadioButton332"
        Me.RadioButton332.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton332.TabIndex = 0
        Me.RadioButton332.TabStop = True
        Me.RadioButton332.Tag = "詳細_通所介護_平成20年度_施設区分,varchar,50,3.小規模型事業所"
        Me.RadioButton332.Text = "小規模"
        Me.RadioButton332.UseVisualStyleBackColor = True
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.ForeColor = System.Drawing.Color.Black
        Me.Label156.Location = New System.Drawing.Point(16, 70)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(65, 12)
        Me.Label156.TabIndex = 5
        Me.Label156.Text = "平成20年度"
        '
        'Panel103
        '
        Me.Panel103.Controls.Add(Me.RadioButton169)
        Me.Panel103.Controls.Add(Me.RadioButton327)
        Me.Panel103.Controls.Add(Me.RadioButton328)
        Me.Panel103.Controls.Add(Me.RadioButton329)
        Me.Panel103.Location = New System.Drawing.Point(88, 43)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(334, 20)
        Me.Panel103.TabIndex = 4
        '
        'RadioButton169
        '
        Me.RadioButton169.AutoSize = True
        Me.RadioButton169.ForeColor = System.Drawing.Color.Black
        Me.RadioButton169.Location = New System.Drawing.Point(233, 3)
        Me.RadioButton169.Name = "RadioButton169"
        Me.RadioButton169.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton169.TabIndex = 4
        Me.RadioButton169.TabStop = True
        Me.RadioButton169.Tag = "詳細_通所介護_平成19年度_施設区分,varchar,50,5.療養通所介護事業所"
        Me.RadioButton169.Text = "療養通所介護"
        Me.RadioButton169.UseVisualStyleBackColor = True
        '
        'RadioButton327
        '
        Me.RadioButton327.AutoSize = True
        Me.RadioButton327.ForeColor = System.Drawing.Color.Black
        Me.RadioButton327.Location = New System.Drawing.Point(165, 3)
        Me.RadioButton327.Name = "RadioButton327"
        Me.RadioButton327.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton327.TabIndex = 2
        Me.RadioButton327.TabStop = True
        Me.RadioButton327.Tag = "詳細_通所介護_平成19年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.RadioButton327.Text = "大規模"
        Me.RadioButton327.UseVisualStyleBackColor = True
        '
        'RadioButton328
        '
        Me.RadioButton328.AutoSize = True
        Me.RadioButton328.ForeColor = System.Drawing.Color.Black
        Me.RadioButton328.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton328.Name = "RadioButton328"
        Me.RadioButton328.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton328.TabIndex = 1
        Me.RadioButton328.TabStop = True
        Me.RadioButton328.Tag = "詳細_通所介護_平成19年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.RadioButton328.Text = "通常規模"
        Me.RadioButton328.UseVisualStyleBackColor = True
        '
        'RadioButton329
        '
        Me.RadioButton329.AutoSize = True
        Me.RadioButton329.ForeColor = System.Drawing.Color.Black
        Me.RadioButton329.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton329.Name = "RadioButton329"
        Me.RadioButton329.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton329.TabIndex = 0
        Me.RadioButton329.TabStop = True
        Me.RadioButton329.Tag = "詳細_通所介護_平成19年度_施設区分,varchar,50,3.小規模型事業所"
        Me.RadioButton329.Text = "小規模"
        Me.RadioButton329.UseVisualStyleBackColor = True
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(16, 48)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(65, 12)
        Me.Label155.TabIndex = 3
        Me.Label155.Text = "平成19年度"
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.RadioButton211)
        Me.Panel102.Controls.Add(Me.RadioButton326)
        Me.Panel102.Controls.Add(Me.RadioButton325)
        Me.Panel102.Controls.Add(Me.RadioButton324)
        Me.Panel102.Location = New System.Drawing.Point(88, 21)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(334, 20)
        Me.Panel102.TabIndex = 1
        '
        'RadioButton211
        '
        Me.RadioButton211.AutoSize = True
        Me.RadioButton211.ForeColor = System.Drawing.Color.Black
        Me.RadioButton211.Location = New System.Drawing.Point(233, 3)
        Me.RadioButton211.Name = "RadioButton211"
        Me.RadioButton211.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton211.TabIndex = 3
        Me.RadioButton211.TabStop = True
        Me.RadioButton211.Tag = "詳細_通所介護_平成18年度_施設区分,varchar,50,5.療養通所介護事業所"
        Me.RadioButton211.Text = "療養通所介護"
        Me.RadioButton211.UseVisualStyleBackColor = True
        '
        'RadioButton326
        '
        Me.RadioButton326.AutoSize = True
        Me.RadioButton326.ForeColor = System.Drawing.Color.Black
        Me.RadioButton326.Location = New System.Drawing.Point(165, 3)
        Me.RadioButton326.Name = "RadioButton326"
        Me.RadioButton326.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton326.TabIndex = 2
        Me.RadioButton326.TabStop = True
        Me.RadioButton326.Tag = "詳細_通所介護_平成18年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.RadioButton326.Text = "大規模"
        Me.RadioButton326.UseVisualStyleBackColor = True
        '
        'RadioButton325
        '
        Me.RadioButton325.AutoSize = True
        Me.RadioButton325.ForeColor = System.Drawing.Color.Black
        Me.RadioButton325.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton325.Name = "RadioButton325"
        Me.RadioButton325.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton325.TabIndex = 1
        Me.RadioButton325.TabStop = True
        Me.RadioButton325.Tag = "詳細_通所介護_平成18年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.RadioButton325.Text = "通常規模"
        Me.RadioButton325.UseVisualStyleBackColor = True
        '
        'RadioButton324
        '
        Me.RadioButton324.AutoSize = True
        Me.RadioButton324.ForeColor = System.Drawing.Color.Black
        Me.RadioButton324.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton324.Name = "RadioButton324"
        Me.RadioButton324.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton324.TabIndex = 0
        Me.RadioButton324.TabStop = True
        Me.RadioButton324.Tag = "詳細_通所介護_平成18年度_施設区分,varchar,50,3.小規模型事業所"
        Me.RadioButton324.Text = "小規模"
        Me.RadioButton324.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(16, 26)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(65, 12)
        Me.Label153.TabIndex = 0
        Me.Label153.Text = "平成18年度"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.Label87)
        Me.GroupBox46.Controls.Add(Me.Label91)
        Me.GroupBox46.Controls.Add(Me.TextBox3)
        Me.GroupBox46.Controls.Add(Me.Label92)
        Me.GroupBox46.Controls.Add(Me.ComboBox2)
        Me.GroupBox46.Controls.Add(Me.Label93)
        Me.GroupBox46.Location = New System.Drawing.Point(7, 124)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox46.TabIndex = 24
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "割引率・適用条件"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(20, 55)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(50, 12)
        Me.Label87.TabIndex = 17
        Me.Label87.Text = "（コメント）"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(111, 20)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(11, 12)
        Me.Label91.TabIndex = 16
        Me.Label91.Text = "%"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(75, 15)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(33, 19)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.Text = "12.34"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(16, 20)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(41, 12)
        Me.Label92.TabIndex = 13
        Me.Label92.Text = "割引率"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox2.TabIndex = 12
        Me.ComboBox2.Text = "1.なし"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(16, 40)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(53, 12)
        Me.Label93.TabIndex = 11
        Me.Label93.Text = "適用条件"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Panel75)
        Me.GroupBox33.Controls.Add(Me.Label82)
        Me.GroupBox33.Controls.Add(Me.Panel52)
        Me.GroupBox33.Controls.Add(Me.Label63)
        Me.GroupBox33.Controls.Add(Me.Panel65)
        Me.GroupBox33.Controls.Add(Me.Panel66)
        Me.GroupBox33.Controls.Add(Me.Panel67)
        Me.GroupBox33.Controls.Add(Me.Panel68)
        Me.GroupBox33.Controls.Add(Me.Panel69)
        Me.GroupBox33.Controls.Add(Me.Label72)
        Me.GroupBox33.Controls.Add(Me.Label73)
        Me.GroupBox33.Controls.Add(Me.Label74)
        Me.GroupBox33.Controls.Add(Me.Label75)
        Me.GroupBox33.Controls.Add(Me.Label76)
        Me.GroupBox33.Location = New System.Drawing.Point(440, 20)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(469, 164)
        Me.GroupBox33.TabIndex = 21
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "その他該当する体制等"
        '
        'Panel75
        '
        Me.Panel75.Controls.Add(Me.RadioButton189)
        Me.Panel75.Controls.Add(Me.RadioButton223)
        Me.Panel75.Location = New System.Drawing.Point(167, 58)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(297, 20)
        Me.Panel75.TabIndex = 54
        '
        'RadioButton189
        '
        Me.RadioButton189.AutoSize = True
        Me.RadioButton189.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton189.Name = "RadioButton189"
        Me.RadioButton189.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton189.TabIndex = 1
        Me.RadioButton189.TabStop = True
        Me.RadioButton189.Text = "2.あり"
        Me.RadioButton189.UseVisualStyleBackColor = True
        '
        'RadioButton223
        '
        Me.RadioButton223.AutoSize = True
        Me.RadioButton223.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton223.Name = "RadioButton223"
        Me.RadioButton223.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton223.TabIndex = 0
        Me.RadioButton223.TabStop = True
        Me.RadioButton223.Text = "1.なし"
        Me.RadioButton223.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(16, 63)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(101, 12)
        Me.Label82.TabIndex = 53
        Me.Label82.Text = "個別機能訓練体制"
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.RadioButton186)
        Me.Panel52.Controls.Add(Me.RadioButton187)
        Me.Panel52.Controls.Add(Me.RadioButton188)
        Me.Panel52.Location = New System.Drawing.Point(167, 18)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(297, 20)
        Me.Panel52.TabIndex = 52
        '
        'RadioButton186
        '
        Me.RadioButton186.AutoSize = True
        Me.RadioButton186.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton186.Name = "RadioButton186"
        Me.RadioButton186.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton186.TabIndex = 2
        Me.RadioButton186.TabStop = True
        Me.RadioButton186.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton186.Text = "3.介護職員"
        Me.RadioButton186.UseVisualStyleBackColor = True
        '
        'RadioButton187
        '
        Me.RadioButton187.AutoSize = True
        Me.RadioButton187.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton187.Name = "RadioButton187"
        Me.RadioButton187.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton187.TabIndex = 1
        Me.RadioButton187.TabStop = True
        Me.RadioButton187.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton187.Text = "2.看護職員"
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
        Me.RadioButton188.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton188.Text = "1.なし"
        Me.RadioButton188.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(16, 23)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(148, 12)
        Me.Label63.TabIndex = 17
        Me.Label63.Text = "職員の欠員による減算の状況"
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.RadioButton228)
        Me.Panel65.Controls.Add(Me.RadioButton229)
        Me.Panel65.Location = New System.Drawing.Point(167, 138)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(297, 20)
        Me.Panel65.TabIndex = 15
        '
        'RadioButton228
        '
        Me.RadioButton228.AutoSize = True
        Me.RadioButton228.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton228.Name = "RadioButton228"
        Me.RadioButton228.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton228.TabIndex = 1
        Me.RadioButton228.TabStop = True
        Me.RadioButton228.Text = "2.あり"
        Me.RadioButton228.UseVisualStyleBackColor = True
        '
        'RadioButton229
        '
        Me.RadioButton229.AutoSize = True
        Me.RadioButton229.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton229.Name = "RadioButton229"
        Me.RadioButton229.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton229.TabIndex = 0
    End Sub
End Class
