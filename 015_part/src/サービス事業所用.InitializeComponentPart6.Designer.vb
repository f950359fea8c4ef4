Partial Class サービス事業所用
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.Panel35.Controls.Add(Me.RadioButton132)
        Me.Panel35.Controls.Add(Me.RadioButton133)
        Me.Panel35.Controls.Add(Me.RadioButton134)
        Me.Panel35.Location = New System.Drawing.Point(167, 35)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(460, 40)
        Me.Panel35.TabIndex = 49
        '
        'RadioButton129
        '
        Me.RadioButton129.AutoSize = True
        Me.RadioButton129.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton129.Name = "RadioButton129"
        Me.RadioButton129.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton129.TabIndex = 7
        Me.RadioButton129.TabStop = True
        Me.RadioButton129.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton129.Text = "6.作業療法士"
        Me.RadioButton129.UseVisualStyleBackColor = True
        '
        'RadioButton130
        '
        Me.RadioButton130.AutoSize = True
        Me.RadioButton130.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton130.Name = "RadioButton130"
        Me.RadioButton130.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton130.TabIndex = 6
        Me.RadioButton130.TabStop = True
        Me.RadioButton130.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton130.Text = "5.理学療法士"
        Me.RadioButton130.UseVisualStyleBackColor = True
        '
        'RadioButton131
        '
        Me.RadioButton131.AutoSize = True
        Me.RadioButton131.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton131.Name = "RadioButton131"
        Me.RadioButton131.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton131.TabIndex = 3
        Me.RadioButton131.TabStop = True
        Me.RadioButton131.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton131.Text = "4.介護職員"
        Me.RadioButton131.UseVisualStyleBackColor = True
        '
        'RadioButton132
        '
        Me.RadioButton132.AutoSize = True
        Me.RadioButton132.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton132.Name = "RadioButton132"
        Me.RadioButton132.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton132.TabIndex = 2
        Me.RadioButton132.TabStop = True
        Me.RadioButton132.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton132.Text = "3.看護職員"
        Me.RadioButton132.UseVisualStyleBackColor = True
        '
        'RadioButton133
        '
        Me.RadioButton133.AutoSize = True
        Me.RadioButton133.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton133.Name = "RadioButton133"
        Me.RadioButton133.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton133.TabIndex = 1
        Me.RadioButton133.TabStop = True
        Me.RadioButton133.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.医師"
        Me.RadioButton133.Text = "2.医師"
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
        Me.RadioButton134.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton134.Text = "1.なし"
        Me.RadioButton134.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.RadioButton135)
        Me.Panel36.Controls.Add(Me.RadioButton136)
        Me.Panel36.Location = New System.Drawing.Point(167, 15)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(460, 20)
        Me.Panel36.TabIndex = 9
        '
        'RadioButton135
        '
        Me.RadioButton135.AutoSize = True
        Me.RadioButton135.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton135.Name = "RadioButton135"
        Me.RadioButton135.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton135.TabIndex = 1
        Me.RadioButton135.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,2.減算型"
        Me.RadioButton135.Text = "2.減算型"
        Me.RadioButton135.UseVisualStyleBackColor = True
        '
        'RadioButton136
        '
        Me.RadioButton136.AutoSize = True
        Me.RadioButton136.Checked = True
        Me.RadioButton136.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton136.Name = "RadioButton136"
        Me.RadioButton136.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton136.TabIndex = 0
        Me.RadioButton136.TabStop = True
        Me.RadioButton136.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton136.Text = "1.基準型"
        Me.RadioButton136.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(16, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(148, 12)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "職員の欠員による減算の状況"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(16, 20)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(101, 12)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "夜間勤務条件基準"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.GroupBox11)
        Me.GroupBox5.Location = New System.Drawing.Point(19, 3048)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(915, 224)
        Me.GroupBox5.TabIndex = 44
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "22.短期入所老健"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton90)
        Me.GroupBox7.Controls.Add(Me.RadioButton104)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(193, 71)
        Me.GroupBox7.TabIndex = 40
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "施設等の区分"
        '
        'RadioButton90
        '
        Me.RadioButton90.AutoSize = True
        Me.RadioButton90.Location = New System.Drawing.Point(16, 35)
        Me.RadioButton90.Name = "RadioButton90"
        Me.RadioButton90.Size = New System.Drawing.Size(173, 16)
        Me.RadioButton90.TabIndex = 4
        Me.RadioButton90.TabStop = True
        Me.RadioButton90.Tag = "詳細_短期医療_施設区分,varchar,30,2.ユニット型介護老人保健施設"
        Me.RadioButton90.Text = "2.ユニット型介護老人保健施設"
        Me.RadioButton90.UseVisualStyleBackColor = True
        '
        'RadioButton104
        '
        Me.RadioButton104.AutoSize = True
        Me.RadioButton104.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton104.TabIndex = 0
        Me.RadioButton104.TabStop = True
        Me.RadioButton104.Tag = "詳細_短期医療_施設区分,varchar,30,1.介護老人保健施設"
        Me.RadioButton104.Text = "1.介護老人保健施設"
        Me.RadioButton104.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel27)
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.Panel15)
        Me.GroupBox11.Controls.Add(Me.Panel20)
        Me.GroupBox11.Controls.Add(Me.Panel24)
        Me.GroupBox11.Controls.Add(Me.Panel25)
        Me.GroupBox11.Controls.Add(Me.Panel26)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.Label13)
        Me.GroupBox11.Controls.Add(Me.Label14)
        Me.GroupBox11.Controls.Add(Me.Label15)
        Me.GroupBox11.Controls.Add(Me.Panel16)
        Me.GroupBox11.Controls.Add(Me.Panel30)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(634, 200)
        Me.GroupBox11.TabIndex = 39
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "その他該当する体制等"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.RadioButton106)
        Me.Panel27.Controls.Add(Me.RadioButton107)
        Me.Panel27.Location = New System.Drawing.Point(167, 175)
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
        Me.RadioButton107.Text = "1.対応不可"
        Me.RadioButton107.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 180)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "緊急受入体制"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.RadioButton61)
        Me.Panel15.Controls.Add(Me.RadioButton62)
        Me.Panel15.Location = New System.Drawing.Point(167, 75)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(297, 20)
        Me.Panel15.TabIndex = 59
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton61.TabIndex = 1
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Text = "2.対応可"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton62.TabIndex = 0
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Text = "1.対応不可"
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.RadioButton63)
        Me.Panel20.Controls.Add(Me.RadioButton64)
        Me.Panel20.Location = New System.Drawing.Point(167, 95)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(297, 20)
        Me.Panel20.TabIndex = 58
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton63.TabIndex = 1
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Text = "2.あり"
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton64.TabIndex = 0
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Text = "1.なし"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.RadioButton65)
        Me.Panel24.Controls.Add(Me.RadioButton66)
        Me.Panel24.Location = New System.Drawing.Point(167, 155)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(297, 20)
        Me.Panel24.TabIndex = 57
        '
        'RadioButton65
        '
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton65.TabIndex = 1
        Me.RadioButton65.TabStop = True
        Me.RadioButton65.Text = "2.あり"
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
        Me.RadioButton66.Text = "1.なし"
        Me.RadioButton66.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.RadioButton89)
        Me.Panel25.Controls.Add(Me.RadioButton101)
        Me.Panel25.Controls.Add(Me.RadioButton102)
        Me.Panel25.Location = New System.Drawing.Point(167, 135)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(297, 20)
        Me.Panel25.TabIndex = 56
        '
        'RadioButton89
        '
        Me.RadioButton89.AutoSize = True
        Me.RadioButton89.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton89.TabIndex = 2
        Me.RadioButton89.TabStop = True
        Me.RadioButton89.Text = "2.管理栄養士"
        Me.RadioButton89.UseVisualStyleBackColor = True
        '
        'RadioButton101
        '
        Me.RadioButton101.AutoSize = True
        Me.RadioButton101.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton101.Name = "RadioButton101"
        Me.RadioButton101.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton101.TabIndex = 1
        Me.RadioButton101.TabStop = True
        Me.RadioButton101.Text = "2.栄養士"
        Me.RadioButton101.UseVisualStyleBackColor = True
        '
        'RadioButton102
        '
        Me.RadioButton102.AutoSize = True
        Me.RadioButton102.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton102.Name = "RadioButton102"
        Me.RadioButton102.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton102.TabIndex = 0
        Me.RadioButton102.TabStop = True
        Me.RadioButton102.Text = "1.なし"
        Me.RadioButton102.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.RadioButton103)
        Me.Panel26.Controls.Add(Me.RadioButton105)
        Me.Panel26.Location = New System.Drawing.Point(167, 115)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(297, 20)
        Me.Panel26.TabIndex = 55
        '
        'RadioButton103
        '
        Me.RadioButton103.AutoSize = True
        Me.RadioButton103.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton103.Name = "RadioButton103"
        Me.RadioButton103.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton103.TabIndex = 1
        Me.RadioButton103.TabStop = True
        Me.RadioButton103.Text = "2.対応可"
        Me.RadioButton103.UseVisualStyleBackColor = True
        '
        'RadioButton105
        '
        Me.RadioButton105.AutoSize = True
        Me.RadioButton105.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton105.TabIndex = 0
        Me.RadioButton105.TabStop = True
        Me.RadioButton105.Text = "1.対応不可"
        Me.RadioButton105.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 12)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "ユニットケア体制"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 12)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "リハビリ機能強化"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 12)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "認知症ケア加算"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 140)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 12)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "栄養管理の評価"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "送迎体制"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.RadioButton111)
        Me.Panel16.Controls.Add(Me.RadioButton113)
        Me.Panel16.Controls.Add(Me.RadioButton114)
        Me.Panel16.Controls.Add(Me.RadioButton115)
        Me.Panel16.Controls.Add(Me.RadioButton116)
        Me.Panel16.Controls.Add(Me.RadioButton117)
        Me.Panel16.Location = New System.Drawing.Point(167, 35)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(460, 40)
        Me.Panel16.TabIndex = 49
        '
        'RadioButton111
        '
        Me.RadioButton111.AutoSize = True
        Me.RadioButton111.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton111.TabIndex = 7
        Me.RadioButton111.TabStop = True
        Me.RadioButton111.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton111.Text = "6.作業療法士"
        Me.RadioButton111.UseVisualStyleBackColor = True
        '
        'RadioButton113
        '
        Me.RadioButton113.AutoSize = True
        Me.RadioButton113.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton113.Name = "RadioButton113"
        Me.RadioButton113.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton113.TabIndex = 6
        Me.RadioButton113.TabStop = True
        Me.RadioButton113.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton113.Text = "5.理学療法士"
        Me.RadioButton113.UseVisualStyleBackColor = True
        '
        'RadioButton114
        '
        Me.RadioButton114.AutoSize = True
        Me.RadioButton114.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton114.Name = "RadioButton114"
        Me.RadioButton114.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton114.TabIndex = 3
        Me.RadioButton114.TabStop = True
        Me.RadioButton114.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton114.Text = "4.介護職員"
        Me.RadioButton114.UseVisualStyleBackColor = True
        '
        'RadioButton115
        '
        Me.RadioButton115.AutoSize = True
        Me.RadioButton115.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton115.Name = "RadioButton115"
        Me.RadioButton115.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton115.TabIndex = 2
        Me.RadioButton115.TabStop = True
        Me.RadioButton115.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton115.Text = "3.看護職員"
        Me.RadioButton115.UseVisualStyleBackColor = True
        '
        'RadioButton116
        '
        Me.RadioButton116.AutoSize = True
        Me.RadioButton116.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton116.Name = "RadioButton116"
        Me.RadioButton116.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton116.TabIndex = 1
        Me.RadioButton116.TabStop = True
        Me.RadioButton116.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.医師"
        Me.RadioButton116.Text = "2.医師"
        Me.RadioButton116.UseVisualStyleBackColor = True
        '
        'RadioButton117
        '
        Me.RadioButton117.AutoSize = True
        Me.RadioButton117.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton117.Name = "RadioButton117"
        Me.RadioButton117.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton117.TabIndex = 0
        Me.RadioButton117.TabStop = True
        Me.RadioButton117.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton117.Text = "1.なし"
        Me.RadioButton117.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.RadioButton138)
        Me.Panel30.Controls.Add(Me.RadioButton139)
        Me.Panel30.Location = New System.Drawing.Point(167, 15)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(297, 20)
        Me.Panel30.TabIndex = 9
        '
        'RadioButton138
        '
        Me.RadioButton138.AutoSize = True
        Me.RadioButton138.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton138.Name = "RadioButton138"
        Me.RadioButton138.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton138.TabIndex = 1
        Me.RadioButton138.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,2.減算型"
        Me.RadioButton138.Text = "2.減算型"
        Me.RadioButton138.UseVisualStyleBackColor = True
        '
        'RadioButton139
        '
        Me.RadioButton139.AutoSize = True
        Me.RadioButton139.Checked = True
        Me.RadioButton139.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton139.Name = "RadioButton139"
        Me.RadioButton139.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton139.TabIndex = 0
        Me.RadioButton139.TabStop = True
        Me.RadioButton139.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton139.Text = "1.基準型"
        Me.RadioButton139.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(148, 12)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "職員の欠員による減算の状況"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 12)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "夜間勤務条件基準"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 3472)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(915, 286)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "23.短期入所医療"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton10)
        Me.GroupBox2.Location = New System.Drawing.Point(180, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(92, 100)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "人員配置区分"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(17, 60)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "詳細_短期医療_人員区分,varchar,6,4.Ⅲ型"
        Me.RadioButton1.Text = "4.Ⅲ型"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(17, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "詳細_短期医療_人員区分,varchar,6,3.Ⅱ型"
        Me.RadioButton2.Text = "3.Ⅱ型"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(17, 20)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton10.TabIndex = 1
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "詳細_短期医療_人員区分,varchar,6,2.Ⅰ型"
        Me.RadioButton10.Text = "2.Ⅰ型"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.GroupBox3.Controls.Add(Me.RadioButton13)
        Me.GroupBox3.Controls.Add(Me.RadioButton14)
        Me.GroupBox3.Controls.Add(Me.RadioButton15)
        Me.GroupBox3.Controls.Add(Me.RadioButton22)
        Me.GroupBox3.Controls.Add(Me.RadioButton23)
        Me.GroupBox3.Controls.Add(Me.RadioButton24)
        Me.GroupBox3.Controls.Add(Me.RadioButton25)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(172, 204)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "施設等の区分"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(16, 155)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(105, 16)
        Me.RadioButton11.TabIndex = 8
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "詳細_短期医療_施設区分,varchar,30,B.認知症経過型"
        Me.RadioButton11.Text = "B.認知症経過型"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(16, 50)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(93, 16)
        Me.RadioButton12.TabIndex = 7
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "詳細_短期医療_施設区分,varchar,30,A.病院経過型"
        Me.RadioButton12.Text = "A.病院経過型"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(16, 140)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(149, 16)
        Me.RadioButton13.TabIndex = 6
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "詳細_短期医療_施設区分,varchar,30,8.ユニット型認知症疾患型"
        Me.RadioButton13.Text = "8.ユニット型認知症疾患型"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(16, 95)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(149, 16)
        Me.RadioButton14.TabIndex = 5
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "詳細_短期医療_施設区分,varchar,30,7.ユニット型診療所療養型"
        Me.RadioButton14.Text = "7.ユニット型診療所療養型"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(16, 35)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(137, 16)
        Me.RadioButton15.TabIndex = 4
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "詳細_短期医療_施設区分,varchar,30,6.ユニット型病院療養型"
        Me.RadioButton15.Text = "6.ユニット型病院療養型"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(16, 185)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton22.TabIndex = 3
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "詳細_短期医療_施設区分,varchar,30,4.基準適合診療所型"
        Me.RadioButton22.Text = "4.基準適合診療所型"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(16, 125)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton23.TabIndex = 2
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "詳細_短期医療_施設区分,varchar,30,3.認知症疾患型"
        Me.RadioButton23.Text = "3.認知症疾患型"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(16, 80)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "詳細_短期医療_施設区分,varchar,30,2.診療所療養型"
        Me.RadioButton24.Text = "2.診療所療養型"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton25.TabIndex = 0
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "詳細_短期医療_施設区分,varchar,30,1.病院療養型"
        Me.RadioButton25.Text = "1.病院療養型"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.Panel7)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Panel8)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Panel9)
        Me.GroupBox4.Controls.Add(Me.Panel10)
        Me.GroupBox4.Controls.Add(Me.Panel11)
        Me.GroupBox4.Controls.Add(Me.Panel12)
        Me.GroupBox4.Controls.Add(Me.Panel13)
        Me.GroupBox4.Controls.Add(Me.Panel14)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(634, 261)
        Me.GroupBox4.TabIndex = 39
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "その他該当する体制等"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton26)
        Me.Panel1.Controls.Add(Me.RadioButton27)
        Me.Panel1.Controls.Add(Me.RadioButton28)
        Me.Panel1.Controls.Add(Me.RadioButton29)
        Me.Panel1.Controls.Add(Me.RadioButton30)
        Me.Panel1.Controls.Add(Me.RadioButton31)
        Me.Panel1.Location = New System.Drawing.Point(167, 215)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 40)
        Me.Panel1.TabIndex = 50
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton26.TabIndex = 6
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,5.精神科作業療法"
        Me.RadioButton26.Text = "5.精神科作業療法"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(183, 21)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton27.TabIndex = 6
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,6.その他"
        Me.RadioButton27.Text = "6.その他"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton28.TabIndex = 3
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,4.言語聴覚療法"
        Me.RadioButton28.Text = "4.言語聴覚療法"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton29.TabIndex = 2
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,3.作業療法"
        Me.RadioButton29.Text = "3.作業療法"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton30.TabIndex = 1
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,2.理学療法Ⅱ"
        Me.RadioButton30.Text = "2.理学療法Ⅱ"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton31.TabIndex = 0
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,1.理学療法Ⅰ"
        Me.RadioButton31.Text = "1.理学療法Ⅰ"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton32)
        Me.Panel3.Controls.Add(Me.RadioButton33)
        Me.Panel3.Controls.Add(Me.RadioButton34)
        Me.Panel3.Controls.Add(Me.RadioButton35)
        Me.Panel3.Controls.Add(Me.RadioButton36)
        Me.Panel3.Controls.Add(Me.RadioButton37)
        Me.Panel3.Controls.Add(Me.RadioButton38)
        Me.Panel3.Location = New System.Drawing.Point(167, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(460, 40)
        Me.Panel3.TabIndex = 49
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(243, 20)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(188, 16)
        Me.RadioButton32.TabIndex = 7
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,c.僻地計画届出なし医師60%未満"
        Me.RadioButton32.Text = "c.僻地計画届出なし医師60%未満"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(323, 3)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(121, 16)
        Me.RadioButton33.TabIndex = 6
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,a.正看比率20%未満"
        Me.RadioButton33.Text = "a.正看比率20%未満"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(187, 16)
        Me.RadioButton34.TabIndex = 6
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,b.僻地計画届出あり医師60%未満"
        Me.RadioButton34.Text = "b.僻地計画届出あり医師60%未満"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(243, 3)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton35.TabIndex = 3
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton35.Text = "4.介護職員"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(163, 3)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton36.TabIndex = 2
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton36.Text = "3.看護職員"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(83, 3)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.医師"
        Me.RadioButton37.Text = "2.医師"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton38.Text = "1.なし"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton39)
        Me.Panel7.Controls.Add(Me.RadioButton40)
        Me.Panel7.Controls.Add(Me.RadioButton41)
        Me.Panel7.Controls.Add(Me.RadioButton42)
        Me.Panel7.Location = New System.Drawing.Point(167, 95)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(460, 20)
        Me.Panel7.TabIndex = 23
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton39.TabIndex = 3
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "詳細_短期医療_療養環境,varchar,50,4.減算型Ⅲ"
        Me.RadioButton39.Text = "4.減算型Ⅲ"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton40.TabIndex = 2
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "詳細_短期医療_療養環境,varchar,50,3.減算型Ⅱ"
        Me.RadioButton40.Text = "3.減算型Ⅱ"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton41.TabIndex = 1
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "詳細_短期医療_療養環境,varchar,50,2.減算型Ⅰ"
        Me.RadioButton41.Text = "2.減算型Ⅰ"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton42.TabIndex = 0
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "詳細_短期医療_療養環境,varchar,50,1.基準型"
        Me.RadioButton42.Text = "1.基準型"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "療養環境基準"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton43)
        Me.Panel8.Controls.Add(Me.RadioButton44)
        Me.Panel8.Location = New System.Drawing.Point(167, 75)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(297, 20)
        Me.Panel8.TabIndex = 20
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton43.TabIndex = 1
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "詳細_短期医療_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton43.Text = "2.対応可"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton44.TabIndex = 0
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "詳細_短期医療_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton44.Text = "1.対応不可"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 12)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "ユニットケア体制"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "リハビリテーション提供体制"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton45)
        Me.Panel9.Controls.Add(Me.RadioButton46)
        Me.Panel9.Location = New System.Drawing.Point(167, 195)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(297, 20)
        Me.Panel9.TabIndex = 16
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton45.TabIndex = 1
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "詳細_H15_短期医療_特定診療,varchar,50,2.薬剤管理指導"
        Me.RadioButton45.Text = "2.薬剤管理指導"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton46.TabIndex = 0
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "詳細_H15_短期医療_特定診療,varchar,50,1.重症...指導管理"
        Me.RadioButton46.Text = "1.重症...指導管理"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton47)
        Me.Panel10.Controls.Add(Me.RadioButton48)
        Me.Panel10.Location = New System.Drawing.Point(167, 115)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(297, 20)
        Me.Panel10.TabIndex = 15
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(145, 16)
        Me.RadioButton47.TabIndex = 1
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "詳細_短期医療_医師の配置,varchar,50,2.医療法施行...49条適用"
        Me.RadioButton47.Text = "2.医療法施行...49条適用"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton48.TabIndex = 0
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "詳細_短期医療_医師の配置,varchar,50,1.基準"
        Me.RadioButton48.Text = "1.基準"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.RadioButton49)
        Me.Panel11.Controls.Add(Me.RadioButton50)
        Me.Panel11.Location = New System.Drawing.Point(167, 175)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(297, 20)
        Me.Panel11.TabIndex = 14
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton49.TabIndex = 1
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "詳細_短期医療_緊急受入体制,varchar,50,2.対応可"
        Me.RadioButton49.Text = "2.対応可"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton50.TabIndex = 0
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "詳細_短期医療_緊急受入体制,varchar,50,1.対応不可"
        Me.RadioButton50.Text = "1.対応不可"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton51)
        Me.Panel12.Controls.Add(Me.RadioButton52)
        Me.Panel12.Controls.Add(Me.RadioButton53)
        Me.Panel12.Location = New System.Drawing.Point(167, 155)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(297, 20)
        Me.Panel12.TabIndex = 13
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton51.TabIndex = 2
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "詳細_短期医療_栄養管理の評価,varchar,50,3.管理栄養士"
        Me.RadioButton51.Text = "3.管理栄養士"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton52.TabIndex = 1
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "詳細_短期医療_栄養管理の評価,varchar,50,2.栄養士"
        Me.RadioButton52.Text = "2.栄養士"
    End Sub

End Class
