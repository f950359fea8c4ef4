Partial Class サービス事業所用
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'RadioButton52
        '
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton53.TabIndex = 0
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "詳細_短期医療_栄養管理の評価,varchar,50,1.なし"
        Me.RadioButton53.Text = "1.なし"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RadioButton54)
        Me.Panel13.Controls.Add(Me.RadioButton55)
        Me.Panel13.Location = New System.Drawing.Point(167, 135)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(297, 20)
        Me.Panel13.TabIndex = 12
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton54.TabIndex = 1
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "詳細_短期医療_送迎体制,varchar,50,2.対応可"
        Me.RadioButton54.Text = "2.対応可"
        Me.RadioButton54.UseVisualStyleBackColor = True
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton55.TabIndex = 0
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "詳細_短期医療_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton55.Text = "1.対応不可"
        Me.RadioButton55.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RadioButton56)
        Me.Panel14.Controls.Add(Me.RadioButton57)
        Me.Panel14.Controls.Add(Me.RadioButton58)
        Me.Panel14.Controls.Add(Me.RadioButton59)
        Me.Panel14.Controls.Add(Me.RadioButton60)
        Me.Panel14.Location = New System.Drawing.Point(167, 15)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(460, 20)
        Me.Panel14.TabIndex = 9
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(363, 3)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton56.TabIndex = 4
        Me.RadioButton56.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,5.減算型"
        Me.RadioButton56.Text = "5.減算型"
        Me.RadioButton56.UseVisualStyleBackColor = True
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton57.TabIndex = 3
        Me.RadioButton57.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,4.加算型Ⅲ"
        Me.RadioButton57.Text = "4.加算型Ⅲ"
        Me.RadioButton57.UseVisualStyleBackColor = True
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton58.TabIndex = 2
        Me.RadioButton58.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,3.加算型Ⅱ"
        Me.RadioButton58.Text = "3.加算型Ⅱ"
        Me.RadioButton58.UseVisualStyleBackColor = True
        '
        'RadioButton59
        '
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton59.TabIndex = 1
        Me.RadioButton59.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,2.加算型Ⅰ"
        Me.RadioButton59.Text = "2.加算型Ⅰ"
        Me.RadioButton59.UseVisualStyleBackColor = True
        '
        'RadioButton60
        '
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.Checked = True
        Me.RadioButton60.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton60.TabIndex = 0
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton60.Text = "1.基準型"
        Me.RadioButton60.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "特定診療費項目"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "医師の配置基準"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "緊急受入体制"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "栄養管理の評価"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "送迎体制"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "職員の欠員による減算の状況"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "夜間勤務条件基準"
        '
        'grp23_短期医療
        '
        Me.grp23_短期医療.Controls.Add(Me.GroupBox8)
        Me.grp23_短期医療.Controls.Add(Me.GroupBox9)
        Me.grp23_短期医療.Controls.Add(Me.GroupBox10)
        Me.grp23_短期医療.Location = New System.Drawing.Point(19, 3764)
        Me.grp23_短期医療.Name = "grp23_短期医療"
        Me.grp23_短期医療.Size = New System.Drawing.Size(915, 267)
        Me.grp23_短期医療.TabIndex = 42
        Me.grp23_短期医療.TabStop = False
        Me.grp23_短期医療.Text = "26.介護予防短期入所医療"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton67)
        Me.GroupBox8.Controls.Add(Me.RadioButton68)
        Me.GroupBox8.Controls.Add(Me.RadioButton69)
        Me.GroupBox8.Location = New System.Drawing.Point(180, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(92, 100)
        Me.GroupBox8.TabIndex = 41
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "人員配置区分"
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(17, 60)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton67.TabIndex = 3
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Tag = "詳細_短期医療_人員区分,varchar,6,4.Ⅲ型"
        Me.RadioButton67.Text = "4.Ⅲ型"
        Me.RadioButton67.UseVisualStyleBackColor = True
        '
        'RadioButton68
        '
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.Location = New System.Drawing.Point(17, 40)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton68.TabIndex = 2
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Tag = "詳細_短期医療_人員区分,varchar,6,3.Ⅱ型"
        Me.RadioButton68.Text = "3.Ⅱ型"
        Me.RadioButton68.UseVisualStyleBackColor = True
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(17, 20)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton69.TabIndex = 1
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "詳細_短期医療_人員区分,varchar,6,2.Ⅰ型"
        Me.RadioButton69.Text = "2.Ⅰ型"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton70)
        Me.GroupBox9.Controls.Add(Me.RadioButton71)
        Me.GroupBox9.Controls.Add(Me.RadioButton72)
        Me.GroupBox9.Controls.Add(Me.RadioButton73)
        Me.GroupBox9.Controls.Add(Me.RadioButton74)
        Me.GroupBox9.Controls.Add(Me.RadioButton75)
        Me.GroupBox9.Controls.Add(Me.RadioButton76)
        Me.GroupBox9.Controls.Add(Me.RadioButton77)
        Me.GroupBox9.Controls.Add(Me.RadioButton78)
        Me.GroupBox9.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(172, 204)
        Me.GroupBox9.TabIndex = 40
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "施設等の区分"
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(16, 155)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(105, 16)
        Me.RadioButton70.TabIndex = 8
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "詳細_短期医療_施設区分,varchar,30,B.認知症経過型"
        Me.RadioButton70.Text = "B.認知症経過型"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(16, 50)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(93, 16)
        Me.RadioButton71.TabIndex = 7
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "詳細_短期医療_施設区分,varchar,30,A.病院経過型"
        Me.RadioButton71.Text = "A.病院経過型"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.Location = New System.Drawing.Point(16, 140)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(149, 16)
        Me.RadioButton72.TabIndex = 6
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Tag = "詳細_短期医療_施設区分,varchar,30,8.ユニット型認知症疾患型"
        Me.RadioButton72.Text = "8.ユニット型認知症疾患型"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.Location = New System.Drawing.Point(16, 95)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(149, 16)
        Me.RadioButton73.TabIndex = 5
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "詳細_短期医療_施設区分,varchar,30,7.ユニット型診療所療養型"
        Me.RadioButton73.Text = "7.ユニット型診療所療養型"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.Location = New System.Drawing.Point(16, 35)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(137, 16)
        Me.RadioButton74.TabIndex = 4
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "詳細_短期医療_施設区分,varchar,30,6.ユニット型病院療養型"
        Me.RadioButton74.Text = "6.ユニット型病院療養型"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.Location = New System.Drawing.Point(16, 185)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton75.TabIndex = 3
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "詳細_短期医療_施設区分,varchar,30,4.基準適合診療所型"
        Me.RadioButton75.Text = "4.基準適合診療所型"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.Location = New System.Drawing.Point(16, 125)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton76.TabIndex = 2
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "詳細_短期医療_施設区分,varchar,30,3.認知症疾患型"
        Me.RadioButton76.Text = "3.認知症疾患型"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.Location = New System.Drawing.Point(16, 80)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton77.TabIndex = 1
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "詳細_短期医療_施設区分,varchar,30,2.診療所療養型"
        Me.RadioButton77.Text = "2.診療所療養型"
        Me.RadioButton77.UseVisualStyleBackColor = True
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton78.TabIndex = 0
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "詳細_短期医療_施設区分,varchar,30,1.病院療養型"
        Me.RadioButton78.Text = "1.病院療養型"
        Me.RadioButton78.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Panel4)
        Me.GroupBox10.Controls.Add(Me.Panel5)
        Me.GroupBox10.Controls.Add(Me.Panel6)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.Panel17)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.Panel18)
        Me.GroupBox10.Controls.Add(Me.Panel19)
        Me.GroupBox10.Controls.Add(Me.Panel21)
        Me.GroupBox10.Controls.Add(Me.Panel22)
        Me.GroupBox10.Controls.Add(Me.Panel23)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.Label24)
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(634, 242)
        Me.GroupBox10.TabIndex = 39
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "その他該当する体制等"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton16)
        Me.Panel4.Controls.Add(Me.RadioButton17)
        Me.Panel4.Controls.Add(Me.RadioButton18)
        Me.Panel4.Controls.Add(Me.RadioButton19)
        Me.Panel4.Controls.Add(Me.RadioButton20)
        Me.Panel4.Controls.Add(Me.RadioButton21)
        Me.Panel4.Location = New System.Drawing.Point(167, 195)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(460, 40)
        Me.Panel4.TabIndex = 50
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton16.TabIndex = 6
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,5.精神科作業療法"
        Me.RadioButton16.Text = "5.精神科作業療法"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(183, 21)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton17.TabIndex = 6
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,6.その他"
        Me.RadioButton17.Text = "6.その他"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton18.TabIndex = 3
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,4.言語聴覚療法"
        Me.RadioButton18.Text = "4.言語聴覚療法"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton19.TabIndex = 2
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,3.作業療法"
        Me.RadioButton19.Text = "3.作業療法"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton20.TabIndex = 1
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,2.理学療法Ⅱ"
        Me.RadioButton20.Text = "2.理学療法Ⅱ"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "詳細_H15_短期医療_リハ提供,varchar,50,1.理学療法Ⅰ"
        Me.RadioButton21.Text = "1.理学療法Ⅰ"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton3)
        Me.Panel5.Controls.Add(Me.RadioButton4)
        Me.Panel5.Controls.Add(Me.RadioButton5)
        Me.Panel5.Controls.Add(Me.RadioButton6)
        Me.Panel5.Controls.Add(Me.RadioButton7)
        Me.Panel5.Controls.Add(Me.RadioButton8)
        Me.Panel5.Controls.Add(Me.RadioButton9)
        Me.Panel5.Location = New System.Drawing.Point(167, 35)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(460, 40)
        Me.Panel5.TabIndex = 49
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(243, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(188, 16)
        Me.RadioButton3.TabIndex = 7
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,c.僻地計画届出なし医師60%未満"
        Me.RadioButton3.Text = "c.僻地計画届出なし医師60%未満"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(323, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(121, 16)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,a.正看比率20%未満"
        Me.RadioButton4.Text = "a.正看比率20%未満"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(187, 16)
        Me.RadioButton5.TabIndex = 6
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,b.僻地計画届出あり医師60%未満"
        Me.RadioButton5.Text = "b.僻地計画届出あり医師60%未満"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(243, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton6.TabIndex = 3
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton6.Text = "4.介護職員"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(163, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton7.Text = "3.看護職員"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(83, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,2.医師"
        Me.RadioButton8.Text = "2.医師"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "詳細_H15_短期医療_職員欠員,varchar,50,1.なし"
        Me.RadioButton9.Text = "1.なし"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton79)
        Me.Panel6.Controls.Add(Me.RadioButton80)
        Me.Panel6.Controls.Add(Me.RadioButton81)
        Me.Panel6.Controls.Add(Me.RadioButton82)
        Me.Panel6.Location = New System.Drawing.Point(167, 95)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(460, 20)
        Me.Panel6.TabIndex = 23
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton79.TabIndex = 3
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "詳細_短期医療_療養環境,varchar,50,4.減算型Ⅲ"
        Me.RadioButton79.Text = "4.減算型Ⅲ"
        Me.RadioButton79.UseVisualStyleBackColor = True
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton80.TabIndex = 2
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "詳細_短期医療_療養環境,varchar,50,3.減算型Ⅱ"
        Me.RadioButton80.Text = "3.減算型Ⅱ"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton81.TabIndex = 1
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "詳細_短期医療_療養環境,varchar,50,2.減算型Ⅰ"
        Me.RadioButton81.Text = "2.減算型Ⅰ"
        Me.RadioButton81.UseVisualStyleBackColor = True
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton82.TabIndex = 0
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "詳細_短期医療_療養環境,varchar,50,1.基準型"
        Me.RadioButton82.Text = "1.基準型"
        Me.RadioButton82.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "療養環境基準"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.RadioButton83)
        Me.Panel17.Controls.Add(Me.RadioButton84)
        Me.Panel17.Location = New System.Drawing.Point(167, 75)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(297, 20)
        Me.Panel17.TabIndex = 20
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton83.TabIndex = 1
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "詳細_短期医療_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton83.Text = "2.対応可"
        Me.RadioButton83.UseVisualStyleBackColor = True
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton84.TabIndex = 0
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "詳細_短期医療_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton84.Text = "1.対応不可"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 12)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "ユニットケア体制"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 200)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(129, 12)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "リハビリテーション提供体制"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.RadioButton85)
        Me.Panel18.Controls.Add(Me.RadioButton86)
        Me.Panel18.Location = New System.Drawing.Point(167, 175)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(297, 20)
        Me.Panel18.TabIndex = 16
        '
        'RadioButton85
        '
        Me.RadioButton85.AutoSize = True
        Me.RadioButton85.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton85.TabIndex = 1
        Me.RadioButton85.TabStop = True
        Me.RadioButton85.Tag = "詳細_H15_短期医療_特定診療,varchar,50,2.薬剤管理指導"
        Me.RadioButton85.Text = "2.薬剤管理指導"
        Me.RadioButton85.UseVisualStyleBackColor = True
        '
        'RadioButton86
        '
        Me.RadioButton86.AutoSize = True
        Me.RadioButton86.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton86.Name = "RadioButton86"
        Me.RadioButton86.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton86.TabIndex = 0
        Me.RadioButton86.TabStop = True
        Me.RadioButton86.Tag = "詳細_H15_短期医療_特定診療,varchar,50,1.重症...指導管理"
        Me.RadioButton86.Text = "1.重症...指導管理"
        Me.RadioButton86.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.RadioButton87)
        Me.Panel19.Controls.Add(Me.RadioButton88)
        Me.Panel19.Location = New System.Drawing.Point(167, 115)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(297, 20)
        Me.Panel19.TabIndex = 15
        '
        'RadioButton87
        '
        Me.RadioButton87.AutoSize = True
        Me.RadioButton87.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(145, 16)
        Me.RadioButton87.TabIndex = 1
        Me.RadioButton87.TabStop = True
        Me.RadioButton87.Tag = "詳細_短期医療_医師の配置,varchar,50,2.医療法施行...49条適用"
        Me.RadioButton87.Text = "2.医療法施行...49条適用"
        Me.RadioButton87.UseVisualStyleBackColor = True
        '
        'RadioButton88
        '
        Me.RadioButton88.AutoSize = True
        Me.RadioButton88.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton88.TabIndex = 0
        Me.RadioButton88.TabStop = True
        Me.RadioButton88.Tag = "詳細_短期医療_医師の配置,varchar,50,1.基準"
        Me.RadioButton88.Text = "1.基準"
        Me.RadioButton88.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.RadioButton91)
        Me.Panel21.Controls.Add(Me.RadioButton92)
        Me.Panel21.Controls.Add(Me.RadioButton93)
        Me.Panel21.Location = New System.Drawing.Point(167, 155)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(297, 20)
        Me.Panel21.TabIndex = 13
        '
        'RadioButton91
        '
        Me.RadioButton91.AutoSize = True
        Me.RadioButton91.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton91.Name = "RadioButton91"
        Me.RadioButton91.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton91.TabIndex = 2
        Me.RadioButton91.TabStop = True
        Me.RadioButton91.Tag = "詳細_短期医療_栄養管理の評価,varchar,50,3.管理栄養士"
        Me.RadioButton91.Text = "3.管理栄養士"
        Me.RadioButton91.UseVisualStyleBackColor = True
        '
        'RadioButton92
        '
        Me.RadioButton92.AutoSize = True
        Me.RadioButton92.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton92.Name = "RadioButton92"
        Me.RadioButton92.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton92.TabIndex = 1
        Me.RadioButton92.TabStop = True
        Me.RadioButton92.Tag = "詳細_短期医療_栄養管理の評価,varchar,50,2.栄養士"
        Me.RadioButton92.Text = "2.栄養士"
        Me.RadioButton92.UseVisualStyleBackColor = True
        '
        'RadioButton93
        '
        Me.RadioButton93.AutoSize = True
        Me.RadioButton93.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton93.Name = "RadioButton93"
        Me.RadioButton93.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton93.TabIndex = 0
        Me.RadioButton93.TabStop = True
        Me.RadioButton93.Tag = "詳細_短期医療_栄養管理の評価,varchar,50,1.なし"
        Me.RadioButton93.Text = "1.なし"
        Me.RadioButton93.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.RadioButton94)
        Me.Panel22.Controls.Add(Me.RadioButton95)
        Me.Panel22.Location = New System.Drawing.Point(167, 135)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(297, 20)
        Me.Panel22.TabIndex = 12
        '
        'RadioButton94
        '
        Me.RadioButton94.AutoSize = True
        Me.RadioButton94.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton94.Name = "RadioButton94"
        Me.RadioButton94.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton94.TabIndex = 1
        Me.RadioButton94.TabStop = True
        Me.RadioButton94.Tag = "詳細_短期医療_送迎体制,varchar,50,2.対応可"
        Me.RadioButton94.Text = "2.対応可"
        Me.RadioButton94.UseVisualStyleBackColor = True
        '
        'RadioButton95
        '
        Me.RadioButton95.AutoSize = True
        Me.RadioButton95.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton95.Name = "RadioButton95"
        Me.RadioButton95.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton95.TabIndex = 0
        Me.RadioButton95.TabStop = True
        Me.RadioButton95.Tag = "詳細_短期医療_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton95.Text = "1.対応不可"
        Me.RadioButton95.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.RadioButton96)
        Me.Panel23.Controls.Add(Me.RadioButton97)
        Me.Panel23.Controls.Add(Me.RadioButton98)
        Me.Panel23.Controls.Add(Me.RadioButton99)
        Me.Panel23.Controls.Add(Me.RadioButton100)
        Me.Panel23.Location = New System.Drawing.Point(167, 15)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(460, 20)
        Me.Panel23.TabIndex = 9
        '
        'RadioButton96
        '
        Me.RadioButton96.AutoSize = True
        Me.RadioButton96.Location = New System.Drawing.Point(363, 3)
        Me.RadioButton96.Name = "RadioButton96"
        Me.RadioButton96.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton96.TabIndex = 4
        Me.RadioButton96.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,5.減算型"
        Me.RadioButton96.Text = "5.減算型"
        Me.RadioButton96.UseVisualStyleBackColor = True
        '
        'RadioButton97
        '
        Me.RadioButton97.AutoSize = True
        Me.RadioButton97.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton97.Name = "RadioButton97"
        Me.RadioButton97.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton97.TabIndex = 3
        Me.RadioButton97.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,4.加算型Ⅲ"
        Me.RadioButton97.Text = "4.加算型Ⅲ"
        Me.RadioButton97.UseVisualStyleBackColor = True
        '
        'RadioButton98
        '
        Me.RadioButton98.AutoSize = True
        Me.RadioButton98.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton98.Name = "RadioButton98"
        Me.RadioButton98.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton98.TabIndex = 2
        Me.RadioButton98.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,3.加算型Ⅱ"
        Me.RadioButton98.Text = "3.加算型Ⅱ"
        Me.RadioButton98.UseVisualStyleBackColor = True
        '
        'RadioButton99
        '
        Me.RadioButton99.AutoSize = True
        Me.RadioButton99.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton99.Name = "RadioButton99"
        Me.RadioButton99.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton99.TabIndex = 1
        Me.RadioButton99.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,2.加算型Ⅰ"
        Me.RadioButton99.Text = "2.加算型Ⅰ"
        Me.RadioButton99.UseVisualStyleBackColor = True
        '
        'RadioButton100
        '
        Me.RadioButton100.AutoSize = True
        Me.RadioButton100.Checked = True
        Me.RadioButton100.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton100.Name = "RadioButton100"
        Me.RadioButton100.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton100.TabIndex = 0
        Me.RadioButton100.TabStop = True
        Me.RadioButton100.Tag = "詳細_短期医療_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton100.Text = "1.基準型"
        Me.RadioButton100.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 180)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 12)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "特定診療費項目"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 12)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "医師の配置基準"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 160)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(87, 12)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "栄養管理の評価"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 140)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "送迎体制"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(148, 12)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "職員の欠員による減算の状況"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 12)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "夜間勤務条件基準"
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.CheckBox1)
        Me.Panel53.Controls.Add(Me.Label58)
        Me.Panel53.Location = New System.Drawing.Point(276, 109)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(153, 20)
        Me.Panel53.TabIndex = 56
        Me.Panel53.Visible = False
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(156, 112)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(117, 12)
        Me.Label161.TabIndex = 57
        Me.Label161.Text = "非表示 大規模事業所"
        Me.Label161.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(64, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(73, 12)
        Me.Label58.TabIndex = 58
        Me.Label58.Text = "(平成18年度)"
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.CheckBox5)
        Me.Panel59.Controls.Add(Me.Label64)
        Me.Panel59.Location = New System.Drawing.Point(276, 132)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(153, 20)
        Me.Panel59.TabIndex = 58
        Me.Panel59.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(64, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(73, 12)
        Me.Label64.TabIndex = 58
        Me.Label64.Text = "(平成19年度)"
    End Sub

End Class
