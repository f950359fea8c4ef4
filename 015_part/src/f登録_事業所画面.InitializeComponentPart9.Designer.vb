Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'RadioButton560
        '
        Me.RadioButton560.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton560.TabIndex = 9
        Me.RadioButton560.TabStop = True
        Me.RadioButton560.Tag = "詳細_保健施設_人員区分_ユニット型,varchar,50,4.ユニット型在宅強化型"
        Me.RadioButton560.Text = "2.在宅強化型"
        Me.RadioButton560.UseVisualStyleBackColor = True
        '
        'RadioButton561
        '
        Me.RadioButton561.AutoSize = True
        Me.RadioButton561.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton561.Name = "RadioButton561"
        Me.RadioButton561.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton561.TabIndex = 4
        Me.RadioButton561.TabStop = True
        Me.RadioButton561.Tag = "詳細_保健施設_人員区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton561.Text = "なし"
        Me.RadioButton561.UseVisualStyleBackColor = True
        '
        'RadioButton562
        '
        Me.RadioButton562.AutoSize = True
        Me.RadioButton562.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton562.Name = "RadioButton562"
        Me.RadioButton562.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton562.TabIndex = 0
        Me.RadioButton562.TabStop = True
        Me.RadioButton562.Tag = "詳細_保健施設_人員区分_ユニット型,varchar,50,3.ユニット型従来型"
        Me.RadioButton562.Text = "1.基本型"
        Me.RadioButton562.UseVisualStyleBackColor = True
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me.RadioButton563)
        Me.GroupBox90.Controls.Add(Me.RadioButton564)
        Me.GroupBox90.Controls.Add(Me.RadioButton565)
        Me.GroupBox90.Location = New System.Drawing.Point(225, 18)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Size = New System.Drawing.Size(122, 92)
        Me.GroupBox90.TabIndex = 46
        Me.GroupBox90.TabStop = False
        Me.GroupBox90.Text = "人員区分(従来型)"
        '
        'RadioButton563
        '
        Me.RadioButton563.AutoSize = True
        Me.RadioButton563.Location = New System.Drawing.Point(16, 53)
        Me.RadioButton563.Name = "RadioButton563"
        Me.RadioButton563.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton563.TabIndex = 9
        Me.RadioButton563.TabStop = True
        Me.RadioButton563.Tag = "詳細_保健施設_人員区分,varchar,50,2.在宅強化型"
        Me.RadioButton563.Text = "2.在宅強化型"
        Me.RadioButton563.UseVisualStyleBackColor = True
        '
        'RadioButton564
        '
        Me.RadioButton564.AutoSize = True
        Me.RadioButton564.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton564.Name = "RadioButton564"
        Me.RadioButton564.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton564.TabIndex = 4
        Me.RadioButton564.TabStop = True
        Me.RadioButton564.Tag = "詳細_保健施設_人員区分,varchar,50,0.なし"
        Me.RadioButton564.Text = "なし"
        Me.RadioButton564.UseVisualStyleBackColor = True
        '
        'RadioButton565
        '
        Me.RadioButton565.AutoSize = True
        Me.RadioButton565.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton565.Name = "RadioButton565"
        Me.RadioButton565.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton565.TabIndex = 0
        Me.RadioButton565.TabStop = True
        Me.RadioButton565.Tag = "詳細_保健施設_人員区分,varchar,50,1.従来型"
        Me.RadioButton565.Text = "1.基本型"
        Me.RadioButton565.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RadioButton292)
        Me.GroupBox20.Controls.Add(Me.RadioButton533)
        Me.GroupBox20.Controls.Add(Me.RadioButton534)
        Me.GroupBox20.Controls.Add(Me.RadioButton535)
        Me.GroupBox20.Controls.Add(Me.RadioButton536)
        Me.GroupBox20.Location = New System.Drawing.Point(7, 144)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(215, 124)
        Me.GroupBox20.TabIndex = 45
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton292
        '
        Me.RadioButton292.AutoSize = True
        Me.RadioButton292.Location = New System.Drawing.Point(11, 97)
        Me.RadioButton292.Name = "RadioButton292"
        Me.RadioButton292.Size = New System.Drawing.Size(199, 16)
        Me.RadioButton292.TabIndex = 13
        Me.RadioButton292.TabStop = True
        Me.RadioButton292.Tag = "詳細_保健施設_施設区分_ユニット型,varchar,50,A.ユ型介護老人保健施設（Ⅳ）"
        Me.RadioButton292.Text = "A.ユニット型介護老人保健施設（Ⅳ）"
        Me.RadioButton292.UseVisualStyleBackColor = True
        '
        'RadioButton533
        '
        Me.RadioButton533.AutoSize = True
        Me.RadioButton533.Location = New System.Drawing.Point(11, 76)
        Me.RadioButton533.Name = "RadioButton533"
        Me.RadioButton533.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton533.TabIndex = 12
        Me.RadioButton533.TabStop = True
        Me.RadioButton533.Tag = "詳細_保健施設_施設区分_ユニット型,varchar,50,8.ユ型介護老人保健施設（Ⅲ）"
        Me.RadioButton533.Text = "8.ユニット型介護老人保健施設（Ⅲ）"
        Me.RadioButton533.UseVisualStyleBackColor = True
        '
        'RadioButton534
        '
        Me.RadioButton534.AutoSize = True
        Me.RadioButton534.Location = New System.Drawing.Point(11, 56)
        Me.RadioButton534.Name = "RadioButton534"
        Me.RadioButton534.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton534.TabIndex = 10
        Me.RadioButton534.TabStop = True
        Me.RadioButton534.Tag = "詳細_保健施設_施設区分_ユニット型,varchar,50,6.ユ型介護老人保健施設（Ⅱ）"
        Me.RadioButton534.Text = "6.ユニット型介護老人保健施設（Ⅱ）"
        Me.RadioButton534.UseVisualStyleBackColor = True
        '
        'RadioButton535
        '
        Me.RadioButton535.AutoSize = True
        Me.RadioButton535.Location = New System.Drawing.Point(11, 36)
        Me.RadioButton535.Name = "RadioButton535"
        Me.RadioButton535.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton535.TabIndex = 4
        Me.RadioButton535.TabStop = True
        Me.RadioButton535.Tag = "詳細_保健施設_施設区分_ユニット型,varchar,50,2.ユニット型介護老人保健施設"
        Me.RadioButton535.Text = "2.ユニット型介護老人保健施設（Ⅰ）"
        Me.RadioButton535.UseVisualStyleBackColor = True
        '
        'RadioButton536
        '
        Me.RadioButton536.AutoSize = True
        Me.RadioButton536.Location = New System.Drawing.Point(11, 17)
        Me.RadioButton536.Name = "RadioButton536"
        Me.RadioButton536.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton536.TabIndex = 0
        Me.RadioButton536.TabStop = True
        Me.RadioButton536.Tag = "詳細_保健施設_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton536.Text = "なし"
        Me.RadioButton536.UseVisualStyleBackColor = True
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.RadioButton291)
        Me.GroupBox84.Controls.Add(Me.RadioButton537)
        Me.GroupBox84.Controls.Add(Me.RadioButton538)
        Me.GroupBox84.Controls.Add(Me.RadioButton539)
        Me.GroupBox84.Controls.Add(Me.RadioButton540)
        Me.GroupBox84.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Size = New System.Drawing.Size(214, 120)
        Me.GroupBox84.TabIndex = 44
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "施設等の区分(従来型)"
        '
        'RadioButton291
        '
        Me.RadioButton291.AutoSize = True
        Me.RadioButton291.Location = New System.Drawing.Point(11, 94)
        Me.RadioButton291.Name = "RadioButton291"
        Me.RadioButton291.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton291.TabIndex = 12
        Me.RadioButton291.TabStop = True
        Me.RadioButton291.Tag = "詳細_保健施設_施設区分,varchar,50,9.介護老人保健施設（Ⅳ）"
        Me.RadioButton291.Text = "9.介護老人保健施設（Ⅳ）"
        Me.RadioButton291.UseVisualStyleBackColor = True
        '
        'RadioButton537
        '
        Me.RadioButton537.AutoSize = True
        Me.RadioButton537.Location = New System.Drawing.Point(11, 73)
        Me.RadioButton537.Name = "RadioButton537"
        Me.RadioButton537.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton537.TabIndex = 11
        Me.RadioButton537.TabStop = True
        Me.RadioButton537.Tag = "詳細_保健施設_施設区分,varchar,50,7.介護老人保健施設（Ⅲ）"
        Me.RadioButton537.Text = "7.介護老人保健施設（Ⅲ）"
        Me.RadioButton537.UseVisualStyleBackColor = True
        '
        'RadioButton538
        '
        Me.RadioButton538.AutoSize = True
        Me.RadioButton538.Location = New System.Drawing.Point(11, 53)
        Me.RadioButton538.Name = "RadioButton538"
        Me.RadioButton538.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton538.TabIndex = 9
        Me.RadioButton538.TabStop = True
        Me.RadioButton538.Tag = "詳細_保健施設_施設区分,varchar,50,5.介護老人保健施設（Ⅱ）"
        Me.RadioButton538.Text = "5.介護老人保健施設（Ⅱ）"
        Me.RadioButton538.UseVisualStyleBackColor = True
        '
        'RadioButton539
        '
        Me.RadioButton539.AutoSize = True
        Me.RadioButton539.Location = New System.Drawing.Point(11, 16)
        Me.RadioButton539.Name = "RadioButton539"
        Me.RadioButton539.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton539.TabIndex = 4
        Me.RadioButton539.TabStop = True
        Me.RadioButton539.Tag = "詳細_保健施設_施設区分,varchar,50,0.なし"
        Me.RadioButton539.Text = "なし"
        Me.RadioButton539.UseVisualStyleBackColor = True
        '
        'RadioButton540
        '
        Me.RadioButton540.AutoSize = True
        Me.RadioButton540.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton540.Name = "RadioButton540"
        Me.RadioButton540.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton540.TabIndex = 0
        Me.RadioButton540.TabStop = True
        Me.RadioButton540.Tag = "詳細_保健施設_施設区分,varchar,50,1.介護老人保健施設"
        Me.RadioButton540.Text = "1.介護老人保健施設（Ⅰ）"
        Me.RadioButton540.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Panel95)
        Me.GroupBox34.Controls.Add(Me.Label117)
        Me.GroupBox34.Controls.Add(Me.Panel82)
        Me.GroupBox34.Controls.Add(Me.Label104)
        Me.GroupBox34.Controls.Add(Me.Panel132)
        Me.GroupBox34.Controls.Add(Me.Panel57)
        Me.GroupBox34.Controls.Add(Me.Panel209)
        Me.GroupBox34.Controls.Add(Me.Label327)
        Me.GroupBox34.Controls.Add(Me.Panel208)
        Me.GroupBox34.Controls.Add(Me.Label326)
        Me.GroupBox34.Controls.Add(Me.Panel175)
        Me.GroupBox34.Controls.Add(Me.Label224)
        Me.GroupBox34.Controls.Add(Me.Label202)
        Me.GroupBox34.Controls.Add(Me.Panel128)
        Me.GroupBox34.Controls.Add(Me.Label201)
        Me.GroupBox34.Controls.Add(Me.Panel66)
        Me.GroupBox34.Controls.Add(Me.Label154)
        Me.GroupBox34.Controls.Add(Me.Label97)
        Me.GroupBox34.Controls.Add(Me.Panel55)
        Me.GroupBox34.Controls.Add(Me.Label96)
        Me.GroupBox34.Controls.Add(Me.Panel54)
        Me.GroupBox34.Controls.Add(Me.Label95)
        Me.GroupBox34.Controls.Add(Me.Panel24)
        Me.GroupBox34.Controls.Add(Me.Label42)
        Me.GroupBox34.Controls.Add(Me.Panel136)
        Me.GroupBox34.Controls.Add(Me.Label232)
        Me.GroupBox34.Controls.Add(Me.Panel137)
        Me.GroupBox34.Controls.Add(Me.Label233)
        Me.GroupBox34.Controls.Add(Me.Panel138)
        Me.GroupBox34.Controls.Add(Me.Label234)
        Me.GroupBox34.Controls.Add(Me.Panel143)
        Me.GroupBox34.Controls.Add(Me.Panel145)
        Me.GroupBox34.Controls.Add(Me.Label239)
        Me.GroupBox34.Controls.Add(Me.Label241)
        Me.GroupBox34.Controls.Add(Me.Panel147)
        Me.GroupBox34.Controls.Add(Me.Panel148)
        Me.GroupBox34.Controls.Add(Me.Label243)
        Me.GroupBox34.Controls.Add(Me.Label244)
        Me.GroupBox34.Location = New System.Drawing.Point(354, 19)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(555, 477)
        Me.GroupBox34.TabIndex = 39
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "その他該当する体制等"
        '
        'Panel95
        '
        Me.Panel95.Controls.Add(Me.RadioButton328)
        Me.Panel95.Controls.Add(Me.RadioButton329)
        Me.Panel95.Location = New System.Drawing.Point(202, 323)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(298, 20)
        Me.Panel95.TabIndex = 112
        '
        'RadioButton328
        '
        Me.RadioButton328.AutoSize = True
        Me.RadioButton328.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton328.Name = "RadioButton328"
        Me.RadioButton328.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton328.TabIndex = 1
        Me.RadioButton328.TabStop = True
        Me.RadioButton328.Tag = "詳細_保健施設_療養体制維持特別加算Ⅱ,varchar,50,2.あり"
        Me.RadioButton328.Text = "2.あり"
        Me.RadioButton328.UseVisualStyleBackColor = True
        '
        'RadioButton329
        '
        Me.RadioButton329.AutoSize = True
        Me.RadioButton329.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton329.Name = "RadioButton329"
        Me.RadioButton329.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton329.TabIndex = 0
        Me.RadioButton329.TabStop = True
        Me.RadioButton329.Tag = "詳細_保健施設_療養体制維持特別加算Ⅱ,varchar,50,1.なし"
        Me.RadioButton329.Text = "1.なし"
        Me.RadioButton329.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(17, 328)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(137, 12)
        Me.Label117.TabIndex = 111
        Me.Label117.Text = "療養体制維持特別加算Ⅱ"
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.RadioButton294)
        Me.Panel82.Controls.Add(Me.RadioButton295)
        Me.Panel82.Location = New System.Drawing.Point(202, 243)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(298, 20)
        Me.Panel82.TabIndex = 110
        '
        'RadioButton294
        '
        Me.RadioButton294.AutoSize = True
        Me.RadioButton294.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton294.Name = "RadioButton294"
        Me.RadioButton294.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton294.TabIndex = 1
        Me.RadioButton294.TabStop = True
        Me.RadioButton294.Tag = "詳細_保健施設_褥瘡マネジメント加算,varchar,50,2.あり"
        Me.RadioButton294.Text = "2.あり"
        Me.RadioButton294.UseVisualStyleBackColor = True
        '
        'RadioButton295
        '
        Me.RadioButton295.AutoSize = True
        Me.RadioButton295.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton295.Name = "RadioButton295"
        Me.RadioButton295.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton295.TabIndex = 0
        Me.RadioButton295.TabStop = True
        Me.RadioButton295.Tag = "詳細_保健施設_褥瘡マネジメント加算,varchar,50,1.なし"
        Me.RadioButton295.Text = "1.なし"
        Me.RadioButton295.UseVisualStyleBackColor = True
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(16, 248)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(107, 12)
        Me.Label104.TabIndex = 109
        Me.Label104.Text = "褥瘡マネジメント加算"
        '
        'Panel132
        '
        Me.Panel132.Controls.Add(Me.RadioButton436)
        Me.Panel132.Controls.Add(Me.RadioButton434)
        Me.Panel132.Controls.Add(Me.RadioButton435)
        Me.Panel132.Location = New System.Drawing.Point(202, 364)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(339, 20)
        Me.Panel132.TabIndex = 97
        '
        'RadioButton436
        '
        Me.RadioButton436.AutoSize = True
        Me.RadioButton436.Location = New System.Drawing.Point(272, 2)
        Me.RadioButton436.Name = "RadioButton436"
        Me.RadioButton436.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton436.TabIndex = 2
        Me.RadioButton436.TabStop = True
        Me.RadioButton436.Tag = "詳細_保健施設_特別療養費加算項目,varchar,50,3.なし"
        Me.RadioButton436.Text = "3.なし"
        Me.RadioButton436.UseVisualStyleBackColor = True
        '
        'RadioButton434
        '
        Me.RadioButton434.AutoSize = True
        Me.RadioButton434.Location = New System.Drawing.Point(158, 2)
        Me.RadioButton434.Name = "RadioButton434"
        Me.RadioButton434.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton434.TabIndex = 1
        Me.RadioButton434.TabStop = True
        Me.RadioButton434.Tag = "詳細_保健施設_特別療養費加算項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton434.Text = "2.薬剤管理指導"
        Me.RadioButton434.UseVisualStyleBackColor = True
        '
        'RadioButton435
        '
        Me.RadioButton435.AutoSize = True
        Me.RadioButton435.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton435.Name = "RadioButton435"
        Me.RadioButton435.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton435.TabIndex = 0
        Me.RadioButton435.TabStop = True
        Me.RadioButton435.Tag = "詳細_保健施設_特別療養費加算項目,varchar,50,1.重症皮膚潰瘍指導管理"
        Me.RadioButton435.Text = "1.重症皮膚潰瘍指導管理"
        Me.RadioButton435.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.RadioButton195)
        Me.Panel57.Controls.Add(Me.RadioButton197)
        Me.Panel57.Controls.Add(Me.RadioButton198)
        Me.Panel57.Controls.Add(Me.RadioButton199)
        Me.Panel57.Controls.Add(Me.RadioButton200)
        Me.Panel57.Controls.Add(Me.RadioButton568)
        Me.Panel57.Location = New System.Drawing.Point(139, 444)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(403, 20)
        Me.Panel57.TabIndex = 108
        '
        'RadioButton195
        '
        Me.RadioButton195.AutoSize = True
        Me.RadioButton195.Location = New System.Drawing.Point(53, 3)
        Me.RadioButton195.Name = "RadioButton195"
        Me.RadioButton195.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton195.TabIndex = 10
        Me.RadioButton195.TabStop = True
        Me.RadioButton195.Tag = "詳細_保健施設_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton195.Text = "6.加算Ⅰ"
        Me.RadioButton195.UseVisualStyleBackColor = True
        '
        'RadioButton197
        '
        Me.RadioButton197.AutoSize = True
        Me.RadioButton197.Location = New System.Drawing.Point(120, 3)
        Me.RadioButton197.Name = "RadioButton197"
        Me.RadioButton197.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton197.TabIndex = 9
        Me.RadioButton197.TabStop = True
        Me.RadioButton197.Tag = "詳細_保健施設_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton197.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton197.UseVisualStyleBackColor = True
        '
        'RadioButton198
        '
        Me.RadioButton198.AutoSize = True
        Me.RadioButton198.Location = New System.Drawing.Point(333, 3)
        Me.RadioButton198.Name = "RadioButton198"
        Me.RadioButton198.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton198.TabIndex = 8
        Me.RadioButton198.TabStop = True
        Me.RadioButton198.Tag = "詳細_保健施設_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton198.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton198.UseVisualStyleBackColor = True
        '
        'RadioButton199
        '
        Me.RadioButton199.AutoSize = True
        Me.RadioButton199.Location = New System.Drawing.Point(262, 3)
        Me.RadioButton199.Name = "RadioButton199"
        Me.RadioButton199.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton199.TabIndex = 7
        Me.RadioButton199.TabStop = True
        Me.RadioButton199.Tag = "詳細_保健施設_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton199.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton199.UseVisualStyleBackColor = True
        '
        'RadioButton200
        '
        Me.RadioButton200.AutoSize = True
        Me.RadioButton200.Location = New System.Drawing.Point(191, 3)
        Me.RadioButton200.Name = "RadioButton200"
        Me.RadioButton200.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton200.TabIndex = 6
        Me.RadioButton200.TabStop = True
        Me.RadioButton200.Tag = "詳細_保健施設_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton200.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton200.UseVisualStyleBackColor = True
        '
        'RadioButton568
        '
        Me.RadioButton568.AutoSize = True
        Me.RadioButton568.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton568.Name = "RadioButton568"
        Me.RadioButton568.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton568.TabIndex = 5
        Me.RadioButton568.TabStop = True
        Me.RadioButton568.Tag = "詳細_保健施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton568.Text = "1.なし"
        Me.RadioButton568.UseVisualStyleBackColor = True
        '
        'Panel209
        '
        Me.Panel209.Controls.Add(Me.RadioButton569)
        Me.Panel209.Controls.Add(Me.RadioButton570)
        Me.Panel209.Controls.Add(Me.RadioButton571)
        Me.Panel209.Controls.Add(Me.RadioButton680)
        Me.Panel209.Controls.Add(Me.RadioButton681)
        Me.Panel209.Location = New System.Drawing.Point(158, 424)
        Me.Panel209.Name = "Panel209"
        Me.Panel209.Size = New System.Drawing.Size(384, 20)
        Me.Panel209.TabIndex = 107
        '
        'RadioButton569
        '
        Me.RadioButton569.AutoSize = True
        Me.RadioButton569.Location = New System.Drawing.Point(66, 2)
        Me.RadioButton569.Name = "RadioButton569"
        Me.RadioButton569.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton569.TabIndex = 4
        Me.RadioButton569.TabStop = True
        Me.RadioButton569.Tag = "詳細_保健施設_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton569.Text = "5.加算Ⅰイ"
        Me.RadioButton569.UseVisualStyleBackColor = True
        '
        'RadioButton570
        '
        Me.RadioButton570.AutoSize = True
        Me.RadioButton570.Location = New System.Drawing.Point(311, 3)
        Me.RadioButton570.Name = "RadioButton570"
        Me.RadioButton570.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton570.TabIndex = 3
        Me.RadioButton570.TabStop = True
        Me.RadioButton570.Tag = "詳細_保健施設_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton570.Text = "4.加算Ⅲ"
        Me.RadioButton570.UseVisualStyleBackColor = True
        '
        'RadioButton571
        '
        Me.RadioButton571.AutoSize = True
        Me.RadioButton571.Location = New System.Drawing.Point(229, 3)
        Me.RadioButton571.Name = "RadioButton571"
        Me.RadioButton571.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton571.TabIndex = 2
        Me.RadioButton571.TabStop = True
        Me.RadioButton571.Tag = "詳細_保健施設_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton571.Text = "3.加算Ⅱ"
        Me.RadioButton571.UseVisualStyleBackColor = True
        '
        'RadioButton680
        '
        Me.RadioButton680.AutoSize = True
        Me.RadioButton680.Location = New System.Drawing.Point(147, 3)
        Me.RadioButton680.Name = "RadioButton680"
        Me.RadioButton680.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton680.TabIndex = 1
        Me.RadioButton680.TabStop = True
        Me.RadioButton680.Tag = "詳細_保健施設_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton680.Text = "2.加算Ⅰロ"
        Me.RadioButton680.UseVisualStyleBackColor = True
        '
        'RadioButton681
        '
        Me.RadioButton681.AutoSize = True
        Me.RadioButton681.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton681.Name = "RadioButton681"
        Me.RadioButton681.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton681.TabIndex = 0
        Me.RadioButton681.TabStop = True
        Me.RadioButton681.Tag = "詳細_保健施設_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton681.Text = "1.なし"
        Me.RadioButton681.UseVisualStyleBackColor = True
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(16, 448)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(125, 12)
        Me.Label327.TabIndex = 102
        Me.Label327.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel208
        '
        Me.Panel208.Controls.Add(Me.RadioButton296)
        Me.Panel208.Controls.Add(Me.RadioButton566)
        Me.Panel208.Controls.Add(Me.RadioButton567)
        Me.Panel208.Location = New System.Drawing.Point(202, 183)
        Me.Panel208.Name = "Panel208"
        Me.Panel208.Size = New System.Drawing.Size(298, 20)
        Me.Panel208.TabIndex = 101
        '
        'RadioButton296
        '
        Me.RadioButton296.AutoSize = True
        Me.RadioButton296.Location = New System.Drawing.Point(184, 2)
        Me.RadioButton296.Name = "RadioButton296"
        Me.RadioButton296.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton296.TabIndex = 2
        Me.RadioButton296.TabStop = True
        Me.RadioButton296.Tag = "詳細_保健施設_在宅復帰在宅療養支援機能加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton296.Text = "3.加算Ⅱ"
        Me.RadioButton296.UseVisualStyleBackColor = True
        '
        'RadioButton566
        '
        Me.RadioButton566.AutoSize = True
        Me.RadioButton566.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton566.Name = "RadioButton566"
        Me.RadioButton566.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton566.TabIndex = 1
        Me.RadioButton566.TabStop = True
        Me.RadioButton566.Tag = "詳細_保健施設_在宅復帰在宅療養支援機能加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton566.Text = "2.加算Ⅰ"
        Me.RadioButton566.UseVisualStyleBackColor = True
        '
        'RadioButton567
        '
        Me.RadioButton567.AutoSize = True
        Me.RadioButton567.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton567.Name = "RadioButton567"
        Me.RadioButton567.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton567.TabIndex = 0
        Me.RadioButton567.TabStop = True
        Me.RadioButton567.Tag = "詳細_保健施設_在宅復帰在宅療養支援機能加算,varchar,50,1.なし"
        Me.RadioButton567.Text = "1.なし"
        Me.RadioButton567.UseVisualStyleBackColor = True
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(16, 188)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(179, 12)
        Me.Label326.TabIndex = 100
        Me.Label326.Text = "在宅復帰・在宅療養支援機能加算"
        '
        'Panel175
        '
        Me.Panel175.Controls.Add(Me.RadioButton441)
        Me.Panel175.Controls.Add(Me.RadioButton440)
        Me.Panel175.Controls.Add(Me.RadioButton437)
        Me.Panel175.Controls.Add(Me.RadioButton438)
        Me.Panel175.Controls.Add(Me.RadioButton439)
        Me.Panel175.Location = New System.Drawing.Point(202, 383)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(339, 41)
        Me.Panel175.TabIndex = 99
        '
        'RadioButton441
        '
        Me.RadioButton441.AutoSize = True
        Me.RadioButton441.Location = New System.Drawing.Point(246, 17)
        Me.RadioButton441.Name = "RadioButton441"
        Me.RadioButton441.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton441.TabIndex = 4
        Me.RadioButton441.TabStop = True
        Me.RadioButton441.Tag = "詳細_保健施設_リハビリテーション提供体制,varchar,50,5.なし"
        Me.RadioButton441.Text = "5.なし"
        Me.RadioButton441.UseVisualStyleBackColor = True
        '
        'RadioButton440
        '
        Me.RadioButton440.AutoSize = True
        Me.RadioButton440.Location = New System.Drawing.Point(159, 18)
        Me.RadioButton440.Name = "RadioButton440"
        Me.RadioButton440.Size = New System.Drawing.Size(60, 16)
        Me.RadioButton440.TabIndex = 3
        Me.RadioButton440.TabStop = True
        Me.RadioButton440.Tag = "詳細_保健施設_リハビリテーション提供体制,varchar,50,4その他"
        Me.RadioButton440.Text = "4その他"
        Me.RadioButton440.UseVisualStyleBackColor = True
        '
        'RadioButton437
        '
        Me.RadioButton437.AutoSize = True
        Me.RadioButton437.Location = New System.Drawing.Point(3, 19)
        Me.RadioButton437.Name = "RadioButton437"
        Me.RadioButton437.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton437.TabIndex = 2
        Me.RadioButton437.TabStop = True
        Me.RadioButton437.Tag = "詳細_保健施設_リハビリテーション提供体制,varchar,50,3精神科作業療法"
        Me.RadioButton437.Text = "3精神科作業療法"
        Me.RadioButton437.UseVisualStyleBackColor = True
        '
        'RadioButton438
        '
        Me.RadioButton438.AutoSize = True
        Me.RadioButton438.Location = New System.Drawing.Point(158, 2)
        Me.RadioButton438.Name = "RadioButton438"
        Me.RadioButton438.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton438.TabIndex = 1
        Me.RadioButton438.TabStop = True
        Me.RadioButton438.Tag = "詳細_保健施設_リハビリテーション提供体制,varchar,50,2.言語聴覚療法"
        Me.RadioButton438.Text = "2.言語聴覚療法"
        Me.RadioButton438.UseVisualStyleBackColor = True
        '
        'RadioButton439
        '
        Me.RadioButton439.AutoSize = True
        Me.RadioButton439.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton439.Name = "RadioButton439"
        Me.RadioButton439.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton439.TabIndex = 0
        Me.RadioButton439.TabStop = True
        Me.RadioButton439.Tag = "詳細_保健施設_リハビリテーション提供体制,varchar,50,1.リハビリテーション指導管理"
        Me.RadioButton439.Text = "1.リハビリテーション指導管理"
        Me.RadioButton439.UseVisualStyleBackColor = True
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(16, 388)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(129, 12)
        Me.Label224.TabIndex = 98
        Me.Label224.Text = "リハビリテーション提供体制"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(16, 370)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(113, 12)
        Me.Label202.TabIndex = 96
        Me.Label202.Text = "特別療養費加算項目"
        '
        'Panel128
        '
        Me.Panel128.Controls.Add(Me.RadioButton432)
        Me.Panel128.Controls.Add(Me.RadioButton433)
        Me.Panel128.Location = New System.Drawing.Point(202, 343)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(298, 20)
        Me.Panel128.TabIndex = 95
        '
        'RadioButton432
        '
        Me.RadioButton432.AutoSize = True
        Me.RadioButton432.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton432.Name = "RadioButton432"
        Me.RadioButton432.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton432.TabIndex = 1
        Me.RadioButton432.TabStop = True
        Me.RadioButton432.Tag = "詳細_保健施設_ターミナルケア体制,varchar,50,2.あり"
        Me.RadioButton432.Text = "2.あり"
        Me.RadioButton432.UseVisualStyleBackColor = True
        '
        'RadioButton433
        '
        Me.RadioButton433.AutoSize = True
        Me.RadioButton433.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton433.Name = "RadioButton433"
        Me.RadioButton433.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton433.TabIndex = 0
        Me.RadioButton433.TabStop = True
        Me.RadioButton433.Tag = "詳細_保健施設_ターミナルケア体制,varchar,50,1.なし"
        Me.RadioButton433.Text = "1.なし"
        Me.RadioButton433.UseVisualStyleBackColor = True
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(16, 349)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(92, 12)
        Me.Label201.TabIndex = 94
        Me.Label201.Text = "ターミナルケア体制"
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.RadioButton430)
        Me.Panel66.Controls.Add(Me.RadioButton431)
        Me.Panel66.Location = New System.Drawing.Point(202, 122)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(297, 20)
        Me.Panel66.TabIndex = 93
        '
        'RadioButton430
        '
        Me.RadioButton430.AutoSize = True
        Me.RadioButton430.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton430.Name = "RadioButton430"
        Me.RadioButton430.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton430.TabIndex = 1
        Me.RadioButton430.TabStop = True
        Me.RadioButton430.Tag = "詳細_保健施設_療養食加算,varchar,50,2.あり"
        Me.RadioButton430.Text = "2.あり"
        Me.RadioButton430.UseVisualStyleBackColor = True
        '
        'RadioButton431
        '
        Me.RadioButton431.AutoSize = True
        Me.RadioButton431.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton431.Name = "RadioButton431"
        Me.RadioButton431.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton431.TabIndex = 0
        Me.RadioButton431.TabStop = True
        Me.RadioButton431.Tag = "詳細_保健施設_療養食加算,varchar,50,1.なし"
        Me.RadioButton431.Text = "1.なし"
        Me.RadioButton431.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(16, 127)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(65, 12)
        Me.Label154.TabIndex = 92
        Me.Label154.Text = "療養食加算"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(16, 429)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(138, 12)
        Me.Label97.TabIndex = 88
        Me.Label97.Text = "サービス提供体制強化加算"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.RadioButton156)
        Me.Panel55.Controls.Add(Me.RadioButton194)
        Me.Panel55.Location = New System.Drawing.Point(202, 162)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(297, 20)
        Me.Panel55.TabIndex = 87
        '
        'RadioButton156
        '
        Me.RadioButton156.AutoSize = True
        Me.RadioButton156.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton156.Name = "RadioButton156"
        Me.RadioButton156.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton156.TabIndex = 1
        Me.RadioButton156.TabStop = True
        Me.RadioButton156.Tag = "詳細_保健施設_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton156.Text = "2.あり"
        Me.RadioButton156.UseVisualStyleBackColor = True
        '
        'RadioButton194
        '
        Me.RadioButton194.AutoSize = True
        Me.RadioButton194.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton194.Name = "RadioButton194"
        Me.RadioButton194.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton194.TabIndex = 0
        Me.RadioButton194.TabStop = True
        Me.RadioButton194.Tag = "詳細_保健施設_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton194.Text = "1.なし"
        Me.RadioButton194.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(16, 167)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(161, 12)
        Me.Label96.TabIndex = 86
        Me.Label96.Text = "若年性認知症入所者受入加算"
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.RadioButton191)
        Me.Panel54.Controls.Add(Me.RadioButton192)
        Me.Panel54.Location = New System.Drawing.Point(202, 263)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(298, 20)
        Me.Panel54.TabIndex = 85
        '
        'RadioButton191
        '
        Me.RadioButton191.AutoSize = True
        Me.RadioButton191.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton191.Name = "RadioButton191"
        Me.RadioButton191.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton191.TabIndex = 1
        Me.RadioButton191.TabStop = True
        Me.RadioButton191.Tag = "詳細_保健施設_栄養マネジメント体制,varchar,50,2.あり"
        Me.RadioButton191.Text = "2.あり"
        Me.RadioButton191.UseVisualStyleBackColor = True
        '
        'RadioButton192
        '
        Me.RadioButton192.AutoSize = True
        Me.RadioButton192.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton192.Name = "RadioButton192"
        Me.RadioButton192.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton192.TabIndex = 0
        Me.RadioButton192.TabStop = True
        Me.RadioButton192.Tag = "詳細_保健施設_栄養マネジメント体制,varchar,50,1.なし"
        Me.RadioButton192.Text = "1.なし"
        Me.RadioButton192.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(16, 267)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(107, 12)
        Me.Label95.TabIndex = 84
        Me.Label95.Text = "栄養マネジメント体制"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.RadioButton193)
        Me.Panel24.Controls.Add(Me.RadioButton160)
        Me.Panel24.Controls.Add(Me.RadioButton189)
        Me.Panel24.Location = New System.Drawing.Point(202, 223)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(298, 20)
        Me.Panel24.TabIndex = 83
        '
        'RadioButton193
        '
        Me.RadioButton193.AutoSize = True
        Me.RadioButton193.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton193.Name = "RadioButton193"
        Me.RadioButton193.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton193.TabIndex = 2
        Me.RadioButton193.TabStop = True
        Me.RadioButton193.Tag = "詳細_保健施設_認知症ケア加算体制,varchar,50,3.加算Ⅱ"
        Me.RadioButton193.Text = "3.加算Ⅱ"
        Me.RadioButton193.UseVisualStyleBackColor = True
        '
        'RadioButton160
        '
        Me.RadioButton160.AutoSize = True
        Me.RadioButton160.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton160.Name = "RadioButton160"
        Me.RadioButton160.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton160.TabIndex = 1
        Me.RadioButton160.TabStop = True
        Me.RadioButton160.Tag = "詳細_保健施設_認知症ケア加算体制,varchar,50,2.加算Ⅰ"
        Me.RadioButton160.Text = "2.加算Ⅰ"
        Me.RadioButton160.UseVisualStyleBackColor = True
        '
        'RadioButton189
        '
        Me.RadioButton189.AutoSize = True
        Me.RadioButton189.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton189.Name = "RadioButton189"
        Me.RadioButton189.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton189.TabIndex = 0
        Me.RadioButton189.TabStop = True
        Me.RadioButton189.Tag = "詳細_保健施設_認知症ケア加算体制,varchar,50,1.なし"
        Me.RadioButton189.Text = "1.なし"
        Me.RadioButton189.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(16, 228)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(107, 12)
        Me.Label42.TabIndex = 82
        Me.Label42.Text = "認知症専門ケア加算"
        '
        'Panel136
        '
        Me.Panel136.Controls.Add(Me.RadioButton103)
        Me.Panel136.Controls.Add(Me.RadioButton104)
        Me.Panel136.Location = New System.Drawing.Point(202, 303)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(298, 20)
        Me.Panel136.TabIndex = 81
        '
        'RadioButton103
        '
        Me.RadioButton103.AutoSize = True
        Me.RadioButton103.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton103.Name = "RadioButton103"
        Me.RadioButton103.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton103.TabIndex = 1
        Me.RadioButton103.TabStop = True
        Me.RadioButton103.Tag = "詳細_保健施設_療養体制維持特別加算,varchar,50,2.あり"
        Me.RadioButton103.Text = "2.あり"
        Me.RadioButton103.UseVisualStyleBackColor = True
        '
        'RadioButton104
        '
        Me.RadioButton104.AutoSize = True
        Me.RadioButton104.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton104.TabIndex = 0
        Me.RadioButton104.TabStop = True
        Me.RadioButton104.Tag = "詳細_保健施設_療養体制維持特別加算,varchar,50,1.なし"
        Me.RadioButton104.Text = "1.なし"
        Me.RadioButton104.UseVisualStyleBackColor = True
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(16, 308)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(137, 12)
        Me.Label232.TabIndex = 80
        Me.Label232.Text = "療養体制維持特別加算Ⅰ"
        '
        'Panel137
        '
        Me.Panel137.Controls.Add(Me.RadioButton105)
        Me.Panel137.Controls.Add(Me.RadioButton108)
        Me.Panel137.Location = New System.Drawing.Point(202, 283)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(298, 20)
        Me.Panel137.TabIndex = 79
        '
        'RadioButton105
        '
        Me.RadioButton105.AutoSize = True
        Me.RadioButton105.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton105.TabIndex = 1
        Me.RadioButton105.TabStop = True
        Me.RadioButton105.Tag = "詳細_保健施設_身体拘束廃止取組の有無,varchar,50,2.基準型"
        Me.RadioButton105.Text = "2.基準型"
        Me.RadioButton105.UseVisualStyleBackColor = True
        '
        'RadioButton108
        '
        Me.RadioButton108.AutoSize = True
        Me.RadioButton108.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton108.TabIndex = 0
        Me.RadioButton108.TabStop = True
        Me.RadioButton108.Tag = "詳細_保健施設_身体拘束廃止取組の有無,varchar,50,1.減算型"
        Me.RadioButton108.Text = "1.減算型"
        Me.RadioButton108.UseVisualStyleBackColor = True
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(16, 288)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(135, 12)
        Me.Label233.TabIndex = 78
        Me.Label233.Text = "身体拘束廃止取組の有無"
        '
        'Panel138
        '
        Me.Panel138.Controls.Add(Me.RadioButton109)
        Me.Panel138.Controls.Add(Me.RadioButton110)
        Me.Panel138.Location = New System.Drawing.Point(202, 203)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(298, 20)
        Me.Panel138.TabIndex = 77
        '
        'RadioButton109
        '
        Me.RadioButton109.AutoSize = True
        Me.RadioButton109.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton109.TabIndex = 1
        Me.RadioButton109.TabStop = True
        Me.RadioButton109.Tag = "詳細_保健施設_認知症ケア加算,varchar,50,2.あり"
        Me.RadioButton109.Text = "2.あり"
        Me.RadioButton109.UseVisualStyleBackColor = True
        '
        'RadioButton110
        '
        Me.RadioButton110.AutoSize = True
        Me.RadioButton110.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton110.TabIndex = 0
        Me.RadioButton110.TabStop = True
        Me.RadioButton110.Tag = "詳細_保健施設_認知症ケア加算,varchar,50,1.なし"
        Me.RadioButton110.Text = "1.なし"
        Me.RadioButton110.UseVisualStyleBackColor = True
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(16, 208)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(83, 12)
        Me.Label234.TabIndex = 76
        Me.Label234.Text = "認知症ケア加算"
        '
        'Panel143
        '
        Me.Panel143.Controls.Add(Me.RadioButton149)
        Me.Panel143.Controls.Add(Me.RadioButton150)
        Me.Panel143.Location = New System.Drawing.Point(202, 102)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(297, 20)
        Me.Panel143.TabIndex = 59
        '
        'RadioButton149
        '
        Me.RadioButton149.AutoSize = True
        Me.RadioButton149.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton149.Name = "RadioButton149"
        Me.RadioButton149.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton149.TabIndex = 1
        Me.RadioButton149.TabStop = True
        Me.RadioButton149.Tag = "詳細_保健施設_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton149.Text = "2.対応可"
        Me.RadioButton149.UseVisualStyleBackColor = True
        '
        'RadioButton150
        '
        Me.RadioButton150.AutoSize = True
        Me.RadioButton150.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton150.Name = "RadioButton150"
        Me.RadioButton150.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton150.TabIndex = 0
        Me.RadioButton150.TabStop = True
        Me.RadioButton150.Tag = "詳細_保健施設_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton150.Text = "1.対応不可"
        Me.RadioButton150.UseVisualStyleBackColor = True
        '
        'Panel145
        '
        Me.Panel145.Controls.Add(Me.RadioButton164)
        Me.Panel145.Controls.Add(Me.RadioButton165)
        Me.Panel145.Location = New System.Drawing.Point(202, 142)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(298, 20)
        Me.Panel145.TabIndex = 56
        '
        'RadioButton164
        '
        Me.RadioButton164.AutoSize = True
        Me.RadioButton164.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton164.Name = "RadioButton164"
        Me.RadioButton164.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton164.TabIndex = 1
        Me.RadioButton164.TabStop = True
        Me.RadioButton164.Tag = "詳細_保健施設_夜勤職員配置加算,varchar,50,2.あり"
        Me.RadioButton164.Text = "2.あり"
        Me.RadioButton164.UseVisualStyleBackColor = True
        '
        'RadioButton165
        '
        Me.RadioButton165.AutoSize = True
        Me.RadioButton165.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton165.Name = "RadioButton165"
        Me.RadioButton165.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton165.TabIndex = 0
        Me.RadioButton165.TabStop = True
        Me.RadioButton165.Tag = "詳細_保健施設_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton165.Text = "1.なし"
        Me.RadioButton165.UseVisualStyleBackColor = True
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(16, 107)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(81, 12)
        Me.Label239.TabIndex = 54
        Me.Label239.Text = "ユニットケア体制"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(16, 147)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(101, 12)
        Me.Label241.TabIndex = 51
        Me.Label241.Text = "夜勤職員配置加算"
        '
        'Panel147
        '
        Me.Panel147.Controls.Add(Me.RadioButton429)
        Me.Panel147.Controls.Add(Me.RadioButton362)
        Me.Panel147.Controls.Add(Me.RadioButton361)
        Me.Panel147.Controls.Add(Me.RadioButton360)
        Me.Panel147.Controls.Add(Me.RadioButton230)
        Me.Panel147.Controls.Add(Me.RadioButton236)
        Me.Panel147.Controls.Add(Me.RadioButton237)
        Me.Panel147.Controls.Add(Me.RadioButton335)
        Me.Panel147.Location = New System.Drawing.Point(202, 35)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(298, 66)
        Me.Panel147.TabIndex = 49
        '
        'RadioButton429
        '
        Me.RadioButton429.AutoSize = True
        Me.RadioButton429.Location = New System.Drawing.Point(191, 44)
        Me.RadioButton429.Name = "RadioButton429"
        Me.RadioButton429.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton429.TabIndex = 7
        Me.RadioButton429.TabStop = True
    End Sub

End Class
