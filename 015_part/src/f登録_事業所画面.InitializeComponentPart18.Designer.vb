Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows Form デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f登録_事業所画面))
        Me.RadioButton664.AutoSize = True
        Me.RadioButton664.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton664.Name = "RadioButton664"
        Me.RadioButton664.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton664.TabIndex = 0
        Me.RadioButton664.TabStop = True
        Me.RadioButton664.Tag = "詳細_短期痴呆共同_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton664.Text = "1.なし"
        Me.RadioButton664.UseVisualStyleBackColor = True
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(16, 81)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(161, 12)
        Me.Label352.TabIndex = 60
        Me.Label352.Text = "若年性認知症利用者受入加算"
        Me.Panel234.Controls.Add(Me.RadioButton224)
        Me.Panel234.Controls.Add(Me.RadioButton225)
        Me.Panel234.Controls.Add(Me.RadioButton665)
        Me.Panel234.Controls.Add(Me.RadioButton666)
        Me.Panel234.Location = New System.Drawing.Point(202, 97)
        Me.Panel234.Name = "Panel234"
        Me.Panel234.Size = New System.Drawing.Size(426, 20)
        Me.Panel234.TabIndex = 59
        Me.RadioButton224.AutoSize = True
        Me.RadioButton224.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton224.Name = "RadioButton224"
        Me.RadioButton224.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton224.TabIndex = 7
        Me.RadioButton224.TabStop = True
        Me.RadioButton224.Tag = "詳細_短期痴呆共同_医療連携体制,varchar,50,4.加算Ⅲ"
        Me.RadioButton224.Text = "4.加算Ⅲ"
        Me.RadioButton224.UseVisualStyleBackColor = True
        Me.RadioButton225.AutoSize = True
        Me.RadioButton225.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton225.Name = "RadioButton225"
        Me.RadioButton225.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton225.TabIndex = 6
        Me.RadioButton225.TabStop = True
        Me.RadioButton225.Tag = "詳細_短期痴呆共同_医療連携体制,varchar,50,3.加算Ⅱ"
        Me.RadioButton225.Text = "3.加算Ⅱ"
        Me.RadioButton225.UseVisualStyleBackColor = True
        Me.RadioButton665.AutoSize = True
        Me.RadioButton665.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton665.Name = "RadioButton665"
        Me.RadioButton665.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton665.TabIndex = 1
        Me.RadioButton665.TabStop = True
        Me.RadioButton665.Tag = "詳細_短期痴呆共同_医療連携体制,varchar,50,2.加算Ⅰ"
        Me.RadioButton665.Text = "2.加算Ⅰ"
        Me.RadioButton665.UseVisualStyleBackColor = True
        Me.RadioButton666.AutoSize = True
        Me.RadioButton666.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton666.Name = "RadioButton666"
        Me.RadioButton666.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton666.TabIndex = 0
        Me.RadioButton666.TabStop = True
        Me.RadioButton666.Tag = "詳細_短期痴呆共同_医療連携体制,varchar,50,1.なし"
        Me.RadioButton666.Text = "1.なし"
        Me.RadioButton666.UseVisualStyleBackColor = True
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(17, 102)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(77, 12)
        Me.Label353.TabIndex = 54
        Me.Label353.Text = "医療連携体制"
        Me.Panel235.Controls.Add(Me.RadioButton667)
        Me.Panel235.Controls.Add(Me.RadioButton668)
        Me.Panel235.Location = New System.Drawing.Point(202, 13)
        Me.Panel235.Name = "Panel235"
        Me.Panel235.Size = New System.Drawing.Size(374, 21)
        Me.Panel235.TabIndex = 49
        Me.RadioButton667.AutoSize = True
        Me.RadioButton667.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton667.Name = "RadioButton667"
        Me.RadioButton667.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton667.TabIndex = 1
        Me.RadioButton667.TabStop = True
        Me.RadioButton667.Tag = "詳細_短期痴呆共同_職員欠員,varchar,50,2.介護従業者"
        Me.RadioButton667.Text = "2.介護従業者"
        Me.RadioButton667.UseVisualStyleBackColor = True
        Me.RadioButton668.AutoSize = True
        Me.RadioButton668.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton668.Name = "RadioButton668"
        Me.RadioButton668.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton668.TabIndex = 0
        Me.RadioButton668.TabStop = True
        Me.RadioButton668.Tag = "詳細_短期痴呆共同_職員欠員,varchar,50,1.なし"
        Me.RadioButton668.Text = "1.なし"
        Me.RadioButton668.UseVisualStyleBackColor = True
        Me.Panel236.Controls.Add(Me.RadioButton669)
        Me.Panel236.Controls.Add(Me.RadioButton670)
        Me.Panel236.Location = New System.Drawing.Point(202, 34)
        Me.Panel236.Name = "Panel236"
        Me.Panel236.Size = New System.Drawing.Size(367, 20)
        Me.Panel236.TabIndex = 9
        Me.RadioButton669.AutoSize = True
        Me.RadioButton669.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton669.Name = "RadioButton669"
        Me.RadioButton669.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton669.TabIndex = 1
        Me.RadioButton669.Tag = "詳細_短期痴呆共同_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton669.Text = "6.減算型"
        Me.RadioButton669.UseVisualStyleBackColor = True
        Me.RadioButton670.AutoSize = True
        Me.RadioButton670.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton670.Name = "RadioButton670"
        Me.RadioButton670.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton670.TabIndex = 0
        Me.RadioButton670.Tag = "詳細_短期痴呆共同_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton670.Text = "1.基準型"
        Me.RadioButton670.UseVisualStyleBackColor = True
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(17, 18)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(148, 12)
        Me.Label354.TabIndex = 2
        Me.Label354.Text = "職員の欠員による減算の状況"
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(16, 40)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(101, 12)
        Me.Label355.TabIndex = 1
        Me.Label355.Text = "夜間勤務条件基準"
        Me.grp32_認知症GH.Controls.Add(Me.GroupBox2)
        Me.grp32_認知症GH.Controls.Add(Me.GroupBox91)
        Me.grp32_認知症GH.Controls.Add(Me.GroupBox37)
        Me.grp32_認知症GH.Location = New System.Drawing.Point(5, 4925)
        Me.grp32_認知症GH.Name = "grp32_認知症GH"
        Me.grp32_認知症GH.Size = New System.Drawing.Size(915, 349)
        Me.grp32_認知症GH.TabIndex = 127
        Me.grp32_認知症GH.TabStop = False
        Me.grp32_認知症GH.Text = "32.認知症対応型共同生活介護"
        Me.GroupBox2.Controls.Add(Me.Panel98)
        Me.GroupBox2.Controls.Add(Me.Label120)
        Me.GroupBox2.Location = New System.Drawing.Point(275, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(616, 53)
        Me.GroupBox2.TabIndex = 207
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "その他"
        Me.Panel98.Controls.Add(Me.rb32_口腔衛生管理体制加算_2)
        Me.Panel98.Controls.Add(Me.rb32_口腔衛生管理体制加算_1)
        Me.Panel98.Location = New System.Drawing.Point(202, 18)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(297, 20)
        Me.Panel98.TabIndex = 112
        Me.rb32_口腔衛生管理体制加算_2.AutoSize = True
        Me.rb32_口腔衛生管理体制加算_2.Location = New System.Drawing.Point(96, 3)
        Me.rb32_口腔衛生管理体制加算_2.Name = "rb32_口腔衛生管理体制加算_2"
        Me.rb32_口腔衛生管理体制加算_2.Size = New System.Drawing.Size(49, 16)
        Me.rb32_口腔衛生管理体制加算_2.TabIndex = 1
        Me.rb32_口腔衛生管理体制加算_2.TabStop = True
        Me.rb32_口腔衛生管理体制加算_2.Tag = "詳細_痴呆共同_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.rb32_口腔衛生管理体制加算_2.Text = "2.あり"
        Me.rb32_口腔衛生管理体制加算_2.UseVisualStyleBackColor = True
        Me.rb32_口腔衛生管理体制加算_1.AutoSize = True
        Me.rb32_口腔衛生管理体制加算_1.Location = New System.Drawing.Point(3, 3)
        Me.rb32_口腔衛生管理体制加算_1.Name = "rb32_口腔衛生管理体制加算_1"
        Me.rb32_口腔衛生管理体制加算_1.Size = New System.Drawing.Size(50, 16)
        Me.rb32_口腔衛生管理体制加算_1.TabIndex = 0
        Me.rb32_口腔衛生管理体制加算_1.TabStop = True
        Me.rb32_口腔衛生管理体制加算_1.Tag = "詳細_痴呆共同_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.rb32_口腔衛生管理体制加算_1.Text = "1.なし"
        Me.rb32_口腔衛生管理体制加算_1.UseVisualStyleBackColor = True
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(16, 24)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(125, 12)
        Me.Label120.TabIndex = 111
        Me.Label120.Text = "口腔衛生管理体制加算"
        Me.GroupBox91.Controls.Add(Me.RadioButton580)
        Me.GroupBox91.Controls.Add(Me.RadioButton581)
        Me.GroupBox91.Location = New System.Drawing.Point(19, 20)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(103, 66)
        Me.GroupBox91.TabIndex = 42
        Me.GroupBox91.TabStop = False
        Me.GroupBox91.Text = "施設区分"
        Me.RadioButton580.AutoSize = True
        Me.RadioButton580.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton580.Name = "RadioButton580"
        Me.RadioButton580.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton580.TabIndex = 4
        Me.RadioButton580.Tag = "詳細_痴呆共同_施設区分,varchar,50,2.Ⅱ型"
        Me.RadioButton580.Text = "2.Ⅱ型"
        Me.RadioButton580.UseVisualStyleBackColor = True
        Me.RadioButton581.AutoSize = True
        Me.RadioButton581.Checked = True
        Me.RadioButton581.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton581.Name = "RadioButton581"
        Me.RadioButton581.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton581.TabIndex = 0
        Me.RadioButton581.TabStop = True
        Me.RadioButton581.Tag = "詳細_痴呆共同_施設区分,varchar,50,1.Ⅰ型"
        Me.RadioButton581.Text = "1.Ⅰ型"
        Me.RadioButton581.UseVisualStyleBackColor = True
        Me.GroupBox37.Controls.Add(Me.Panel4)
        Me.GroupBox37.Controls.Add(Me.Panel8)
        Me.GroupBox37.Controls.Add(Me.Panel110)
        Me.GroupBox37.Controls.Add(Me.Label14)
        Me.GroupBox37.Controls.Add(Me.Label331)
        Me.GroupBox37.Controls.Add(Me.Label27)
        Me.GroupBox37.Controls.Add(Me.Panel2)
        Me.GroupBox37.Controls.Add(Me.Panel16)
        Me.GroupBox37.Controls.Add(Me.Label13)
        Me.GroupBox37.Controls.Add(Me.Label22)
        Me.GroupBox37.Controls.Add(Me.Panel7)
        Me.GroupBox37.Controls.Add(Me.Label21)
        Me.GroupBox37.Controls.Add(Me.Panel6)
        Me.GroupBox37.Controls.Add(Me.Label20)
        Me.GroupBox37.Controls.Add(Me.Panel5)
        Me.GroupBox37.Controls.Add(Me.Label17)
        Me.GroupBox37.Controls.Add(Me.Panel142)
        Me.GroupBox37.Controls.Add(Me.Label238)
        Me.GroupBox37.Controls.Add(Me.Panel146)
        Me.GroupBox37.Controls.Add(Me.Panel149)
        Me.GroupBox37.Controls.Add(Me.Label242)
        Me.GroupBox37.Controls.Add(Me.Label245)
        Me.GroupBox37.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(634, 245)
        Me.GroupBox37.TabIndex = 39
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "その他該当する体制等"
        Me.Panel4.Controls.Add(Me.RadioButton215)
        Me.Panel4.Controls.Add(Me.RadioButton216)
        Me.Panel4.Location = New System.Drawing.Point(203, 116)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(297, 20)
        Me.Panel4.TabIndex = 60
        Me.RadioButton215.AutoSize = True
        Me.RadioButton215.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton215.Name = "RadioButton215"
        Me.RadioButton215.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton215.TabIndex = 1
        Me.RadioButton215.TabStop = True
        Me.RadioButton215.Tag = "詳細_痴呆共同_利用者の入院期間中の体制,varchar,50,2.対応可"
        Me.RadioButton215.Text = "2.対応可"
        Me.RadioButton215.UseVisualStyleBackColor = True
        Me.RadioButton216.AutoSize = True
        Me.RadioButton216.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton216.Name = "RadioButton216"
        Me.RadioButton216.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton216.TabIndex = 0
        Me.RadioButton216.TabStop = True
        Me.RadioButton216.Tag = "詳細_痴呆共同_利用者の入院期間中の体制,varchar,50,1.対応不可"
        Me.RadioButton216.Text = "1.対応不可"
        Me.RadioButton216.UseVisualStyleBackColor = True
        Me.Panel8.Controls.Add(Me.RadioButton203)
        Me.Panel8.Controls.Add(Me.RadioButton30)
        Me.Panel8.Controls.Add(Me.RadioButton31)
        Me.Panel8.Controls.Add(Me.RadioButton32)
        Me.Panel8.Controls.Add(Me.RadioButton33)
        Me.Panel8.Controls.Add(Me.RadioButton41)
        Me.Panel8.Location = New System.Drawing.Point(203, 217)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(430, 20)
        Me.Panel8.TabIndex = 80
        Me.RadioButton203.AutoSize = True
        Me.RadioButton203.Location = New System.Drawing.Point(58, 2)
        Me.RadioButton203.Name = "RadioButton203"
        Me.RadioButton203.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton203.TabIndex = 10
        Me.RadioButton203.TabStop = True
        Me.RadioButton203.Tag = "詳細_痴呆共同_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton203.Text = "6.加算Ⅰ"
        Me.RadioButton203.UseVisualStyleBackColor = True
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(130, 2)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton30.TabIndex = 9
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "詳細_痴呆共同_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton30.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton30.UseVisualStyleBackColor = True
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(358, 2)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton31.TabIndex = 8
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "詳細_痴呆共同_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton31.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton31.UseVisualStyleBackColor = True
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(282, 2)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton32.TabIndex = 7
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "詳細_痴呆共同_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton32.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton32.UseVisualStyleBackColor = True
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(206, 2)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton33.TabIndex = 6
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "詳細_痴呆共同_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton33.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton33.UseVisualStyleBackColor = True
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton41.TabIndex = 5
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "詳細_痴呆共同_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton41.Text = "1.なし"
        Me.RadioButton41.UseVisualStyleBackColor = True
        Me.Panel110.Controls.Add(Me.RadioButton55)
        Me.Panel110.Controls.Add(Me.RadioButton56)
        Me.Panel110.Controls.Add(Me.RadioButton59)
        Me.Panel110.Controls.Add(Me.RadioButton153)
        Me.Panel110.Controls.Add(Me.RadioButton157)
        Me.Panel110.Location = New System.Drawing.Point(203, 197)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(427, 20)
        Me.Panel110.TabIndex = 79
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(92, 2)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton55.TabIndex = 4
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "詳細_痴呆共同_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton55.Text = "5.加算Ⅰイ"
        Me.RadioButton55.UseVisualStyleBackColor = True
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(362, 3)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton56.TabIndex = 3
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Tag = "詳細_痴呆共同_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton56.Text = "4.加算Ⅲ"
        Me.RadioButton56.UseVisualStyleBackColor = True
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton59.TabIndex = 2
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Tag = "詳細_痴呆共同_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton59.Text = "3.加算Ⅱ"
        Me.RadioButton59.UseVisualStyleBackColor = True
        Me.RadioButton153.AutoSize = True
        Me.RadioButton153.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton153.Name = "RadioButton153"
        Me.RadioButton153.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton153.TabIndex = 1
        Me.RadioButton153.TabStop = True
        Me.RadioButton153.Tag = "詳細_痴呆共同_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton153.Text = "2.加算Ⅰロ"
        Me.RadioButton153.UseVisualStyleBackColor = True
        Me.RadioButton157.AutoSize = True
        Me.RadioButton157.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton157.Name = "RadioButton157"
        Me.RadioButton157.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton157.TabIndex = 0
        Me.RadioButton157.TabStop = True
        Me.RadioButton157.Tag = "詳細_痴呆共同_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton157.Text = "1.なし"
        Me.RadioButton157.UseVisualStyleBackColor = True
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 120)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 12)
        Me.Label14.TabIndex = 83
        Me.Label14.Text = "利用者の入院期間中の体制"
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(18, 221)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(125, 12)
        Me.Label331.TabIndex = 78
        Me.Label331.Text = "介護職員処遇改善加算"
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 141)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 12)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "看取り介護加算"
        Me.Panel2.Controls.Add(Me.RadioButton213)
        Me.Panel2.Controls.Add(Me.RadioButton214)
        Me.Panel2.Location = New System.Drawing.Point(203, 54)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 21)
        Me.Panel2.TabIndex = 82
        Me.RadioButton213.AutoSize = True
        Me.RadioButton213.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton213.Name = "RadioButton213"
        Me.RadioButton213.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton213.TabIndex = 1
        Me.RadioButton213.TabStop = True
        Me.RadioButton213.Tag = "詳細_痴呆共同_身体拘束廃止取組の有無,varchar,50,2.基準型"
        Me.RadioButton213.Text = "2.基準型"
        Me.RadioButton213.UseVisualStyleBackColor = True
        Me.RadioButton214.AutoSize = True
        Me.RadioButton214.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton214.Name = "RadioButton214"
        Me.RadioButton214.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton214.TabIndex = 0
        Me.RadioButton214.TabStop = True
        Me.RadioButton214.Tag = "詳細_痴呆共同_身体拘束廃止取組の有無,varchar,50,1.減算型"
        Me.RadioButton214.Text = "1.減算型"
        Me.RadioButton214.UseVisualStyleBackColor = True
        Me.Panel16.Controls.Add(Me.RadioButton92)
        Me.Panel16.Controls.Add(Me.RadioButton93)
        Me.Panel16.Location = New System.Drawing.Point(203, 137)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(360, 21)
        Me.Panel16.TabIndex = 68
        Me.RadioButton92.AutoSize = True
        Me.RadioButton92.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton92.Name = "RadioButton92"
        Me.RadioButton92.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton92.TabIndex = 1
        Me.RadioButton92.TabStop = True
        Me.RadioButton92.Tag = "詳細_痴呆共同_看取り介護加算,varchar,50,2.あり"
        Me.RadioButton92.Text = "2.あり"
        Me.RadioButton92.UseVisualStyleBackColor = True
        Me.RadioButton93.AutoSize = True
        Me.RadioButton93.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton93.Name = "RadioButton93"
        Me.RadioButton93.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton93.TabIndex = 0
        Me.RadioButton93.TabStop = True
        Me.RadioButton93.Tag = "詳細_痴呆共同_看取り介護加算,varchar,50,1.なし"
        Me.RadioButton93.Text = "1.なし"
        Me.RadioButton93.UseVisualStyleBackColor = True
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(135, 12)
        Me.Label13.TabIndex = 81
        Me.Label13.Text = "身体拘束廃止取組の有無"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(17, 202)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(138, 12)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "サービス提供体制強化加算"
        Me.Panel7.Controls.Add(Me.RadioButton40)
        Me.Panel7.Controls.Add(Me.RadioButton38)
        Me.Panel7.Controls.Add(Me.RadioButton39)
        Me.Panel7.Location = New System.Drawing.Point(203, 177)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(297, 20)
        Me.Panel7.TabIndex = 65
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton40.TabIndex = 2
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "詳細_痴呆共同_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton40.Text = "3.加算Ⅱ"
        Me.RadioButton40.UseVisualStyleBackColor = True
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton38.TabIndex = 1
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "詳細_痴呆共同_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton38.Text = "2.加算Ⅰ"
        Me.RadioButton38.UseVisualStyleBackColor = True
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "詳細_痴呆共同_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton39.Text = "1.なし"
        Me.RadioButton39.UseVisualStyleBackColor = True
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(17, 182)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(107, 12)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "認知症専門ケア加算"
        Me.Panel6.Controls.Add(Me.RadioButton351)
        Me.Panel6.Controls.Add(Me.RadioButton36)
        Me.Panel6.Controls.Add(Me.RadioButton37)
        Me.Panel6.Location = New System.Drawing.Point(203, 74)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(361, 21)
        Me.Panel6.TabIndex = 63
        Me.RadioButton351.AutoSize = True
        Me.RadioButton351.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton351.Name = "RadioButton351"
        Me.RadioButton351.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton351.TabIndex = 2
        Me.RadioButton351.TabStop = True
        Me.RadioButton351.Tag = "詳細_痴呆共同_夜間支援体制加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton351.Text = "3.加算Ⅱ"
        Me.RadioButton351.UseVisualStyleBackColor = True
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton36.TabIndex = 1
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "詳細_痴呆共同_夜間支援体制加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton36.Text = "2.加算Ⅰ"
        Me.RadioButton36.UseVisualStyleBackColor = True
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton37.TabIndex = 0
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "詳細_痴呆共同_夜間支援体制加算,varchar,50,1.なし"
        Me.RadioButton37.Text = "1.なし"
        Me.RadioButton37.UseVisualStyleBackColor = True
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 12)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "夜間支援体制加算"
        Me.Panel5.Controls.Add(Me.RadioButton20)
        Me.Panel5.Controls.Add(Me.RadioButton21)
        Me.Panel5.Location = New System.Drawing.Point(203, 95)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(360, 21)
        Me.Panel5.TabIndex = 61
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton20.TabIndex = 1
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "詳細_痴呆共同_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton20.Text = "2.あり"
        Me.RadioButton20.UseVisualStyleBackColor = True
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "詳細_痴呆共同_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton21.Text = "1.なし"
        Me.RadioButton21.UseVisualStyleBackColor = True
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(161, 12)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "若年性認知症利用者受入加算"
        Me.Panel142.Controls.Add(Me.RadioButton218)
        Me.Panel142.Controls.Add(Me.RadioButton217)
        Me.Panel142.Controls.Add(Me.RadioButton228)
        Me.Panel142.Controls.Add(Me.RadioButton229)
        Me.Panel142.Location = New System.Drawing.Point(203, 157)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(395, 20)
        Me.Panel142.TabIndex = 59
        Me.RadioButton218.AutoSize = True
        Me.RadioButton218.Location = New System.Drawing.Point(272, 2)
        Me.RadioButton218.Name = "RadioButton218"
        Me.RadioButton218.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton218.TabIndex = 4
        Me.RadioButton218.TabStop = True
        Me.RadioButton218.Tag = "詳細_痴呆共同_医療連携体制,varchar,50,4.加算Ⅲ"
        Me.RadioButton218.Text = "4.加算Ⅲ"
        Me.RadioButton218.UseVisualStyleBackColor = True
        Me.RadioButton217.AutoSize = True
        Me.RadioButton217.Location = New System.Drawing.Point(182, 1)
        Me.RadioButton217.Name = "RadioButton217"
        Me.RadioButton217.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton217.TabIndex = 3
        Me.RadioButton217.TabStop = True
        Me.RadioButton217.Tag = "詳細_痴呆共同_医療連携体制,varchar,50,3.加算Ⅱ"
        Me.RadioButton217.Text = "3.加算Ⅱ"
        Me.RadioButton217.UseVisualStyleBackColor = True
        Me.RadioButton228.AutoSize = True
        Me.RadioButton228.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton228.Name = "RadioButton228"
        Me.RadioButton228.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton228.TabIndex = 1
        Me.RadioButton228.TabStop = True
        Me.RadioButton228.Tag = "詳細_痴呆共同_医療連携体制,varchar,50,2.加算Ⅰ"
        Me.RadioButton228.Text = "2.加算Ⅰ"
        Me.RadioButton228.UseVisualStyleBackColor = True
        Me.RadioButton229.AutoSize = True
        Me.RadioButton229.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton229.Name = "RadioButton229"
        Me.RadioButton229.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton229.TabIndex = 0
        Me.RadioButton229.TabStop = True
        Me.RadioButton229.Tag = "詳細_痴呆共同_医療連携体制,varchar,50,1.なし"
        Me.RadioButton229.Text = "1.なし"
        Me.RadioButton229.UseVisualStyleBackColor = True
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(17, 162)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(77, 12)
        Me.Label238.TabIndex = 54
        Me.Label238.Text = "医療連携体制"
        Me.Panel146.Controls.Add(Me.RadioButton344)
        Me.Panel146.Controls.Add(Me.RadioButton345)
        Me.Panel146.Location = New System.Drawing.Point(203, 13)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(374, 21)
        Me.Panel146.TabIndex = 49
        Me.RadioButton344.AutoSize = True
        Me.RadioButton344.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton344.Name = "RadioButton344"
        Me.RadioButton344.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton344.TabIndex = 1
        Me.RadioButton344.TabStop = True
        Me.RadioButton344.Tag = "詳細_H15_痴呆共同_職員欠員,varchar,50,2.介護従業者"
        Me.RadioButton344.Text = "2.介護従業者"
        Me.RadioButton344.UseVisualStyleBackColor = True
        Me.RadioButton345.AutoSize = True
        Me.RadioButton345.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton345.Name = "RadioButton345"
        Me.RadioButton345.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton345.TabIndex = 0
        Me.RadioButton345.TabStop = True
        Me.RadioButton345.Tag = "詳細_H15_痴呆共同_職員欠員,varchar,50,1.なし"
        Me.RadioButton345.Text = "1.なし"
        Me.RadioButton345.UseVisualStyleBackColor = True
        Me.Panel149.Controls.Add(Me.RadioButton346)
        Me.Panel149.Controls.Add(Me.RadioButton347)
        Me.Panel149.Location = New System.Drawing.Point(203, 34)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(367, 20)
        Me.Panel149.TabIndex = 9
        Me.RadioButton346.AutoSize = True
        Me.RadioButton346.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton346.Name = "RadioButton346"
        Me.RadioButton346.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton346.TabIndex = 1
        Me.RadioButton346.Tag = "詳細_痴呆共同_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton346.Text = "6.減算型"
        Me.RadioButton346.UseVisualStyleBackColor = True
        Me.RadioButton347.AutoSize = True
        Me.RadioButton347.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton347.Name = "RadioButton347"
        Me.RadioButton347.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton347.TabIndex = 0
        Me.RadioButton347.Tag = "詳細_痴呆共同_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton347.Text = "1.基準型"
        Me.RadioButton347.UseVisualStyleBackColor = True
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(17, 18)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(148, 12)
        Me.Label242.TabIndex = 2
        Me.Label242.Text = "職員の欠員による減算の状況"
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(16, 40)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(101, 12)
        Me.Label245.TabIndex = 1
        Me.Label245.Text = "夜間勤務条件基準"
        Me.panel地域区分ほか.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panel地域区分ほか.Controls.Add(Me.lbl地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.lbl事業区分)
        Me.panel地域区分ほか.Controls.Add(Me.panel事業区分)
        Me.panel地域区分ほか.Controls.Add(Me.panel地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.lbl生活保護法指定)
        Me.panel地域区分ほか.Controls.Add(Me.panel生活保護法指定)
        Me.panel地域区分ほか.Location = New System.Drawing.Point(3, 0)
        Me.panel地域区分ほか.Name = "panel地域区分ほか"
        Me.panel地域区分ほか.Size = New System.Drawing.Size(924, 22)
        Me.panel地域区分ほか.TabIndex = 65
        Me.base非表示用.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base非表示用.Location = New System.Drawing.Point(0, 0)
        Me.base非表示用.Name = "base非表示用"
        Me.base非表示用.Size = New System.Drawing.Size(928, 11324)
        Me.base非表示用.TabIndex = 43
        Me.base非表示用.TabStop = False
        Me.pic氏名.Image = My.Resources.Resources.名前欄_8各種登録_長
        Me.pic氏名.Location = New System.Drawing.Point(63, 52)
        Me.pic氏名.Name = "pic氏名"
        Me.pic氏名.Size = New System.Drawing.Size(309, 35)
        Me.pic氏名.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic氏名.TabIndex = 157
        Me.pic氏名.TabStop = False
        Me.lbl名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名称.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名称.Location = New System.Drawing.Point(74, 70)
        Me.lbl名称.Name = "lbl名称"
        Me.lbl名称.Size = New System.Drawing.Size(285, 16)
        Me.lbl名称.TabIndex = 159
        Me.lbl名称.Tag = ""
        Me.lbl名称ふりがな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名称ふりがな.Location = New System.Drawing.Point(75, 58)
        Me.lbl名称ふりがな.Name = "lbl名称ふりがな"
        Me.lbl名称ふりがな.Size = New System.Drawing.Size(284, 12)
        Me.lbl名称ふりがな.TabIndex = 158
        Me.lbl名称ふりがな.Tag = ""
        Me.アイコン自社.Image = My.Resources.Resources.アイコンG_サービス事業所_自社指定
        Me.アイコン自社.Location = New System.Drawing.Point(651, 50)
        Me.アイコン自社.Name = "アイコン自社"
        Me.アイコン自社.Size = New System.Drawing.Size(63, 22)
        Me.アイコン自社.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.アイコン自社.TabIndex = 160
        Me.アイコン自社.TabStop = False
        Me.アイコン自社.Visible = False
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(27, 319)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(951, 327)
        Me.TabControl1.TabIndex = 201
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.baseサービス種類別プロパティ)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(943, 301)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "施設区分・体制など"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel119)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(943, 301)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "保険外サービス"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.Panel119.Controls.Add(Me.GroupBox23)
        Me.Panel119.Location = New System.Drawing.Point(-2, -2)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(945, 301)
        Me.Panel119.TabIndex = 0
        Me.GroupBox23.Controls.Add(Me.MyGradSelectList1)
        Me.GroupBox23.Controls.Add(Me.lbl保険外_表示件数)
        Me.GroupBox23.Controls.Add(Me.Label161)
        Me.GroupBox23.Controls.Add(Me.Label210)
        Me.GroupBox23.Controls.Add(Me.Label211)
        Me.GroupBox23.Controls.Add(Me.Label212)
        Me.GroupBox23.Controls.Add(Me.Label213)
        Me.GroupBox23.Controls.Add(Me.Label214)
        Me.GroupBox23.Controls.Add(Me.Label215)
        Me.GroupBox23.Controls.Add(Me.PictureBox5)
        Me.GroupBox23.Location = New System.Drawing.Point(29, 34)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(882, 232)
        Me.GroupBox23.TabIndex = 289
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "当該サービス提供者の登録済み保険外サービス"
        Me.MyGradSelectList1._Isスクロールバー非表示 = False
        Me.MyGradSelectList1._Isマウスオーバー時の強制フォーカス禁止 = False
        Me.MyGradSelectList1._MyIs有効_ホイール = False
        Me.MyGradSelectList1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyGradSelectList1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MyGradSelectList1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyGradSelectList1._My無効_表面色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My行の高さ = 17
        Me.MyGradSelectList1._My行表示_無変化 = False
        Me.MyGradSelectList1._My行間 = 0
        Me.MyGradSelectList1._My行頭Index = -1
        Me.MyGradSelectList1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyGradSelectList1._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.MyGradSelectList1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1.ListIndex = -1
        Me.MyGradSelectList1.ListIndexWithNoEvent = -1
        Me.MyGradSelectList1.Location = New System.Drawing.Point(11, 39)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(856, 170)
        Me.MyGradSelectList1.TabIndex = 276
        Me.lbl保険外_表示件数.Location = New System.Drawing.Point(749, 210)
        Me.lbl保険外_表示件数.Name = "lbl保険外_表示件数"
        Me.lbl保険外_表示件数.Size = New System.Drawing.Size(100, 16)
        Me.lbl保険外_表示件数.TabIndex = 275
        Me.lbl保険外_表示件数.Text = "表示件数：999 件"
        Me.lbl保険外_表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(808, 60)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(41, 12)
        Me.Label161.TabIndex = 268
        Me.Label161.Text = "時間毎"
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label210.Location = New System.Drawing.Point(766, 24)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(77, 12)
        Me.Label210.TabIndex = 224
        Me.Label210.Text = "料金計算単位"
        Me.Label211.AutoSize = True
        Me.Label211.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label211.Location = New System.Drawing.Point(410, 24)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(29, 12)
        Me.Label211.TabIndex = 223
        Me.Label211.Text = "分類"
        Me.Label212.AutoSize = True
        Me.Label212.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label212.Location = New System.Drawing.Point(311, 24)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(29, 12)
        Me.Label212.TabIndex = 222
        Me.Label212.Text = "金額"
        Me.Label213.AutoSize = True
        Me.Label213.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label213.Location = New System.Drawing.Point(499, 24)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(156, 12)
        Me.Label213.TabIndex = 221
        Me.Label213.Text = "介護保険サービス種類との関連"
        Me.Label214.AutoSize = True
        Me.Label214.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label214.Location = New System.Drawing.Point(122, 24)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(102, 12)
        Me.Label214.TabIndex = 220
        Me.Label214.Text = "保険外サービス名称"
        Me.Label215.AutoSize = True
        Me.Label215.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label215.Location = New System.Drawing.Point(16, 24)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(69, 12)
        Me.Label215.TabIndex = 219
        Me.Label215.Text = "サービスコード"
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(857, 19)
        Me.PictureBox5.TabIndex = 217
        Me.PictureBox5.TabStop = False
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Panel68)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(943, 301)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "詳細情報"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.Panel68.Controls.Add(Me.TextBox7)
        Me.Panel68.Controls.Add(Me.GroupBox4)
        Me.Panel68.Controls.Add(Me.Label6)
        Me.Panel68.Controls.Add(Me.Label30)
        Me.Panel68.Controls.Add(Me.TextBox5)
        Me.Panel68.Controls.Add(Me.TextBox2)
        Me.Panel68.Controls.Add(Me.Label16)
        Me.Panel68.Controls.Add(Me.TextBox1)
        Me.Panel68.Controls.Add(Me.Label2)
        Me.Panel68.Location = New System.Drawing.Point(0, 0)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(943, 301)
        Me.Panel68.TabIndex = 160
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(784, 45)
        Me.TextBox3.Name = "TextBox3"
    End Sub
End Class
