Partial Class f登録_初期値情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'radio短期老健_施設区分_1
        '
        Me.radio短期老健_施設区分_1.Location = New System.Drawing.Point(16, 20)
        Me.radio短期老健_施設区分_1.Name = "radio短期老健_施設区分_1"
        Me.radio短期老健_施設区分_1.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_1.TabIndex = 0
        Me.radio短期老健_施設区分_1.TabStop = True
        Me.radio短期老健_施設区分_1.Tag = ""
        Me.radio短期老健_施設区分_1.Text = "1.介護老人保健施設（Ⅰ）"
        Me.radio短期老健_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Panel53)
        Me.GroupBox61.Controls.Add(Me.Label275)
        Me.GroupBox61.Controls.Add(Me.Panel54)
        Me.GroupBox61.Controls.Add(Me.Panel55)
        Me.GroupBox61.Controls.Add(Me.Panel56)
        Me.GroupBox61.Controls.Add(Me.Panel57)
        Me.GroupBox61.Controls.Add(Me.Panel58)
        Me.GroupBox61.Controls.Add(Me.Panel59)
        Me.GroupBox61.Controls.Add(Me.Panel60)
        Me.GroupBox61.Controls.Add(Me.Label276)
        Me.GroupBox61.Controls.Add(Me.Label277)
        Me.GroupBox61.Controls.Add(Me.Label278)
        Me.GroupBox61.Controls.Add(Me.Label279)
        Me.GroupBox61.Controls.Add(Me.Label280)
        Me.GroupBox61.Controls.Add(Me.Label281)
        Me.GroupBox61.Controls.Add(Me.Label282)
        Me.GroupBox61.Location = New System.Drawing.Point(406, 7)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(426, 205)
        Me.GroupBox61.TabIndex = 24
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "その他該当する体制等"
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.RadioButton110)
        Me.Panel53.Controls.Add(Me.RadioButton109)
        Me.Panel53.Controls.Add(Me.RadioButton108)
        Me.Panel53.Controls.Add(Me.RadioButton123)
        Me.Panel53.Controls.Add(Me.RadioButton124)
        Me.Panel53.Controls.Add(Me.RadioButton125)
        Me.Panel53.Location = New System.Drawing.Point(134, 37)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(283, 39)
        Me.Panel53.TabIndex = 50
        '
        'RadioButton110
        '
        Me.RadioButton110.AutoSize = True
        Me.RadioButton110.Location = New System.Drawing.Point(93, 20)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton110.TabIndex = 5
        Me.RadioButton110.TabStop = True
        Me.RadioButton110.Tag = ""
        Me.RadioButton110.Text = "6.作業療法士"
        Me.RadioButton110.UseVisualStyleBackColor = True
        '
        'RadioButton109
        '
        Me.RadioButton109.AutoSize = True
        Me.RadioButton109.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton109.TabIndex = 4
        Me.RadioButton109.TabStop = True
        Me.RadioButton109.Tag = ""
        Me.RadioButton109.Text = "5.理学療法士"
        Me.RadioButton109.UseVisualStyleBackColor = True
        '
        'RadioButton108
        '
        Me.RadioButton108.AutoSize = True
        Me.RadioButton108.Location = New System.Drawing.Point(207, 3)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton108.TabIndex = 3
        Me.RadioButton108.TabStop = True
        Me.RadioButton108.Tag = ""
        Me.RadioButton108.Text = "4.介護職員"
        Me.RadioButton108.UseVisualStyleBackColor = True
        '
        'RadioButton123
        '
        Me.RadioButton123.AutoSize = True
        Me.RadioButton123.Location = New System.Drawing.Point(122, 3)
        Me.RadioButton123.Name = "RadioButton123"
        Me.RadioButton123.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton123.TabIndex = 2
        Me.RadioButton123.TabStop = True
        Me.RadioButton123.Tag = ""
        Me.RadioButton123.Text = "3.看護職員"
        Me.RadioButton123.UseVisualStyleBackColor = True
        '
        'RadioButton124
        '
        Me.RadioButton124.AutoSize = True
        Me.RadioButton124.Location = New System.Drawing.Point(60, 3)
        Me.RadioButton124.Name = "RadioButton124"
        Me.RadioButton124.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton124.TabIndex = 1
        Me.RadioButton124.TabStop = True
        Me.RadioButton124.Tag = ""
        Me.RadioButton124.Text = "2.医師"
        Me.RadioButton124.UseVisualStyleBackColor = True
        '
        'RadioButton125
        '
        Me.RadioButton125.AutoSize = True
        Me.RadioButton125.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton125.Name = "RadioButton125"
        Me.RadioButton125.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton125.TabIndex = 0
        Me.RadioButton125.TabStop = True
        Me.RadioButton125.Tag = ""
        Me.RadioButton125.Text = "1.なし"
        Me.RadioButton125.UseVisualStyleBackColor = True
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(11, 38)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(114, 24)
        Me.Label275.TabIndex = 17
        Me.Label275.Text = "職員の欠員による減算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　　の状況"
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.RadioButton126)
        Me.Panel54.Controls.Add(Me.RadioButton127)
        Me.Panel54.Location = New System.Drawing.Point(134, 74)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(266, 20)
        Me.Panel54.TabIndex = 16
        '
        'RadioButton126
        '
        Me.RadioButton126.AutoSize = True
        Me.RadioButton126.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton126.Name = "RadioButton126"
        Me.RadioButton126.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton126.TabIndex = 1
        Me.RadioButton126.TabStop = True
        Me.RadioButton126.Tag = ""
        Me.RadioButton126.Text = "2.対応可"
        Me.RadioButton126.UseVisualStyleBackColor = True
        '
        'RadioButton127
        '
        Me.RadioButton127.AutoSize = True
        Me.RadioButton127.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton127.Name = "RadioButton127"
        Me.RadioButton127.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton127.TabIndex = 0
        Me.RadioButton127.TabStop = True
        Me.RadioButton127.Tag = ""
        Me.RadioButton127.Text = "1.対応不可"
        Me.RadioButton127.UseVisualStyleBackColor = True
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.RadioButton128)
        Me.Panel55.Controls.Add(Me.RadioButton129)
        Me.Panel55.Location = New System.Drawing.Point(134, 174)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(266, 20)
        Me.Panel55.TabIndex = 15
        '
        'RadioButton128
        '
        Me.RadioButton128.AutoSize = True
        Me.RadioButton128.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton128.Name = "RadioButton128"
        Me.RadioButton128.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton128.TabIndex = 1
        Me.RadioButton128.TabStop = True
        Me.RadioButton128.Tag = ""
        Me.RadioButton128.Text = "2.あり"
        Me.RadioButton128.UseVisualStyleBackColor = True
        '
        'RadioButton129
        '
        Me.RadioButton129.AutoSize = True
        Me.RadioButton129.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton129.Name = "RadioButton129"
        Me.RadioButton129.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton129.TabIndex = 0
        Me.RadioButton129.TabStop = True
        Me.RadioButton129.Tag = ""
        Me.RadioButton129.Text = "1.なし"
        Me.RadioButton129.UseVisualStyleBackColor = True
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.RadioButton130)
        Me.Panel56.Controls.Add(Me.RadioButton131)
        Me.Panel56.Location = New System.Drawing.Point(134, 154)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(266, 20)
        Me.Panel56.TabIndex = 14
        '
        'RadioButton130
        '
        Me.RadioButton130.AutoSize = True
        Me.RadioButton130.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton130.Name = "RadioButton130"
        Me.RadioButton130.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton130.TabIndex = 1
        Me.RadioButton130.TabStop = True
        Me.RadioButton130.Tag = ""
        Me.RadioButton130.Text = "2.対応可"
        Me.RadioButton130.UseVisualStyleBackColor = True
        '
        'RadioButton131
        '
        Me.RadioButton131.AutoSize = True
        Me.RadioButton131.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton131.Name = "RadioButton131"
        Me.RadioButton131.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton131.TabIndex = 0
        Me.RadioButton131.TabStop = True
        Me.RadioButton131.Tag = ""
        Me.RadioButton131.Text = "1.対応不可"
        Me.RadioButton131.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.RadioButton133)
        Me.Panel57.Controls.Add(Me.RadioButton134)
        Me.Panel57.Location = New System.Drawing.Point(134, 134)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(266, 20)
        Me.Panel57.TabIndex = 13
        '
        'RadioButton133
        '
        Me.RadioButton133.AutoSize = True
        Me.RadioButton133.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton133.Name = "RadioButton133"
        Me.RadioButton133.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton133.TabIndex = 1
        Me.RadioButton133.TabStop = True
        Me.RadioButton133.Tag = ""
        Me.RadioButton133.Text = "2.あり"
        Me.RadioButton133.UseVisualStyleBackColor = True
        '
        'RadioButton134
        '
        Me.RadioButton134.AutoSize = True
        Me.RadioButton134.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton134.Name = "RadioButton134"
        Me.RadioButton134.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton134.TabIndex = 0
        Me.RadioButton134.TabStop = True
        Me.RadioButton134.Tag = ""
        Me.RadioButton134.Text = "1.なし"
        Me.RadioButton134.UseVisualStyleBackColor = True
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.RadioButton135)
        Me.Panel58.Controls.Add(Me.RadioButton136)
        Me.Panel58.Location = New System.Drawing.Point(134, 114)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(266, 20)
        Me.Panel58.TabIndex = 12
        '
        'RadioButton135
        '
        Me.RadioButton135.AutoSize = True
        Me.RadioButton135.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton135.Name = "RadioButton135"
        Me.RadioButton135.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton135.TabIndex = 1
        Me.RadioButton135.TabStop = True
        Me.RadioButton135.Tag = ""
        Me.RadioButton135.Text = "2.対応可"
        Me.RadioButton135.UseVisualStyleBackColor = True
        '
        'RadioButton136
        '
        Me.RadioButton136.AutoSize = True
        Me.RadioButton136.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton136.Name = "RadioButton136"
        Me.RadioButton136.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton136.TabIndex = 0
        Me.RadioButton136.TabStop = True
        Me.RadioButton136.Tag = ""
        Me.RadioButton136.Text = "1.対応不可"
        Me.RadioButton136.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.RadioButton137)
        Me.Panel59.Controls.Add(Me.RadioButton138)
        Me.Panel59.Location = New System.Drawing.Point(134, 94)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(266, 20)
        Me.Panel59.TabIndex = 11
        '
        'RadioButton137
        '
        Me.RadioButton137.AutoSize = True
        Me.RadioButton137.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton137.Name = "RadioButton137"
        Me.RadioButton137.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton137.TabIndex = 1
        Me.RadioButton137.TabStop = True
        Me.RadioButton137.Tag = ""
        Me.RadioButton137.Text = "2.あり"
        Me.RadioButton137.UseVisualStyleBackColor = True
        '
        'RadioButton138
        '
        Me.RadioButton138.AutoSize = True
        Me.RadioButton138.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton138.Name = "RadioButton138"
        Me.RadioButton138.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton138.TabIndex = 0
        Me.RadioButton138.TabStop = True
        Me.RadioButton138.Tag = ""
        Me.RadioButton138.Text = "1.なし"
        Me.RadioButton138.UseVisualStyleBackColor = True
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.RadioButton139)
        Me.Panel60.Controls.Add(Me.RadioButton140)
        Me.Panel60.Location = New System.Drawing.Point(134, 18)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(266, 20)
        Me.Panel60.TabIndex = 9
        '
        'RadioButton139
        '
        Me.RadioButton139.AutoSize = True
        Me.RadioButton139.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton139.Name = "RadioButton139"
        Me.RadioButton139.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton139.TabIndex = 1
        Me.RadioButton139.TabStop = True
        Me.RadioButton139.Tag = ""
        Me.RadioButton139.Text = "2.減算型"
        Me.RadioButton139.UseVisualStyleBackColor = True
        '
        'RadioButton140
        '
        Me.RadioButton140.AutoSize = True
        Me.RadioButton140.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton140.Name = "RadioButton140"
        Me.RadioButton140.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton140.TabIndex = 0
        Me.RadioButton140.TabStop = True
        Me.RadioButton140.Tag = ""
        Me.RadioButton140.Text = "1.基準型"
        Me.RadioButton140.UseVisualStyleBackColor = True
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(11, 77)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(81, 12)
        Me.Label276.TabIndex = 8
        Me.Label276.Text = "ユニットケア体制"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(11, 177)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(83, 12)
        Me.Label277.TabIndex = 7
        Me.Label277.Text = "認知症ケア加算"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(11, 157)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(77, 12)
        Me.Label278.TabIndex = 6
        Me.Label278.Text = "緊急受入体制"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(11, 137)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(65, 12)
        Me.Label279.TabIndex = 5
        Me.Label279.Text = "療養食加算"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(11, 117)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(53, 12)
        Me.Label280.TabIndex = 4
        Me.Label280.Text = "送迎体制"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(11, 97)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(85, 12)
        Me.Label281.TabIndex = 3
        Me.Label281.Text = "リハビリ機能強化"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(11, 20)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(101, 12)
        Me.Label282.TabIndex = 1
        Me.Label282.Text = "夜間勤務条件基準"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.ForeColor = System.Drawing.Color.White
        Me.Label283.Location = New System.Drawing.Point(5, 7)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(192, 12)
        Me.Label283.TabIndex = 0
        Me.Label283.Text = "【事業所情報の登録内容（表示のみ）】"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.BackColor = System.Drawing.Color.Transparent
        Me.Label289.Location = New System.Drawing.Point(21, 26)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(53, 12)
        Me.Label289.TabIndex = 374
        Me.Label289.Text = "送迎加算"
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.Transparent
        Me.Panel61.Controls.Add(Me.rdb短期_送迎加算_無)
        Me.Panel61.Controls.Add(Me.rdb短期_送迎加算_送)
        Me.Panel61.Controls.Add(Me.rdb短期_送迎加算_迎)
        Me.Panel61.Controls.Add(Me.rdb短期_送迎加算_送迎)
        Me.Panel61.Location = New System.Drawing.Point(76, 21)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(248, 20)
        Me.Panel61.TabIndex = 375
        '
        'rdb短期_送迎加算_無
        '
        Me.rdb短期_送迎加算_無.AutoSize = True
        Me.rdb短期_送迎加算_無.Location = New System.Drawing.Point(194, 2)
        Me.rdb短期_送迎加算_無.Name = "rdb短期_送迎加算_無"
        Me.rdb短期_送迎加算_無.Size = New System.Drawing.Size(42, 16)
        Me.rdb短期_送迎加算_無.TabIndex = 3
        Me.rdb短期_送迎加算_無.TabStop = True
        Me.rdb短期_送迎加算_無.Tag = "短期_22_送迎,varchar,16,1.なし"
        Me.rdb短期_送迎加算_無.Text = "なし"
        Me.rdb短期_送迎加算_無.UseVisualStyleBackColor = True
        '
        'rdb短期_送迎加算_送
        '
        Me.rdb短期_送迎加算_送.AutoSize = True
        Me.rdb短期_送迎加算_送.Location = New System.Drawing.Point(124, 2)
        Me.rdb短期_送迎加算_送.Name = "rdb短期_送迎加算_送"
        Me.rdb短期_送迎加算_送.Size = New System.Drawing.Size(64, 16)
        Me.rdb短期_送迎加算_送.TabIndex = 2
        Me.rdb短期_送迎加算_送.TabStop = True
        Me.rdb短期_送迎加算_送.Tag = "短期_22_送迎,varchar,16,3.送"
        Me.rdb短期_送迎加算_送.Text = "送りのみ"
        Me.rdb短期_送迎加算_送.UseVisualStyleBackColor = True
        '
        'rdb短期_送迎加算_迎
        '
        Me.rdb短期_送迎加算_迎.AutoSize = True
        Me.rdb短期_送迎加算_迎.Location = New System.Drawing.Point(55, 2)
        Me.rdb短期_送迎加算_迎.Name = "rdb短期_送迎加算_迎"
        Me.rdb短期_送迎加算_迎.Size = New System.Drawing.Size(65, 16)
        Me.rdb短期_送迎加算_迎.TabIndex = 1
        Me.rdb短期_送迎加算_迎.TabStop = True
        Me.rdb短期_送迎加算_迎.Tag = "短期_22_送迎,varchar,16,2.迎"
        Me.rdb短期_送迎加算_迎.Text = "迎えのみ"
        Me.rdb短期_送迎加算_迎.UseVisualStyleBackColor = True
        '
        'rdb短期_送迎加算_送迎
        '
        Me.rdb短期_送迎加算_送迎.AutoSize = True
        Me.rdb短期_送迎加算_送迎.Location = New System.Drawing.Point(4, 2)
        Me.rdb短期_送迎加算_送迎.Name = "rdb短期_送迎加算_送迎"
        Me.rdb短期_送迎加算_送迎.Size = New System.Drawing.Size(47, 16)
        Me.rdb短期_送迎加算_送迎.TabIndex = 0
        Me.rdb短期_送迎加算_送迎.TabStop = True
        Me.rdb短期_送迎加算_送迎.Tag = "短期_22_送迎,varchar,16,4.送迎"
        Me.rdb短期_送迎加算_送迎.Text = "送迎"
        Me.rdb短期_送迎加算_送迎.UseVisualStyleBackColor = True
        '
        'TabPage25
        '
        Me.TabPage25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage25.Controls.Add(Me.GroupBox65)
        Me.TabPage25.Controls.Add(Me.GroupBox69)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(892, 343)
        Me.TabPage25.TabIndex = 1
        Me.TabPage25.Text = "予防給付"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.Panel62)
        Me.GroupBox65.Controls.Add(Me.Panel63)
        Me.GroupBox65.Controls.Add(Me.Label302)
        Me.GroupBox65.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(861, 58)
        Me.GroupBox65.TabIndex = 407
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "加減算サービス（介護保険対象サービス）"
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.Transparent
        Me.Panel62.Controls.Add(Me.rdb短期_送迎加算_無_予防)
        Me.Panel62.Controls.Add(Me.rdb短期_送迎加算_送_予防)
        Me.Panel62.Controls.Add(Me.rdb短期_送迎加算_迎_予防)
        Me.Panel62.Controls.Add(Me.rdb短期_送迎加算_送迎_予防)
        Me.Panel62.Location = New System.Drawing.Point(76, 21)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(248, 20)
        Me.Panel62.TabIndex = 375
        '
        'rdb短期_送迎加算_無_予防
        '
        Me.rdb短期_送迎加算_無_予防.AutoSize = True
        Me.rdb短期_送迎加算_無_予防.Location = New System.Drawing.Point(194, 2)
        Me.rdb短期_送迎加算_無_予防.Name = "rdb短期_送迎加算_無_予防"
        Me.rdb短期_送迎加算_無_予防.Size = New System.Drawing.Size(42, 16)
        Me.rdb短期_送迎加算_無_予防.TabIndex = 3
        Me.rdb短期_送迎加算_無_予防.TabStop = True
        Me.rdb短期_送迎加算_無_予防.Tag = "短期_25_送迎,varchar,16,1.なし"
        Me.rdb短期_送迎加算_無_予防.Text = "なし"
        Me.rdb短期_送迎加算_無_予防.UseVisualStyleBackColor = True
        '
        'rdb短期_送迎加算_送_予防
        '
        Me.rdb短期_送迎加算_送_予防.AutoSize = True
        Me.rdb短期_送迎加算_送_予防.Location = New System.Drawing.Point(124, 2)
        Me.rdb短期_送迎加算_送_予防.Name = "rdb短期_送迎加算_送_予防"
        Me.rdb短期_送迎加算_送_予防.Size = New System.Drawing.Size(64, 16)
        Me.rdb短期_送迎加算_送_予防.TabIndex = 2
        Me.rdb短期_送迎加算_送_予防.TabStop = True
        Me.rdb短期_送迎加算_送_予防.Tag = "短期_25_送迎,varchar,16,3.送"
        Me.rdb短期_送迎加算_送_予防.Text = "送りのみ"
        Me.rdb短期_送迎加算_送_予防.UseVisualStyleBackColor = True
        '
        'rdb短期_送迎加算_迎_予防
        '
        Me.rdb短期_送迎加算_迎_予防.AutoSize = True
        Me.rdb短期_送迎加算_迎_予防.Location = New System.Drawing.Point(55, 2)
        Me.rdb短期_送迎加算_迎_予防.Name = "rdb短期_送迎加算_迎_予防"
        Me.rdb短期_送迎加算_迎_予防.Size = New System.Drawing.Size(65, 16)
        Me.rdb短期_送迎加算_迎_予防.TabIndex = 1
        Me.rdb短期_送迎加算_迎_予防.TabStop = True
        Me.rdb短期_送迎加算_迎_予防.Tag = "短期_25_送迎,varchar,16,2.迎"
        Me.rdb短期_送迎加算_迎_予防.Text = "迎えのみ"
        Me.rdb短期_送迎加算_迎_予防.UseVisualStyleBackColor = True
        '
        'rdb短期_送迎加算_送迎_予防
        '
        Me.rdb短期_送迎加算_送迎_予防.AutoSize = True
        Me.rdb短期_送迎加算_送迎_予防.Location = New System.Drawing.Point(4, 2)
        Me.rdb短期_送迎加算_送迎_予防.Name = "rdb短期_送迎加算_送迎_予防"
        Me.rdb短期_送迎加算_送迎_予防.Size = New System.Drawing.Size(47, 16)
        Me.rdb短期_送迎加算_送迎_予防.TabIndex = 0
        Me.rdb短期_送迎加算_送迎_予防.TabStop = True
        Me.rdb短期_送迎加算_送迎_予防.Tag = "短期_25_送迎,varchar,16,4.送迎"
        Me.rdb短期_送迎加算_送迎_予防.Text = "送迎"
        Me.rdb短期_送迎加算_送迎_予防.UseVisualStyleBackColor = True
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.Silver
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel63.Controls.Add(Me.GroupBox66)
        Me.Panel63.Controls.Add(Me.GroupBox63)
        Me.Panel63.Controls.Add(Me.Label296)
        Me.Panel63.Location = New System.Drawing.Point(8, 66)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(843, 214)
        Me.Panel63.TabIndex = 405
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.Panel43)
        Me.GroupBox66.Controls.Add(Me.Label181)
        Me.GroupBox66.Controls.Add(Me.Panel44)
        Me.GroupBox66.Controls.Add(Me.Panel65)
        Me.GroupBox66.Controls.Add(Me.Panel66)
        Me.GroupBox66.Controls.Add(Me.Panel67)
        Me.GroupBox66.Controls.Add(Me.Panel68)
        Me.GroupBox66.Controls.Add(Me.Label200)
        Me.GroupBox66.Controls.Add(Me.Label287)
        Me.GroupBox66.Controls.Add(Me.Label288)
        Me.GroupBox66.Controls.Add(Me.Label290)
        Me.GroupBox66.Controls.Add(Me.Label291)
        Me.GroupBox66.Location = New System.Drawing.Point(406, 35)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(426, 164)
        Me.GroupBox66.TabIndex = 43
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "その他該当する体制等"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.RadioButton153)
        Me.Panel43.Controls.Add(Me.RadioButton154)
        Me.Panel43.Controls.Add(Me.RadioButton155)
        Me.Panel43.Controls.Add(Me.RadioButton156)
        Me.Panel43.Controls.Add(Me.RadioButton157)
        Me.Panel43.Controls.Add(Me.RadioButton158)
        Me.Panel43.Location = New System.Drawing.Point(134, 37)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(283, 39)
        Me.Panel43.TabIndex = 50
        '
        'RadioButton153
        '
        Me.RadioButton153.AutoSize = True
        Me.RadioButton153.Location = New System.Drawing.Point(93, 20)
        Me.RadioButton153.Name = "RadioButton153"
        Me.RadioButton153.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton153.TabIndex = 5
        Me.RadioButton153.TabStop = True
        Me.RadioButton153.Tag = ""
        Me.RadioButton153.Text = "6.作業療法士"
        Me.RadioButton153.UseVisualStyleBackColor = True
        '
        'RadioButton154
        '
        Me.RadioButton154.AutoSize = True
        Me.RadioButton154.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton154.Name = "RadioButton154"
        Me.RadioButton154.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton154.TabIndex = 4
        Me.RadioButton154.TabStop = True
        Me.RadioButton154.Tag = ""
        Me.RadioButton154.Text = "5.理学療法士"
        Me.RadioButton154.UseVisualStyleBackColor = True
        '
        'RadioButton155
        '
        Me.RadioButton155.AutoSize = True
        Me.RadioButton155.Location = New System.Drawing.Point(207, 3)
        Me.RadioButton155.Name = "RadioButton155"
        Me.RadioButton155.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton155.TabIndex = 3
        Me.RadioButton155.TabStop = True
        Me.RadioButton155.Tag = ""
        Me.RadioButton155.Text = "4.介護職員"
        Me.RadioButton155.UseVisualStyleBackColor = True
        '
        'RadioButton156
        '
        Me.RadioButton156.AutoSize = True
        Me.RadioButton156.Location = New System.Drawing.Point(122, 3)
        Me.RadioButton156.Name = "RadioButton156"
        Me.RadioButton156.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton156.TabIndex = 2
        Me.RadioButton156.TabStop = True
        Me.RadioButton156.Tag = ""
        Me.RadioButton156.Text = "3.看護職員"
        Me.RadioButton156.UseVisualStyleBackColor = True
        '
        'RadioButton157
        '
        Me.RadioButton157.AutoSize = True
        Me.RadioButton157.Location = New System.Drawing.Point(60, 3)
        Me.RadioButton157.Name = "RadioButton157"
        Me.RadioButton157.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton157.TabIndex = 1
        Me.RadioButton157.TabStop = True
        Me.RadioButton157.Tag = ""
        Me.RadioButton157.Text = "2.医師"
        Me.RadioButton157.UseVisualStyleBackColor = True
        '
        'RadioButton158
        '
        Me.RadioButton158.AutoSize = True
        Me.RadioButton158.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton158.Name = "RadioButton158"
        Me.RadioButton158.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton158.TabIndex = 0
        Me.RadioButton158.TabStop = True
        Me.RadioButton158.Tag = ""
        Me.RadioButton158.Text = "1.なし"
        Me.RadioButton158.UseVisualStyleBackColor = True
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(11, 38)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(119, 24)
        Me.Label181.TabIndex = 17
        Me.Label181.Text = "職員の欠員による減算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　　　の状況"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.RadioButton159)
        Me.Panel44.Controls.Add(Me.RadioButton160)
        Me.Panel44.Location = New System.Drawing.Point(134, 74)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(266, 20)
        Me.Panel44.TabIndex = 16
        '
        'RadioButton159
        '
        Me.RadioButton159.AutoSize = True
        Me.RadioButton159.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton159.Name = "RadioButton159"
        Me.RadioButton159.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton159.TabIndex = 1
        Me.RadioButton159.TabStop = True
        Me.RadioButton159.Tag = ""
        Me.RadioButton159.Text = "2.対応可"
        Me.RadioButton159.UseVisualStyleBackColor = True
        '
        'RadioButton160
        '
        Me.RadioButton160.AutoSize = True
        Me.RadioButton160.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton160.Name = "RadioButton160"
        Me.RadioButton160.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton160.TabIndex = 0
        Me.RadioButton160.TabStop = True
        Me.RadioButton160.Tag = ""
        Me.RadioButton160.Text = "1.対応不可"
        Me.RadioButton160.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.RadioButton166)
        Me.Panel65.Controls.Add(Me.RadioButton168)
        Me.Panel65.Location = New System.Drawing.Point(134, 134)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(266, 20)
        Me.Panel65.TabIndex = 13
        '
        'RadioButton166
        '
        Me.RadioButton166.AutoSize = True
        Me.RadioButton166.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton166.Name = "RadioButton166"
        Me.RadioButton166.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton166.TabIndex = 1
        Me.RadioButton166.TabStop = True
        Me.RadioButton166.Tag = ""
        Me.RadioButton166.Text = "2.あり"
        Me.RadioButton166.UseVisualStyleBackColor = True
        '
        'RadioButton168
        '
        Me.RadioButton168.AutoSize = True
        Me.RadioButton168.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton168.Name = "RadioButton168"
        Me.RadioButton168.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton168.TabIndex = 0
        Me.RadioButton168.TabStop = True
        Me.RadioButton168.Tag = ""
        Me.RadioButton168.Text = "1.なし"
        Me.RadioButton168.UseVisualStyleBackColor = True
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.RadioButton169)
        Me.Panel66.Controls.Add(Me.RadioButton170)
        Me.Panel66.Location = New System.Drawing.Point(134, 114)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(266, 20)
        Me.Panel66.TabIndex = 12
        '
        'RadioButton169
        '
        Me.RadioButton169.AutoSize = True
        Me.RadioButton169.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton169.Name = "RadioButton169"
        Me.RadioButton169.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton169.TabIndex = 1
        Me.RadioButton169.TabStop = True
        Me.RadioButton169.Tag = ""
        Me.RadioButton169.Text = "2.対応可"
        Me.RadioButton169.UseVisualStyleBackColor = True
        '
        'RadioButton170
        '
        Me.RadioButton170.AutoSize = True
        Me.RadioButton170.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton170.Name = "RadioButton170"
        Me.RadioButton170.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton170.TabIndex = 0
        Me.RadioButton170.TabStop = True
        Me.RadioButton170.Tag = ""
        Me.RadioButton170.Text = "1.対応不可"
        Me.RadioButton170.UseVisualStyleBackColor = True
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.RadioButton208)
        Me.Panel67.Controls.Add(Me.RadioButton209)
        Me.Panel67.Location = New System.Drawing.Point(134, 94)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(266, 20)
        Me.Panel67.TabIndex = 11
        '
        'RadioButton208
        '
        Me.RadioButton208.AutoSize = True
        Me.RadioButton208.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton208.Name = "RadioButton208"
        Me.RadioButton208.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton208.TabIndex = 1
        Me.RadioButton208.TabStop = True
        Me.RadioButton208.Tag = ""
        Me.RadioButton208.Text = "2.あり"
        Me.RadioButton208.UseVisualStyleBackColor = True
        '
        'RadioButton209
        '
        Me.RadioButton209.AutoSize = True
        Me.RadioButton209.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton209.Name = "RadioButton209"
        Me.RadioButton209.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton209.TabIndex = 0
        Me.RadioButton209.TabStop = True
        Me.RadioButton209.Tag = ""
        Me.RadioButton209.Text = "1.なし"
        Me.RadioButton209.UseVisualStyleBackColor = True
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.RadioButton210)
        Me.Panel68.Controls.Add(Me.RadioButton213)
        Me.Panel68.Location = New System.Drawing.Point(134, 18)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(266, 20)
        Me.Panel68.TabIndex = 9
        '
        'RadioButton210
        '
        Me.RadioButton210.AutoSize = True
        Me.RadioButton210.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton210.Name = "RadioButton210"
        Me.RadioButton210.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton210.TabIndex = 1
        Me.RadioButton210.TabStop = True
        Me.RadioButton210.Tag = ""
        Me.RadioButton210.Text = "2.減算型"
        Me.RadioButton210.UseVisualStyleBackColor = True
        '
        'RadioButton213
        '
        Me.RadioButton213.AutoSize = True
        Me.RadioButton213.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton213.Name = "RadioButton213"
        Me.RadioButton213.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton213.TabIndex = 0
        Me.RadioButton213.TabStop = True
        Me.RadioButton213.Tag = ""
        Me.RadioButton213.Text = "1.基準型"
        Me.RadioButton213.UseVisualStyleBackColor = True
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(11, 77)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(81, 12)
        Me.Label200.TabIndex = 8
        Me.Label200.Text = "ユニットケア体制"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(11, 137)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(65, 12)
        Me.Label287.TabIndex = 5
        Me.Label287.Text = "療養食加算"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(11, 117)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(53, 12)
        Me.Label288.TabIndex = 4
        Me.Label288.Text = "送迎体制"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(11, 97)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(85, 12)
        Me.Label290.TabIndex = 3
        Me.Label290.Text = "リハビリ機能強化"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(11, 20)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(101, 12)
        Me.Label291.TabIndex = 1
        Me.Label291.Text = "夜間勤務条件基準"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.RadioButton111)
        Me.GroupBox63.Controls.Add(Me.RadioButton141)
        Me.GroupBox63.Controls.Add(Me.RadioButton142)
        Me.GroupBox63.Controls.Add(Me.RadioButton143)
        Me.GroupBox63.Controls.Add(Me.RadioButton144)
        Me.GroupBox63.Controls.Add(Me.RadioButton167)
        Me.GroupBox63.Location = New System.Drawing.Point(26, 59)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(234, 140)
        Me.GroupBox63.TabIndex = 42
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "施設等の区分"
        '
        'RadioButton111
        '
        Me.RadioButton111.AutoSize = True
        Me.RadioButton111.Location = New System.Drawing.Point(16, 106)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton111.TabIndex = 12
        Me.RadioButton111.TabStop = True
        Me.RadioButton111.Tag = ""
        Me.RadioButton111.Text = "8.ユニット型介護老人保健施設（Ⅲ）"
        Me.RadioButton111.UseVisualStyleBackColor = True
        '
        'RadioButton141
        '
        Me.RadioButton141.AutoSize = True
        Me.RadioButton141.Location = New System.Drawing.Point(16, 90)
        Me.RadioButton141.Name = "RadioButton141"
        Me.RadioButton141.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton141.TabIndex = 11
        Me.RadioButton141.TabStop = True
        Me.RadioButton141.Tag = ""
        Me.RadioButton141.Text = "7.介護老人保健施設（Ⅲ）"
        Me.RadioButton141.UseVisualStyleBackColor = True
        '
        'RadioButton142
        '
        Me.RadioButton142.AutoSize = True
        Me.RadioButton142.Location = New System.Drawing.Point(16, 72)
        Me.RadioButton142.Name = "RadioButton142"
        Me.RadioButton142.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton142.TabIndex = 10
        Me.RadioButton142.TabStop = True
        Me.RadioButton142.Tag = ""
        Me.RadioButton142.Text = "6.ユニット型介護老人保健施設（Ⅱ）"
        Me.RadioButton142.UseVisualStyleBackColor = True
        '
        'RadioButton143
        '
        Me.RadioButton143.AutoSize = True
        Me.RadioButton143.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton143.Name = "RadioButton143"
        Me.RadioButton143.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton143.TabIndex = 9
        Me.RadioButton143.TabStop = True
        Me.RadioButton143.Tag = ""
        Me.RadioButton143.Text = "5.介護老人保健施設（Ⅱ）"
        Me.RadioButton143.UseVisualStyleBackColor = True
        '
        'RadioButton144
        '
        Me.RadioButton144.AutoSize = True
        Me.RadioButton144.Location = New System.Drawing.Point(16, 36)
        Me.RadioButton144.Name = "RadioButton144"
        Me.RadioButton144.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton144.TabIndex = 4
        Me.RadioButton144.TabStop = True
        Me.RadioButton144.Tag = ""
        Me.RadioButton144.Text = "2.ユニット型介護老人保健施設（Ⅰ）"
        Me.RadioButton144.UseVisualStyleBackColor = True
        '
        'RadioButton167
        '
        Me.RadioButton167.AutoSize = True
        Me.RadioButton167.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton167.Name = "RadioButton167"
        Me.RadioButton167.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton167.TabIndex = 0
        Me.RadioButton167.TabStop = True
        Me.RadioButton167.Tag = ""
        Me.RadioButton167.Text = "1.介護老人保健施設（Ⅰ）"
        Me.RadioButton167.UseVisualStyleBackColor = True
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.ForeColor = System.Drawing.Color.White
        Me.Label296.Location = New System.Drawing.Point(5, 7)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(192, 12)
        Me.Label296.TabIndex = 0
        Me.Label296.Text = "【事業所情報の登録内容（表示のみ）】"
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.BackColor = System.Drawing.Color.Transparent
        Me.Label302.Location = New System.Drawing.Point(21, 26)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(53, 12)
        Me.Label302.TabIndex = 374
        Me.Label302.Text = "送迎加算"
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Label303)
        Me.GroupBox69.Controls.Add(Me.Label304)
        Me.GroupBox69.Controls.Add(Me.ComboBox127)
        Me.GroupBox69.Controls.Add(Me.Label305)
        Me.GroupBox69.Controls.Add(Me.ComboBox128)
        Me.GroupBox69.Controls.Add(Me.ComboBox129)
        Me.GroupBox69.Controls.Add(Me.Label306)
        Me.GroupBox69.Controls.Add(Me.Label307)
        Me.GroupBox69.Controls.Add(Me.ComboBox130)
        Me.GroupBox69.Controls.Add(Me.ComboBox131)
        Me.GroupBox69.Controls.Add(Me.Label308)
        Me.GroupBox69.Controls.Add(Me.ComboBox132)
        Me.GroupBox69.Controls.Add(Me.ComboBox133)
        Me.GroupBox69.Controls.Add(Me.ComboBox134)
        Me.GroupBox69.Controls.Add(Me.Label309)
        Me.GroupBox69.Controls.Add(Me.Label310)
        Me.GroupBox69.Controls.Add(Me.ComboBox135)
        Me.GroupBox69.Controls.Add(Me.Label311)
        Me.GroupBox69.Controls.Add(Me.Label312)
        Me.GroupBox69.Controls.Add(Me.ComboBox136)
        Me.GroupBox69.Controls.Add(Me.Label313)
        Me.GroupBox69.Controls.Add(Me.ComboBox137)
        Me.GroupBox69.Controls.Add(Me.ComboBox138)
        Me.GroupBox69.Controls.Add(Me.Label314)
        Me.GroupBox69.Location = New System.Drawing.Point(16, 79)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(861, 83)
        Me.GroupBox69.TabIndex = 377
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label303.Location = New System.Drawing.Point(14, 30)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(29, 12)
        Me.Label303.TabIndex = 593
        Me.Label303.Text = "分類"
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label304.Location = New System.Drawing.Point(684, 56)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(29, 12)
        Me.Label304.TabIndex = 615
        Me.Label304.Text = "名称"
        '
        'ComboBox127
        '
        Me.ComboBox127.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox127.FormattingEnabled = True
        Me.ComboBox127.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox127.Name = "ComboBox127"
        Me.ComboBox127.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox127.TabIndex = 608
        Me.ComboBox127.Tag = ""
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label305.Location = New System.Drawing.Point(148, 58)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(29, 12)
        Me.Label305.TabIndex = 599
        Me.Label305.Text = "名称"
        '
        'ComboBox128
        '
        Me.ComboBox128.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox128.FormattingEnabled = True
        Me.ComboBox128.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox128.Name = "ComboBox128"
        Me.ComboBox128.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox128.TabIndex = 600
        Me.ComboBox128.Tag = ""
        '
        'ComboBox129
        '
        Me.ComboBox129.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox129.FormattingEnabled = True
        Me.ComboBox129.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox129.Name = "ComboBox129"
        Me.ComboBox129.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox129.TabIndex = 592
        Me.ComboBox129.Tag = ""
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label306.Location = New System.Drawing.Point(550, 28)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(29, 12)
        Me.Label306.TabIndex = 609
        Me.Label306.Text = "分類"
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label307.Location = New System.Drawing.Point(416, 56)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(29, 12)
        Me.Label307.TabIndex = 607
        Me.Label307.Text = "名称"
        '
        'ComboBox130
        '
        Me.ComboBox130.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox130.FormattingEnabled = True
        Me.ComboBox130.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox130.Name = "ComboBox130"
        Me.ComboBox130.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox130.TabIndex = 614
        Me.ComboBox130.Tag = ""
        '
        'ComboBox131
        '
        Me.ComboBox131.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox131.FormattingEnabled = True
        Me.ComboBox131.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox131.Name = "ComboBox131"
        Me.ComboBox131.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox131.TabIndex = 598
        Me.ComboBox131.Tag = ""
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label308.Location = New System.Drawing.Point(282, 30)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(29, 12)
        Me.Label308.TabIndex = 601
        Me.Label308.Text = "分類"
        '
        'ComboBox132
        '
        Me.ComboBox132.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox132.FormattingEnabled = True
        Me.ComboBox132.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox132.Name = "ComboBox132"
        Me.ComboBox132.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox132.TabIndex = 594
        Me.ComboBox132.Tag = ""
        '
    End Sub

End Class
