Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Me.RadioButton554.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton554.TabIndex = 9
        Me.RadioButton554.TabStop = True
        Me.RadioButton554.Tag = "詳細_介護予防短期老健_人員区分_ユニット型,varchar,50,4.ユニット型在宅強化型"
        Me.RadioButton554.Text = "2.在宅強化型"
        Me.RadioButton554.UseVisualStyleBackColor = True
        '
        'RadioButton555
        '
        Me.RadioButton555.AutoSize = True
        Me.RadioButton555.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton555.Name = "RadioButton555"
        Me.RadioButton555.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton555.TabIndex = 4
        Me.RadioButton555.TabStop = True
        Me.RadioButton555.Tag = "詳細_介護予防短期老健_人員区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton555.Text = "なし"
        Me.RadioButton555.UseVisualStyleBackColor = True
        '
        'RadioButton556
        '
        Me.RadioButton556.AutoSize = True
        Me.RadioButton556.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton556.Name = "RadioButton556"
        Me.RadioButton556.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton556.TabIndex = 0
        Me.RadioButton556.TabStop = True
        Me.RadioButton556.Tag = "詳細_介護予防短期老健_人員区分_ユニット型,varchar,50,3.ユニット型従来型"
        Me.RadioButton556.Text = "1.基本型"
        Me.RadioButton556.UseVisualStyleBackColor = True
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.RadioButton557)
        Me.GroupBox88.Controls.Add(Me.RadioButton558)
        Me.GroupBox88.Controls.Add(Me.RadioButton559)
        Me.GroupBox88.Location = New System.Drawing.Point(237, 20)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(122, 92)
        Me.GroupBox88.TabIndex = 44
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "人員区分(従来型)"
        '
        'RadioButton557
        '
        Me.RadioButton557.AutoSize = True
        Me.RadioButton557.Location = New System.Drawing.Point(16, 53)
        Me.RadioButton557.Name = "RadioButton557"
        Me.RadioButton557.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton557.TabIndex = 9
        Me.RadioButton557.TabStop = True
        Me.RadioButton557.Tag = "詳細_介護予防短期老健_人員区分,varchar,50,2.在宅強化型"
        Me.RadioButton557.Text = "2.在宅強化型"
        Me.RadioButton557.UseVisualStyleBackColor = True
        '
        'RadioButton558
        '
        Me.RadioButton558.AutoSize = True
        Me.RadioButton558.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton558.Name = "RadioButton558"
        Me.RadioButton558.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton558.TabIndex = 4
        Me.RadioButton558.TabStop = True
        Me.RadioButton558.Tag = "詳細_介護予防短期老健_人員区分,varchar,50,0.なし"
        Me.RadioButton558.Text = "なし"
        Me.RadioButton558.UseVisualStyleBackColor = True
        '
        'RadioButton559
        '
        Me.RadioButton559.AutoSize = True
        Me.RadioButton559.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton559.Name = "RadioButton559"
        Me.RadioButton559.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton559.TabIndex = 0
        Me.RadioButton559.TabStop = True
        Me.RadioButton559.Tag = "詳細_介護予防短期老健_人員区分,varchar,50,1.従来型"
        Me.RadioButton559.Text = "1.基本型"
        Me.RadioButton559.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton364)
        Me.GroupBox12.Controls.Add(Me.RadioButton522)
        Me.GroupBox12.Controls.Add(Me.RadioButton524)
        Me.GroupBox12.Controls.Add(Me.RadioButton527)
        Me.GroupBox12.Controls.Add(Me.RadioButton528)
        Me.GroupBox12.Location = New System.Drawing.Point(11, 140)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(217, 116)
        Me.GroupBox12.TabIndex = 43
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton364
        '
        Me.RadioButton364.AutoSize = True
        Me.RadioButton364.Location = New System.Drawing.Point(16, 94)
        Me.RadioButton364.Name = "RadioButton364"
        Me.RadioButton364.Size = New System.Drawing.Size(199, 16)
        Me.RadioButton364.TabIndex = 13
        Me.RadioButton364.TabStop = True
        Me.RadioButton364.Tag = "詳細_介護予防短期老健_施設区分_ユニット型,varchar,50,A.ユ型介護老人保健施設（Ⅳ）" & _
    ""
        Me.RadioButton364.Text = "A.ユニット型介護老人保健施設（Ⅳ）"
        Me.RadioButton364.UseVisualStyleBackColor = True
        '
        'RadioButton522
        '
        Me.RadioButton522.AutoSize = True
        Me.RadioButton522.Location = New System.Drawing.Point(16, 75)
        Me.RadioButton522.Name = "RadioButton522"
        Me.RadioButton522.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton522.TabIndex = 12
        Me.RadioButton522.TabStop = True
        Me.RadioButton522.Tag = "詳細_介護予防短期老健_施設区分_ユニット型,varchar,50,8.ユ型介護老人保健施設（Ⅲ）" & _
    ""
        Me.RadioButton522.Text = "8.ユニット型介護老人保健施設（Ⅲ）"
        Me.RadioButton522.UseVisualStyleBackColor = True
        '
        'RadioButton524
        '
        Me.RadioButton524.AutoSize = True
        Me.RadioButton524.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton524.Name = "RadioButton524"
        Me.RadioButton524.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton524.TabIndex = 10
        Me.RadioButton524.TabStop = True
        Me.RadioButton524.Tag = "詳細_介護予防短期老健_施設区分_ユニット型,varchar,50,6.ユ型介護老人保健施設（Ⅱ）" & _
    ""
        Me.RadioButton524.Text = "6.ユニット型介護老人保健施設（Ⅱ）"
        Me.RadioButton524.UseVisualStyleBackColor = True
        '
        'RadioButton527
        '
        Me.RadioButton527.AutoSize = True
        Me.RadioButton527.Location = New System.Drawing.Point(16, 36)
        Me.RadioButton527.Name = "RadioButton527"
        Me.RadioButton527.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton527.TabIndex = 4
        Me.RadioButton527.TabStop = True
        Me.RadioButton527.Tag = "詳細_介護予防短期老健_施設区分_ユニット型,varchar,50,2.ユニット型介護老人保健施設" & _
    ""
        Me.RadioButton527.Text = "2.ユニット型介護老人保健施設（Ⅰ）"
        Me.RadioButton527.UseVisualStyleBackColor = True
        '
        'RadioButton528
        '
        Me.RadioButton528.AutoSize = True
        Me.RadioButton528.Location = New System.Drawing.Point(16, 17)
        Me.RadioButton528.Name = "RadioButton528"
        Me.RadioButton528.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton528.TabIndex = 0
        Me.RadioButton528.TabStop = True
        Me.RadioButton528.Tag = "詳細_介護予防短期老健_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton528.Text = "なし"
        Me.RadioButton528.UseVisualStyleBackColor = True
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me.RadioButton363)
        Me.GroupBox83.Controls.Add(Me.RadioButton529)
        Me.GroupBox83.Controls.Add(Me.RadioButton530)
        Me.GroupBox83.Controls.Add(Me.RadioButton531)
        Me.GroupBox83.Controls.Add(Me.RadioButton532)
        Me.GroupBox83.Location = New System.Drawing.Point(11, 19)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Size = New System.Drawing.Size(217, 114)
        Me.GroupBox83.TabIndex = 42
        Me.GroupBox83.TabStop = False
        Me.GroupBox83.Text = "施設等の区分(従来型)"
        '
        'RadioButton363
        '
        Me.RadioButton363.AutoSize = True
        Me.RadioButton363.Location = New System.Drawing.Point(16, 93)
        Me.RadioButton363.Name = "RadioButton363"
        Me.RadioButton363.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton363.TabIndex = 12
        Me.RadioButton363.TabStop = True
        Me.RadioButton363.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,9.介護老人保健施設（Ⅳ）"
        Me.RadioButton363.Text = "9.介護老人保健施設（Ⅳ）"
        Me.RadioButton363.UseVisualStyleBackColor = True
        '
        'RadioButton529
        '
        Me.RadioButton529.AutoSize = True
        Me.RadioButton529.Location = New System.Drawing.Point(16, 73)
        Me.RadioButton529.Name = "RadioButton529"
        Me.RadioButton529.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton529.TabIndex = 11
        Me.RadioButton529.TabStop = True
        Me.RadioButton529.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,7.介護老人保健施設（Ⅲ）"
        Me.RadioButton529.Text = "7.介護老人保健施設（Ⅲ）"
        Me.RadioButton529.UseVisualStyleBackColor = True
        '
        'RadioButton530
        '
        Me.RadioButton530.AutoSize = True
        Me.RadioButton530.Location = New System.Drawing.Point(16, 53)
        Me.RadioButton530.Name = "RadioButton530"
        Me.RadioButton530.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton530.TabIndex = 9
        Me.RadioButton530.TabStop = True
        Me.RadioButton530.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,5.介護老人保健施設（Ⅱ）"
        Me.RadioButton530.Text = "5.介護老人保健施設（Ⅱ）"
        Me.RadioButton530.UseVisualStyleBackColor = True
        '
        'RadioButton531
        '
        Me.RadioButton531.AutoSize = True
        Me.RadioButton531.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton531.Name = "RadioButton531"
        Me.RadioButton531.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton531.TabIndex = 4
        Me.RadioButton531.TabStop = True
        Me.RadioButton531.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,0.なし"
        Me.RadioButton531.Text = "なし"
        Me.RadioButton531.UseVisualStyleBackColor = True
        '
        'RadioButton532
        '
        Me.RadioButton532.AutoSize = True
        Me.RadioButton532.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton532.Name = "RadioButton532"
        Me.RadioButton532.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton532.TabIndex = 0
        Me.RadioButton532.TabStop = True
        Me.RadioButton532.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,1.介護老人保健施設"
        Me.RadioButton532.Text = "1.介護老人保健施設（Ⅰ）"
        Me.RadioButton532.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel97)
        Me.GroupBox13.Controls.Add(Me.Label119)
        Me.GroupBox13.Controls.Add(Me.Panel86)
        Me.GroupBox13.Controls.Add(Me.Label108)
        Me.GroupBox13.Controls.Add(Me.Panel85)
        Me.GroupBox13.Controls.Add(Me.Label107)
        Me.GroupBox13.Controls.Add(Me.Panel207)
        Me.GroupBox13.Controls.Add(Me.Label325)
        Me.GroupBox13.Controls.Add(Me.Panel170)
        Me.GroupBox13.Controls.Add(Me.Label265)
        Me.GroupBox13.Controls.Add(Me.Panel169)
        Me.GroupBox13.Controls.Add(Me.Label217)
        Me.GroupBox13.Controls.Add(Me.Panel121)
        Me.GroupBox13.Controls.Add(Me.Label264)
        Me.GroupBox13.Controls.Add(Me.Panel168)
        Me.GroupBox13.Controls.Add(Me.Label263)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.GroupBox13.Controls.Add(Me.Panel120)
        Me.GroupBox13.Controls.Add(Me.Panel33)
        Me.GroupBox13.Controls.Add(Me.Label216)
        Me.GroupBox13.Controls.Add(Me.Panel122)
        Me.GroupBox13.Controls.Add(Me.Label218)
        Me.GroupBox13.Controls.Add(Me.Panel29)
        Me.GroupBox13.Controls.Add(Me.Panel34)
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.Panel35)
        Me.GroupBox13.Controls.Add(Me.Panel36)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Location = New System.Drawing.Point(371, 19)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(538, 349)
        Me.GroupBox13.TabIndex = 39
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "その他該当する体制等"
        '
        'Panel97
        '
        Me.Panel97.Controls.Add(Me.RadioButton303)
        Me.Panel97.Controls.Add(Me.RadioButton355)
        Me.Panel97.Location = New System.Drawing.Point(188, 216)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(297, 20)
        Me.Panel97.TabIndex = 119
        '
        'RadioButton303
        '
        Me.RadioButton303.AutoSize = True
        Me.RadioButton303.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton303.Name = "RadioButton303"
        Me.RadioButton303.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton303.TabIndex = 1
        Me.RadioButton303.TabStop = True
        Me.RadioButton303.Tag = "詳細_介護予防短期老健_療養体制維持特別加算Ⅱ,varchar,50,2.あり"
        Me.RadioButton303.Text = "2.あり"
        Me.RadioButton303.UseVisualStyleBackColor = True
        '
        'RadioButton355
        '
        Me.RadioButton355.AutoSize = True
        Me.RadioButton355.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton355.Name = "RadioButton355"
        Me.RadioButton355.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton355.TabIndex = 0
        Me.RadioButton355.TabStop = True
        Me.RadioButton355.Tag = "詳細_介護予防短期老健_療養体制維持特別加算Ⅱ,varchar,50,1.なし"
        Me.RadioButton355.Text = "1.なし"
        Me.RadioButton355.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(10, 221)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(137, 12)
        Me.Label119.TabIndex = 118
        Me.Label119.Text = "療養体制維持特別加算Ⅱ"
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.RadioButton307)
        Me.Panel86.Controls.Add(Me.RadioButton308)
        Me.Panel86.Controls.Add(Me.RadioButton309)
        Me.Panel86.Location = New System.Drawing.Point(188, 256)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(298, 20)
        Me.Panel86.TabIndex = 117
        '
        'RadioButton307
        '
        Me.RadioButton307.AutoSize = True
        Me.RadioButton307.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton307.Name = "RadioButton307"
        Me.RadioButton307.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton307.TabIndex = 2
        Me.RadioButton307.TabStop = True
        Me.RadioButton307.Tag = "詳細_介護予防短期老健_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton307.Text = "3.加算Ⅱ"
        Me.RadioButton307.UseVisualStyleBackColor = True
        '
        'RadioButton308
        '
        Me.RadioButton308.AutoSize = True
        Me.RadioButton308.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton308.Name = "RadioButton308"
        Me.RadioButton308.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton308.TabIndex = 1
        Me.RadioButton308.TabStop = True
        Me.RadioButton308.Tag = "詳細_介護予防短期老健_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton308.Text = "2.加算Ⅰ"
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
        Me.RadioButton309.Tag = "詳細_介護予防短期老健_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton309.Text = "1.なし"
        Me.RadioButton309.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(10, 261)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(107, 12)
        Me.Label108.TabIndex = 116
        Me.Label108.Text = "認知症専門ケア加算"
        '
        'Panel85
        '
        Me.Panel85.Controls.Add(Me.RadioButton304)
        Me.Panel85.Controls.Add(Me.RadioButton305)
        Me.Panel85.Controls.Add(Me.RadioButton306)
        Me.Panel85.Location = New System.Drawing.Point(188, 136)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(298, 20)
        Me.Panel85.TabIndex = 115
        '
        'RadioButton304
        '
        Me.RadioButton304.AutoSize = True
        Me.RadioButton304.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton304.Name = "RadioButton304"
        Me.RadioButton304.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton304.TabIndex = 2
        Me.RadioButton304.TabStop = True
        Me.RadioButton304.Tag = "詳細_介護予防短期老健_在宅復帰在宅療養支援機能加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton304.Text = "3.加算Ⅱ"
        Me.RadioButton304.UseVisualStyleBackColor = True
        '
        'RadioButton305
        '
        Me.RadioButton305.AutoSize = True
        Me.RadioButton305.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton305.Name = "RadioButton305"
        Me.RadioButton305.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton305.TabIndex = 1
        Me.RadioButton305.TabStop = True
        Me.RadioButton305.Tag = "詳細_介護予防短期老健_在宅復帰在宅療養支援機能加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton305.Text = "2.加算Ⅰ"
        Me.RadioButton305.UseVisualStyleBackColor = True
        '
        'RadioButton306
        '
        Me.RadioButton306.AutoSize = True
        Me.RadioButton306.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton306.Name = "RadioButton306"
        Me.RadioButton306.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton306.TabIndex = 0
        Me.RadioButton306.TabStop = True
        Me.RadioButton306.Tag = "詳細_介護予防短期老健_在宅復帰在宅療養支援機能加算,varchar,50,1.なし"
        Me.RadioButton306.Text = "1.なし"
        Me.RadioButton306.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(10, 141)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(179, 12)
        Me.Label107.TabIndex = 114
        Me.Label107.Text = "在宅復帰・在宅療養支援機能加算"
        '
        'Panel207
        '
        Me.Panel207.Controls.Add(Me.RadioButton196)
        Me.Panel207.Controls.Add(Me.RadioButton547)
        Me.Panel207.Controls.Add(Me.RadioButton550)
        Me.Panel207.Controls.Add(Me.RadioButton551)
        Me.Panel207.Controls.Add(Me.RadioButton552)
        Me.Panel207.Controls.Add(Me.RadioButton553)
        Me.Panel207.Location = New System.Drawing.Point(135, 316)
        Me.Panel207.Name = "Panel207"
        Me.Panel207.Size = New System.Drawing.Size(399, 20)
        Me.Panel207.TabIndex = 85
        '
        'RadioButton196
        '
        Me.RadioButton196.AutoSize = True
        Me.RadioButton196.Location = New System.Drawing.Point(53, 3)
        Me.RadioButton196.Name = "RadioButton196"
        Me.RadioButton196.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton196.TabIndex = 5
        Me.RadioButton196.TabStop = True
        Me.RadioButton196.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton196.Text = "6.加算Ⅰ"
        Me.RadioButton196.UseVisualStyleBackColor = True
        '
        'RadioButton547
        '
        Me.RadioButton547.AutoSize = True
        Me.RadioButton547.Location = New System.Drawing.Point(333, 3)
        Me.RadioButton547.Name = "RadioButton547"
        Me.RadioButton547.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton547.TabIndex = 4
        Me.RadioButton547.TabStop = True
        Me.RadioButton547.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton547.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton547.UseVisualStyleBackColor = True
        '
        'RadioButton550
        '
        Me.RadioButton550.AutoSize = True
        Me.RadioButton550.Location = New System.Drawing.Point(262, 3)
        Me.RadioButton550.Name = "RadioButton550"
        Me.RadioButton550.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton550.TabIndex = 3
        Me.RadioButton550.TabStop = True
        Me.RadioButton550.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton550.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton550.UseVisualStyleBackColor = True
        '
        'RadioButton551
        '
        Me.RadioButton551.AutoSize = True
        Me.RadioButton551.Location = New System.Drawing.Point(191, 3)
        Me.RadioButton551.Name = "RadioButton551"
        Me.RadioButton551.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton551.TabIndex = 2
        Me.RadioButton551.TabStop = True
        Me.RadioButton551.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton551.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton551.UseVisualStyleBackColor = True
        '
        'RadioButton552
        '
        Me.RadioButton552.AutoSize = True
        Me.RadioButton552.Location = New System.Drawing.Point(120, 3)
        Me.RadioButton552.Name = "RadioButton552"
        Me.RadioButton552.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton552.TabIndex = 1
        Me.RadioButton552.TabStop = True
        Me.RadioButton552.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton552.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton552.UseVisualStyleBackColor = True
        '
        'RadioButton553
        '
        Me.RadioButton553.AutoSize = True
        Me.RadioButton553.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton553.Name = "RadioButton553"
        Me.RadioButton553.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton553.TabIndex = 0
        Me.RadioButton553.TabStop = True
        Me.RadioButton553.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton553.Text = "1.なし"
        Me.RadioButton553.UseVisualStyleBackColor = True
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(10, 321)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(125, 12)
        Me.Label325.TabIndex = 84
        Me.Label325.Text = "介護職員処遇改善加算"
        '
        'Panel170
        '
        Me.Panel170.Controls.Add(Me.RadioButton50)
        Me.Panel170.Controls.Add(Me.RadioButton51)
        Me.Panel170.Location = New System.Drawing.Point(188, 116)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(297, 20)
        Me.Panel170.TabIndex = 83
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton50.TabIndex = 1
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "詳細_介護予防短期老健_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton50.Text = "2.あり"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton51.TabIndex = 0
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "詳細_介護予防短期老健_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton51.Text = "1.なし"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(10, 121)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(161, 12)
        Me.Label265.TabIndex = 82
        Me.Label265.Text = "若年性認知症利用者受入加算"
        '
        'Panel169
        '
        Me.Panel169.Controls.Add(Me.RadioButton124)
        Me.Panel169.Controls.Add(Me.RadioButton52)
        Me.Panel169.Location = New System.Drawing.Point(188, 95)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(297, 20)
        Me.Panel169.TabIndex = 81
        '
        'RadioButton124
        '
        Me.RadioButton124.AutoSize = True
        Me.RadioButton124.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton124.Name = "RadioButton124"
        Me.RadioButton124.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton124.TabIndex = 1
        Me.RadioButton124.TabStop = True
        Me.RadioButton124.Tag = "詳細_介護予防短期老健_夜勤職員配置加算,varchar,50,2.あり"
        Me.RadioButton124.Text = "2.あり"
        Me.RadioButton124.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton52.TabIndex = 0
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "詳細_介護予防短期老健_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton52.Text = "1.なし"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(10, 281)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(129, 12)
        Me.Label217.TabIndex = 70
        Me.Label217.Text = "リハビリテーション提供体制"
        '
        'Panel121
        '
        Me.Panel121.Controls.Add(Me.RadioButton127)
        Me.Panel121.Controls.Add(Me.RadioButton128)
        Me.Panel121.Controls.Add(Me.RadioButton129)
        Me.Panel121.Location = New System.Drawing.Point(178, 276)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(339, 20)
        Me.Panel121.TabIndex = 71
        '
        'RadioButton127
        '
        Me.RadioButton127.AutoSize = True
        Me.RadioButton127.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton127.Name = "RadioButton127"
        Me.RadioButton127.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton127.TabIndex = 2
        Me.RadioButton127.TabStop = True
        Me.RadioButton127.Tag = "詳細_介護予防短期老健_リハビリ提供体制,varchar,50,3.その他"
        Me.RadioButton127.Text = "3.その他"
        Me.RadioButton127.UseVisualStyleBackColor = True
        '
        'RadioButton128
        '
        Me.RadioButton128.AutoSize = True
        Me.RadioButton128.Location = New System.Drawing.Point(133, 3)
        Me.RadioButton128.Name = "RadioButton128"
        Me.RadioButton128.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton128.TabIndex = 1
        Me.RadioButton128.TabStop = True
        Me.RadioButton128.Tag = "詳細_介護予防短期老健_リハビリ提供体制,varchar,50,2.精神科作業療法"
        Me.RadioButton128.Text = "2.精神科作業療法"
        Me.RadioButton128.UseVisualStyleBackColor = True
        '
        'RadioButton129
        '
        Me.RadioButton129.AutoSize = True
        Me.RadioButton129.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton129.Name = "RadioButton129"
        Me.RadioButton129.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton129.TabIndex = 0
        Me.RadioButton129.TabStop = True
        Me.RadioButton129.Tag = "詳細_介護予防短期老健_リハビリ提供体制,varchar,50,1.言語聴覚療法"
        Me.RadioButton129.Text = "1.言語聴覚療法"
        Me.RadioButton129.UseVisualStyleBackColor = True
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(10, 100)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(101, 12)
        Me.Label264.TabIndex = 80
        Me.Label264.Text = "夜勤職員配置加算"
        '
        'Panel168
        '
        Me.Panel168.Controls.Add(Me.RadioButton133)
        Me.Panel168.Controls.Add(Me.RadioButton53)
        Me.Panel168.Controls.Add(Me.RadioButton54)
        Me.Panel168.Controls.Add(Me.RadioButton57)
        Me.Panel168.Controls.Add(Me.RadioButton58)
        Me.Panel168.Location = New System.Drawing.Point(178, 296)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(355, 20)
        Me.Panel168.TabIndex = 79
        '
        'RadioButton133
        '
        Me.RadioButton133.AutoSize = True
        Me.RadioButton133.Location = New System.Drawing.Point(58, 3)
        Me.RadioButton133.Name = "RadioButton133"
        Me.RadioButton133.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton133.TabIndex = 4
        Me.RadioButton133.TabStop = True
        Me.RadioButton133.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton133.Text = "5.加算Ⅰイ"
        Me.RadioButton133.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(285, 3)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton53.TabIndex = 3
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton53.Text = "4.加算Ⅲ"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(216, 3)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton54.TabIndex = 2
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton54.Text = "3.加算Ⅱ"
        Me.RadioButton54.UseVisualStyleBackColor = True
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.Location = New System.Drawing.Point(136, 3)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton57.TabIndex = 1
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton57.Text = "2.加算Ⅰロ"
        Me.RadioButton57.UseVisualStyleBackColor = True
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton58.TabIndex = 0
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton58.Text = "1.なし"
        Me.RadioButton58.UseVisualStyleBackColor = True
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(10, 301)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(138, 12)
        Me.Label263.TabIndex = 78
        Me.Label263.Text = "サービス提供体制強化加算"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 241)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 12)
        Me.Label45.TabIndex = 51
        Me.Label45.Text = "療養食加算"
        '
        'Panel120
        '
        Me.Panel120.Controls.Add(Me.RadioButton120)
        Me.Panel120.Controls.Add(Me.RadioButton121)
        Me.Panel120.Location = New System.Drawing.Point(188, 196)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(297, 20)
        Me.Panel120.TabIndex = 73
        '
        'RadioButton120
        '
        Me.RadioButton120.AutoSize = True
        Me.RadioButton120.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton120.Name = "RadioButton120"
        Me.RadioButton120.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton120.TabIndex = 1
        Me.RadioButton120.TabStop = True
        Me.RadioButton120.Tag = "詳細_介護予防短期老健_療養体制維持特別加算,varchar,50,2.あり"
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
        Me.RadioButton121.Tag = "詳細_介護予防短期老健_療養体制維持特別加算,varchar,50,1.なし"
        Me.RadioButton121.Text = "1.なし"
        Me.RadioButton121.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.RadioButton125)
        Me.Panel33.Controls.Add(Me.RadioButton126)
        Me.Panel33.Location = New System.Drawing.Point(188, 236)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(297, 20)
        Me.Panel33.TabIndex = 56
        '
        'RadioButton125
        '
        Me.RadioButton125.AutoSize = True
        Me.RadioButton125.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton125.Name = "RadioButton125"
        Me.RadioButton125.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton125.TabIndex = 1
        Me.RadioButton125.TabStop = True
        Me.RadioButton125.Tag = "詳細_介護予防短期老健_療養食加算,varchar,50,2.あり"
        Me.RadioButton125.Text = "2.あり"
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
        Me.RadioButton126.Tag = "詳細_介護予防短期老健_療養食加算,varchar,50,1.なし"
        Me.RadioButton126.Text = "1.なし"
        Me.RadioButton126.UseVisualStyleBackColor = True
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(10, 201)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(137, 12)
        Me.Label216.TabIndex = 72
        Me.Label216.Text = "療養体制維持特別加算Ⅰ"
        '
        'Panel122
        '
        Me.Panel122.Controls.Add(Me.RadioButton130)
        Me.Panel122.Controls.Add(Me.RadioButton131)
        Me.Panel122.Location = New System.Drawing.Point(188, 176)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(297, 20)
        Me.Panel122.TabIndex = 69
        '
        'RadioButton130
        '
        Me.RadioButton130.AutoSize = True
        Me.RadioButton130.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton130.Name = "RadioButton130"
        Me.RadioButton130.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton130.TabIndex = 1
        Me.RadioButton130.TabStop = True
        Me.RadioButton130.Tag = "詳細_介護予防短期老健_特別療養費加算項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton130.Text = "2.薬剤管理指導"
        Me.RadioButton130.UseVisualStyleBackColor = True
        '
        'RadioButton131
        '
        Me.RadioButton131.AutoSize = True
        Me.RadioButton131.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton131.Name = "RadioButton131"
        Me.RadioButton131.Size = New System.Drawing.Size(149, 16)
        Me.RadioButton131.TabIndex = 0
        Me.RadioButton131.TabStop = True
        Me.RadioButton131.Tag = "詳細_介護予防短期老健_特別療養費加算項目,varchar,50,1.重症皮膚潰瘍指導管理"
        Me.RadioButton131.Text = "1重症皮膚潰瘍指導管理"
        Me.RadioButton131.UseVisualStyleBackColor = True
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(10, 181)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(113, 12)
        Me.Label218.TabIndex = 68
        Me.Label218.Text = "特別療養費加算項目"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.radio介護予防短期老健_ユニットケア体制_2)
        Me.Panel29.Controls.Add(Me.radio介護予防短期老健_ユニットケア体制_1)
        Me.Panel29.Location = New System.Drawing.Point(188, 75)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(297, 20)
        Me.Panel29.TabIndex = 59
        '
        'radio介護予防短期老健_ユニットケア体制_2
        '
        Me.radio介護予防短期老健_ユニットケア体制_2.AutoSize = True
        Me.radio介護予防短期老健_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio介護予防短期老健_ユニットケア体制_2.Name = "radio介護予防短期老健_ユニットケア体制_2"
        Me.radio介護予防短期老健_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期老健_ユニットケア体制_2.TabIndex = 1
        Me.radio介護予防短期老健_ユニットケア体制_2.TabStop = True
        Me.radio介護予防短期老健_ユニットケア体制_2.Tag = "詳細_介護予防短期老健_ユニットケア体制,varchar,50,2.対応可"
        Me.radio介護予防短期老健_ユニットケア体制_2.Text = "2.対応可"
        Me.radio介護予防短期老健_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期老健_ユニットケア体制_1
        '
        Me.radio介護予防短期老健_ユニットケア体制_1.AutoSize = True
        Me.radio介護予防短期老健_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期老健_ユニットケア体制_1.Name = "radio介護予防短期老健_ユニットケア体制_1"
        Me.radio介護予防短期老健_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期老健_ユニットケア体制_1.TabIndex = 0
        Me.radio介護予防短期老健_ユニットケア体制_1.TabStop = True
        Me.radio介護予防短期老健_ユニットケア体制_1.Tag = "詳細_介護予防短期老健_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio介護予防短期老健_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio介護予防短期老健_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.RadioButton134)
        Me.Panel34.Controls.Add(Me.RadioButton135)
        Me.Panel34.Location = New System.Drawing.Point(188, 156)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(297, 20)
        Me.Panel34.TabIndex = 55
        '
        'RadioButton134
        '
        Me.RadioButton134.AutoSize = True
        Me.RadioButton134.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton134.Name = "RadioButton134"
        Me.RadioButton134.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton134.TabIndex = 1
        Me.RadioButton134.TabStop = True
        Me.RadioButton134.Tag = "詳細_介護予防短期老健_送迎体制,varchar,50,2.対応可"
        Me.RadioButton134.Text = "2.対応可"
        Me.RadioButton134.UseVisualStyleBackColor = True
        '
        'RadioButton135
        '
        Me.RadioButton135.AutoSize = True
        Me.RadioButton135.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton135.Name = "RadioButton135"
        Me.RadioButton135.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton135.TabIndex = 0
        Me.RadioButton135.TabStop = True
        Me.RadioButton135.Tag = "詳細_介護予防短期老健_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton135.Text = "1.対応不可"
        Me.RadioButton135.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 80)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 12)
        Me.Label43.TabIndex = 54
        Me.Label43.Text = "ユニットケア体制"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 161)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 12)
        Me.Label46.TabIndex = 50
        Me.Label46.Text = "送迎体制"
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.RadioButton136)
        Me.Panel35.Controls.Add(Me.RadioButton396)
        Me.Panel35.Controls.Add(Me.RadioButton397)
        Me.Panel35.Controls.Add(Me.RadioButton398)
        Me.Panel35.Controls.Add(Me.RadioButton399)
        Me.Panel35.Controls.Add(Me.RadioButton400)
        Me.Panel35.Controls.Add(Me.RadioButton401)
        Me.Panel35.Location = New System.Drawing.Point(178, 35)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(356, 40)
        Me.Panel35.TabIndex = 49
        '
        'RadioButton136
        '
        Me.RadioButton136.AutoSize = True
        Me.RadioButton136.Location = New System.Drawing.Point(183, 22)
        Me.RadioButton136.Name = "RadioButton136"
        Me.RadioButton136.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton136.TabIndex = 8
        Me.RadioButton136.TabStop = True
        Me.RadioButton136.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,7.言語聴覚士"
        Me.RadioButton136.Text = "7.言語聴覚士"
        Me.RadioButton136.UseVisualStyleBackColor = True
        '
        'RadioButton396
        '
        Me.RadioButton396.AutoSize = True
        Me.RadioButton396.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton396.Name = "RadioButton396"
        Me.RadioButton396.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton396.TabIndex = 7
        Me.RadioButton396.TabStop = True
        Me.RadioButton396.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton396.Text = "6.作業療法士"
        Me.RadioButton396.UseVisualStyleBackColor = True
        '
        'RadioButton397
        '
        Me.RadioButton397.AutoSize = True
        Me.RadioButton397.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton397.Name = "RadioButton397"
        Me.RadioButton397.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton397.TabIndex = 6
        Me.RadioButton397.TabStop = True
        Me.RadioButton397.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton397.Text = "5.理学療法士"
        Me.RadioButton397.UseVisualStyleBackColor = True
        '
        'RadioButton398
        '
        Me.RadioButton398.AutoSize = True
        Me.RadioButton398.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton398.Name = "RadioButton398"
        Me.RadioButton398.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton398.TabIndex = 3
        Me.RadioButton398.TabStop = True
        Me.RadioButton398.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton398.Text = "4.介護職員"
        Me.RadioButton398.UseVisualStyleBackColor = True
        '
        'RadioButton399
        '
        Me.RadioButton399.AutoSize = True
        Me.RadioButton399.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton399.Name = "RadioButton399"
        Me.RadioButton399.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton399.TabIndex = 2
        Me.RadioButton399.TabStop = True
        Me.RadioButton399.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton399.Text = "3.看護職員"
        Me.RadioButton399.UseVisualStyleBackColor = True
        '
        'RadioButton400
        '
        Me.RadioButton400.AutoSize = True
        Me.RadioButton400.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton400.Name = "RadioButton400"
        Me.RadioButton400.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton400.TabIndex = 1
        Me.RadioButton400.TabStop = True
        Me.RadioButton400.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,2.医師"
        Me.RadioButton400.Text = "2.医師"
        Me.RadioButton400.UseVisualStyleBackColor = True
        '
        'RadioButton401
        '
        Me.RadioButton401.AutoSize = True
        Me.RadioButton401.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton401.Name = "RadioButton401"
        Me.RadioButton401.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton401.TabIndex = 0
        Me.RadioButton401.TabStop = True
        Me.RadioButton401.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,1.なし"
        Me.RadioButton401.Text = "1.なし"
        Me.RadioButton401.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.RadioButton402)
        Me.Panel36.Controls.Add(Me.RadioButton403)
        Me.Panel36.Location = New System.Drawing.Point(178, 15)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(356, 20)
        Me.Panel36.TabIndex = 9
        '
        'RadioButton402
        '
        Me.RadioButton402.AutoSize = True
        Me.RadioButton402.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton402.Name = "RadioButton402"
        Me.RadioButton402.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton402.TabIndex = 1
        Me.RadioButton402.Tag = "詳細_介護予防短期老健_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton402.Text = "6.減算型"
        Me.RadioButton402.UseVisualStyleBackColor = True
        '
        'RadioButton403
        '
        Me.RadioButton403.AutoSize = True
        Me.RadioButton403.Checked = True
        Me.RadioButton403.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton403.Name = "RadioButton403"
        Me.RadioButton403.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton403.TabIndex = 0
        Me.RadioButton403.TabStop = True
        Me.RadioButton403.Tag = "詳細_介護予防短期老健_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton403.Text = "1.基準型"
        Me.RadioButton403.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(148, 12)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "職員の欠員による減算の状況"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 20)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(101, 12)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "夜間勤務条件基準"
        '
        'grp52_老人保健施設
        '
        Me.grp52_老人保健施設.Controls.Add(Me.GroupBox1)
        Me.grp52_老人保健施設.Controls.Add(Me.GroupBox89)
        Me.grp52_老人保健施設.Controls.Add(Me.GroupBox90)
        Me.grp52_老人保健施設.Controls.Add(Me.GroupBox20)
        Me.grp52_老人保健施設.Controls.Add(Me.GroupBox84)
        Me.grp52_老人保健施設.Controls.Add(Me.GroupBox34)
        Me.grp52_老人保健施設.Location = New System.Drawing.Point(6, 2125)
        Me.grp52_老人保健施設.Name = "grp52_老人保健施設"
        Me.grp52_老人保健施設.Size = New System.Drawing.Size(915, 584)
        Me.grp52_老人保健施設.TabIndex = 126
        Me.grp52_老人保健施設.TabStop = False
        Me.grp52_老人保健施設.Text = "52.介護老人保健施設"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel258)
        Me.GroupBox1.Controls.Add(Me.Label369)
        Me.GroupBox1.Location = New System.Drawing.Point(353, 506)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(551, 64)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "その他"
        '
        'Panel258
        '
        Me.Panel258.Controls.Add(Me.RadioButton768)
        Me.Panel258.Controls.Add(Me.RadioButton769)
        Me.Panel258.Location = New System.Drawing.Point(201, 26)
        Me.Panel258.Name = "Panel258"
        Me.Panel258.Size = New System.Drawing.Size(297, 20)
        Me.Panel258.TabIndex = 120
        '
        'RadioButton768
        '
        Me.RadioButton768.AutoSize = True
        Me.RadioButton768.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton768.Name = "RadioButton768"
        Me.RadioButton768.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton768.TabIndex = 1
        Me.RadioButton768.TabStop = True
        Me.RadioButton768.Tag = "詳細_保健施設_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.RadioButton768.Text = "2.あり"
        Me.RadioButton768.UseVisualStyleBackColor = True
        '
        'RadioButton769
        '
        Me.RadioButton769.AutoSize = True
        Me.RadioButton769.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton769.Name = "RadioButton769"
        Me.RadioButton769.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton769.TabIndex = 0
        Me.RadioButton769.TabStop = True
        Me.RadioButton769.Tag = "詳細_保健施設_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.RadioButton769.Text = "1.なし"
        Me.RadioButton769.UseVisualStyleBackColor = True
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(15, 30)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(125, 12)
        Me.Label369.TabIndex = 119
        Me.Label369.Text = "口腔衛生管理体制加算"
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.RadioButton560)
        Me.GroupBox89.Controls.Add(Me.RadioButton561)
        Me.GroupBox89.Controls.Add(Me.RadioButton562)
        Me.GroupBox89.Location = New System.Drawing.Point(227, 116)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(122, 95)
        Me.GroupBox89.TabIndex = 47
        Me.GroupBox89.TabStop = False
        Me.GroupBox89.Text = "人員区分(ユニット型)"
        '
        'RadioButton560
        '
        Me.RadioButton560.AutoSize = True
        Me.RadioButton560.Location = New System.Drawing.Point(16, 53)
        Me.RadioButton560.Name = "RadioButton560"
    End Sub

End Class
