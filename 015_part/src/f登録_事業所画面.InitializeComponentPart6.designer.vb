Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'RadioButton426
        '
        Me.RadioButton426.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton426.TabIndex = 4
        Me.RadioButton426.TabStop = True
        Me.RadioButton426.Tag = "詳細_介護医療院_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton426.Text = "4.加算Ⅲ"
        Me.RadioButton426.UseVisualStyleBackColor = True
        '
        'RadioButton427
        '
        Me.RadioButton427.AutoSize = True
        Me.RadioButton427.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton427.Name = "RadioButton427"
        Me.RadioButton427.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton427.TabIndex = 3
        Me.RadioButton427.TabStop = True
        Me.RadioButton427.Tag = "詳細_介護医療院_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton427.Text = "3.加算Ⅱ"
        Me.RadioButton427.UseVisualStyleBackColor = True
        '
        'RadioButton428
        '
        Me.RadioButton428.AutoSize = True
        Me.RadioButton428.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton428.Name = "RadioButton428"
        Me.RadioButton428.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton428.TabIndex = 2
        Me.RadioButton428.TabStop = True
        Me.RadioButton428.Tag = "詳細_介護医療院_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton428.Text = "2.加算Ⅰロ"
        Me.RadioButton428.UseVisualStyleBackColor = True
        '
        'RadioButton491
        '
        Me.RadioButton491.AutoSize = True
        Me.RadioButton491.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton491.Name = "RadioButton491"
        Me.RadioButton491.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton491.TabIndex = 0
        Me.RadioButton491.TabStop = True
        Me.RadioButton491.Tag = "詳細_介護医療院_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton491.Text = "1.なし"
        Me.RadioButton491.UseVisualStyleBackColor = True
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(16, 440)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(125, 12)
        Me.Label128.TabIndex = 35
        Me.Label128.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel116
        '
        Me.Panel116.Controls.Add(Me.RadioButton497)
        Me.Panel116.Controls.Add(Me.RadioButton498)
        Me.Panel116.Location = New System.Drawing.Point(202, 155)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(300, 20)
        Me.Panel116.TabIndex = 13
        '
        'RadioButton497
        '
        Me.RadioButton497.AutoSize = True
        Me.RadioButton497.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton497.Name = "RadioButton497"
        Me.RadioButton497.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton497.TabIndex = 1
        Me.RadioButton497.TabStop = True
        Me.RadioButton497.Tag = "詳細_介護医療院_療養環境基準_療養室,varchar,50,2.減算型"
        Me.RadioButton497.Text = "2.減算型"
        Me.RadioButton497.UseVisualStyleBackColor = True
        '
        'RadioButton498
        '
        Me.RadioButton498.AutoSize = True
        Me.RadioButton498.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton498.Name = "RadioButton498"
        Me.RadioButton498.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton498.TabIndex = 0
        Me.RadioButton498.TabStop = True
        Me.RadioButton498.Tag = "詳細_介護医療院_療養環境基準_療養室,varchar,50,1.基準型"
        Me.RadioButton498.Text = "1.基準型"
        Me.RadioButton498.UseVisualStyleBackColor = True
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(16, 160)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(125, 12)
        Me.Label129.TabIndex = 12
        Me.Label129.Text = "療養環境基準（療養室）"
        '
        'Panel117
        '
        Me.Panel117.Controls.Add(Me.RadioButton509)
        Me.Panel117.Controls.Add(Me.RadioButton511)
        Me.Panel117.Controls.Add(Me.RadioButton512)
        Me.Panel117.Location = New System.Drawing.Point(202, 355)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(300, 20)
        Me.Panel117.TabIndex = 28
        '
        'RadioButton509
        '
        Me.RadioButton509.AutoSize = True
        Me.RadioButton509.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton509.Name = "RadioButton509"
        Me.RadioButton509.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton509.TabIndex = 2
        Me.RadioButton509.TabStop = True
        Me.RadioButton509.Tag = "詳細_介護医療院_重度認知症疾患療養体制加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton509.Text = "3.加算Ⅱ"
        Me.RadioButton509.UseVisualStyleBackColor = True
        '
        'RadioButton511
        '
        Me.RadioButton511.AutoSize = True
        Me.RadioButton511.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton511.Name = "RadioButton511"
        Me.RadioButton511.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton511.TabIndex = 1
        Me.RadioButton511.TabStop = True
        Me.RadioButton511.Tag = "詳細_介護医療院_重度認知症疾患療養体制加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton511.Text = "2.加算Ⅰ"
        Me.RadioButton511.UseVisualStyleBackColor = True
        '
        'RadioButton512
        '
        Me.RadioButton512.AutoSize = True
        Me.RadioButton512.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton512.Name = "RadioButton512"
        Me.RadioButton512.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton512.TabIndex = 0
        Me.RadioButton512.TabStop = True
        Me.RadioButton512.Tag = "詳細_介護医療院_重度認知症疾患療養体制加算,varchar,50,1.なし"
        Me.RadioButton512.Text = "1.なし"
        Me.RadioButton512.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(16, 360)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(161, 12)
        Me.Label130.TabIndex = 27
        Me.Label130.Text = "重度認知症疾患療養体制加算"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(16, 340)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(107, 12)
        Me.Label131.TabIndex = 25
        Me.Label131.Text = "認知症専門ケア加算"
        '
        'Panel118
        '
        Me.Panel118.Controls.Add(Me.RadioButton546)
        Me.Panel118.Controls.Add(Me.RadioButton548)
        Me.Panel118.Location = New System.Drawing.Point(202, 375)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(160, 20)
        Me.Panel118.TabIndex = 30
        '
        'RadioButton546
        '
        Me.RadioButton546.AutoSize = True
        Me.RadioButton546.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton546.Name = "RadioButton546"
        Me.RadioButton546.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton546.TabIndex = 1
        Me.RadioButton546.TabStop = True
        Me.RadioButton546.Tag = "詳細_介護医療院_移行定着支援加算,varchar,50,2.あり"
        Me.RadioButton546.Text = "2.あり"
        Me.RadioButton546.UseVisualStyleBackColor = True
        '
        'RadioButton548
        '
        Me.RadioButton548.AutoSize = True
        Me.RadioButton548.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton548.Name = "RadioButton548"
        Me.RadioButton548.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton548.TabIndex = 0
        Me.RadioButton548.TabStop = True
        Me.RadioButton548.Tag = "詳細_介護医療院_移行定着支援加算,varchar,50,1.なし"
        Me.RadioButton548.Text = "1.なし"
        Me.RadioButton548.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(16, 380)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(101, 12)
        Me.Label132.TabIndex = 29
        Me.Label132.Text = "移行定着支援加算"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(16, 400)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(138, 12)
        Me.Label134.TabIndex = 33
        Me.Label134.Text = "サービス提供体制強化加算"
        '
        'Panel154
        '
        Me.Panel154.Controls.Add(Me.RadioButton690)
        Me.Panel154.Controls.Add(Me.RadioButton693)
        Me.Panel154.Location = New System.Drawing.Point(202, 135)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(300, 20)
        Me.Panel154.TabIndex = 11
        '
        'RadioButton690
        '
        Me.RadioButton690.AutoSize = True
        Me.RadioButton690.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton690.Name = "RadioButton690"
        Me.RadioButton690.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton690.TabIndex = 1
        Me.RadioButton690.TabStop = True
        Me.RadioButton690.Tag = "詳細_介護医療院_療養環境基準_廊下,varchar,50,2.減算型"
        Me.RadioButton690.Text = "2.減算型"
        Me.RadioButton690.UseVisualStyleBackColor = True
        '
        'RadioButton693
        '
        Me.RadioButton693.AutoSize = True
        Me.RadioButton693.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton693.Name = "RadioButton693"
        Me.RadioButton693.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton693.TabIndex = 0
        Me.RadioButton693.TabStop = True
        Me.RadioButton693.Tag = "詳細_介護医療院_療養環境基準_廊下,varchar,50,1.基準型"
        Me.RadioButton693.Text = "1.基準型"
        Me.RadioButton693.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(16, 140)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(113, 12)
        Me.Label135.TabIndex = 10
        Me.Label135.Text = "療養環境基準（廊下）"
        '
        'Panel155
        '
        Me.Panel155.Controls.Add(Me.RadioButton866)
        Me.Panel155.Controls.Add(Me.RadioButton508)
        Me.Panel155.Controls.Add(Me.RadioButton696)
        Me.Panel155.Controls.Add(Me.RadioButton697)
        Me.Panel155.Location = New System.Drawing.Point(202, 235)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(300, 40)
        Me.Panel155.TabIndex = 21
        '
        'RadioButton866
        '
        Me.RadioButton866.AutoSize = True
        Me.RadioButton866.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton866.Name = "RadioButton866"
        Me.RadioButton866.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton866.TabIndex = 3
        Me.RadioButton866.TabStop = True
        Me.RadioButton866.Tag = "詳細_介護医療院_特別診療費項目,varchar,50,4.なし"
        Me.RadioButton866.Text = "4.なし"
        Me.RadioButton866.UseVisualStyleBackColor = True
        '
        'RadioButton508
        '
        Me.RadioButton508.AutoSize = True
        Me.RadioButton508.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton508.Name = "RadioButton508"
        Me.RadioButton508.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton508.TabIndex = 2
        Me.RadioButton508.TabStop = True
        Me.RadioButton508.Tag = "詳細_介護医療院_特別診療費項目,varchar,50,3.集団コミュニケーション療法"
        Me.RadioButton508.Text = "3.集団コミュニケーション療法"
        Me.RadioButton508.UseVisualStyleBackColor = True
        '
        'RadioButton696
        '
        Me.RadioButton696.AutoSize = True
        Me.RadioButton696.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton696.Name = "RadioButton696"
        Me.RadioButton696.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton696.TabIndex = 1
        Me.RadioButton696.TabStop = True
        Me.RadioButton696.Tag = "詳細_介護医療院_特別診療費項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton696.Text = "2.薬剤管理指導"
        Me.RadioButton696.UseVisualStyleBackColor = True
        '
        'RadioButton697
        '
        Me.RadioButton697.AutoSize = True
        Me.RadioButton697.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton697.Name = "RadioButton697"
        Me.RadioButton697.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton697.TabIndex = 0
        Me.RadioButton697.TabStop = True
        Me.RadioButton697.Tag = "詳細_介護医療院_特別診療費項目,varchar,50,1.重症皮膚潰瘍管理指導"
        Me.RadioButton697.Text = "1.重症皮膚潰瘍管理指導"
        Me.RadioButton697.UseVisualStyleBackColor = True
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(16, 240)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(89, 12)
        Me.Label136.TabIndex = 20
        Me.Label136.Text = "特別診療費項目"
        '
        'Panel156
        '
        Me.Panel156.Controls.Add(Me.RadioButton744)
        Me.Panel156.Controls.Add(Me.RadioButton745)
        Me.Panel156.Location = New System.Drawing.Point(202, 195)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(300, 20)
        Me.Panel156.TabIndex = 17
        '
        'RadioButton744
        '
        Me.RadioButton744.AutoSize = True
        Me.RadioButton744.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton744.Name = "RadioButton744"
        Me.RadioButton744.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton744.TabIndex = 1
        Me.RadioButton744.TabStop = True
        Me.RadioButton744.Tag = "詳細_介護医療院_栄養マネジメント体制,varchar,50,2.あり"
        Me.RadioButton744.Text = "2.あり"
        Me.RadioButton744.UseVisualStyleBackColor = True
        '
        'RadioButton745
        '
        Me.RadioButton745.AutoSize = True
        Me.RadioButton745.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton745.Name = "RadioButton745"
        Me.RadioButton745.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton745.TabIndex = 0
        Me.RadioButton745.TabStop = True
        Me.RadioButton745.Tag = "詳細_介護医療院_栄養マネジメント体制,varchar,50,1.なし"
        Me.RadioButton745.Text = "1.なし"
        Me.RadioButton745.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(16, 200)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(107, 12)
        Me.Label137.TabIndex = 16
        Me.Label137.Text = "栄養マネジメント体制"
        '
        'Panel158
        '
        Me.Panel158.Controls.Add(Me.RadioButton499)
        Me.Panel158.Controls.Add(Me.RadioButton407)
        Me.Panel158.Controls.Add(Me.RadioButton371)
        Me.Panel158.Controls.Add(Me.RadioButton369)
        Me.Panel158.Controls.Add(Me.RadioButton750)
        Me.Panel158.Controls.Add(Me.RadioButton751)
        Me.Panel158.Location = New System.Drawing.Point(202, 275)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(300, 40)
        Me.Panel158.TabIndex = 22
        '
        'RadioButton499
        '
        Me.RadioButton499.AutoSize = True
        Me.RadioButton499.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton499.Name = "RadioButton499"
        Me.RadioButton499.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton499.TabIndex = 5
        Me.RadioButton499.TabStop = True
        Me.RadioButton499.Tag = "詳細_介護医療院_リハビリ提供体制,varchar,50,7.なし"
        Me.RadioButton499.Text = "7.なし"
        Me.RadioButton499.UseVisualStyleBackColor = True
        '
        'RadioButton407
        '
        Me.RadioButton407.AutoSize = True
        Me.RadioButton407.Location = New System.Drawing.Point(124, 20)
        Me.RadioButton407.Name = "RadioButton407"
        Me.RadioButton407.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton407.TabIndex = 4
        Me.RadioButton407.TabStop = True
        Me.RadioButton407.Tag = "詳細_介護医療院_リハビリ提供体制,varchar,50,6.その他"
        Me.RadioButton407.Text = "6.その他"
        Me.RadioButton407.UseVisualStyleBackColor = True
        '
        'RadioButton371
        '
        Me.RadioButton371.AutoSize = True
        Me.RadioButton371.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton371.Name = "RadioButton371"
        Me.RadioButton371.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton371.TabIndex = 3
        Me.RadioButton371.TabStop = True
        Me.RadioButton371.Tag = "詳細_介護医療院_リハビリ提供体制,varchar,50,5.精神科作業療法"
        Me.RadioButton371.Text = "5.精神科作業療法"
        Me.RadioButton371.UseVisualStyleBackColor = True
        '
        'RadioButton369
        '
        Me.RadioButton369.AutoSize = True
        Me.RadioButton369.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton369.Name = "RadioButton369"
        Me.RadioButton369.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton369.TabIndex = 2
        Me.RadioButton369.TabStop = True
        Me.RadioButton369.Tag = "詳細_介護医療院_リハビリ提供体制,varchar,50,4.言語聴覚療法"
        Me.RadioButton369.Text = "4.言語聴覚療法"
        Me.RadioButton369.UseVisualStyleBackColor = True
        '
        'RadioButton750
        '
        Me.RadioButton750.AutoSize = True
        Me.RadioButton750.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton750.Name = "RadioButton750"
        Me.RadioButton750.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton750.TabIndex = 1
        Me.RadioButton750.TabStop = True
        Me.RadioButton750.Tag = "詳細_介護医療院_リハビリ提供体制,varchar,50,3.作業療法"
        Me.RadioButton750.Text = "3.作業療法"
        Me.RadioButton750.UseVisualStyleBackColor = True
        '
        'RadioButton751
        '
        Me.RadioButton751.AutoSize = True
        Me.RadioButton751.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton751.Name = "RadioButton751"
        Me.RadioButton751.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton751.TabIndex = 0
        Me.RadioButton751.TabStop = True
        Me.RadioButton751.Tag = "詳細_介護医療院_リハビリ提供体制,varchar,50,2.理学療法Ⅰ"
        Me.RadioButton751.Text = "2.理学療法Ⅰ"
        Me.RadioButton751.UseVisualStyleBackColor = True
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(16, 280)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(116, 12)
        Me.Label139.TabIndex = 21
        Me.Label139.Text = "ﾘﾊﾋﾞﾘﾃｰｼｮﾝ提供体制"
        '
        'Panel159
        '
        Me.Panel159.Controls.Add(Me.RadioButton752)
        Me.Panel159.Controls.Add(Me.RadioButton755)
        Me.Panel159.Location = New System.Drawing.Point(202, 175)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(300, 20)
        Me.Panel159.TabIndex = 15
        '
        'RadioButton752
        '
        Me.RadioButton752.AutoSize = True
        Me.RadioButton752.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton752.Name = "RadioButton752"
        Me.RadioButton752.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton752.TabIndex = 1
        Me.RadioButton752.TabStop = True
        Me.RadioButton752.Tag = "詳細_介護医療院_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton752.Text = "2.あり"
        Me.RadioButton752.UseVisualStyleBackColor = True
        '
        'RadioButton755
        '
        Me.RadioButton755.AutoSize = True
        Me.RadioButton755.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton755.Name = "RadioButton755"
        Me.RadioButton755.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton755.TabIndex = 0
        Me.RadioButton755.TabStop = True
        Me.RadioButton755.Tag = "詳細_介護医療院_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton755.Text = "1.なし"
        Me.RadioButton755.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(16, 180)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(161, 12)
        Me.Label140.TabIndex = 14
        Me.Label140.Text = "若年性認知症入所者受入加算"
        '
        'Panel171
        '
        Me.Panel171.Controls.Add(Me.RadioButton756)
        Me.Panel171.Controls.Add(Me.RadioButton757)
        Me.Panel171.Location = New System.Drawing.Point(202, 95)
        Me.Panel171.Name = "Panel171"
        Me.Panel171.Size = New System.Drawing.Size(300, 20)
        Me.Panel171.TabIndex = 5
        '
        'RadioButton756
        '
        Me.RadioButton756.AutoSize = True
        Me.RadioButton756.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton756.Name = "RadioButton756"
        Me.RadioButton756.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton756.TabIndex = 1
        Me.RadioButton756.TabStop = True
        Me.RadioButton756.Tag = "詳細_介護医療院_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton756.Text = "2.対応可"
        Me.RadioButton756.UseVisualStyleBackColor = True
        '
        'RadioButton757
        '
        Me.RadioButton757.AutoSize = True
        Me.RadioButton757.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton757.Name = "RadioButton757"
        Me.RadioButton757.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton757.TabIndex = 0
        Me.RadioButton757.TabStop = True
        Me.RadioButton757.Tag = "詳細_介護医療院_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton757.Text = "1.対応不可"
        Me.RadioButton757.UseVisualStyleBackColor = True
        '
        'Panel172
        '
        Me.Panel172.Controls.Add(Me.RadioButton758)
        Me.Panel172.Controls.Add(Me.RadioButton761)
        Me.Panel172.Location = New System.Drawing.Point(202, 115)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(300, 20)
        Me.Panel172.TabIndex = 9
        '
        'RadioButton758
        '
        Me.RadioButton758.AutoSize = True
        Me.RadioButton758.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton758.Name = "RadioButton758"
        Me.RadioButton758.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton758.TabIndex = 1
        Me.RadioButton758.TabStop = True
        Me.RadioButton758.Tag = "詳細_介護医療院_身体拘束廃止取組の有無,varchar,50,2.基準型"
        Me.RadioButton758.Text = "2.基準型"
        Me.RadioButton758.UseVisualStyleBackColor = True
        '
        'RadioButton761
        '
        Me.RadioButton761.AutoSize = True
        Me.RadioButton761.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton761.Name = "RadioButton761"
        Me.RadioButton761.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton761.TabIndex = 0
        Me.RadioButton761.TabStop = True
        Me.RadioButton761.Tag = "詳細_介護医療院_身体拘束廃止取組の有無,varchar,50,1.減算型"
        Me.RadioButton761.Text = "1.減算型"
        Me.RadioButton761.UseVisualStyleBackColor = True
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(16, 100)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(81, 12)
        Me.Label141.TabIndex = 4
        Me.Label141.Text = "ユニットケア体制"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(16, 120)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(135, 12)
        Me.Label142.TabIndex = 8
        Me.Label142.Text = "身体拘束廃止取組の有無"
        '
        'Panel173
        '
        Me.Panel173.Controls.Add(Me.RadioButton764)
        Me.Panel173.Controls.Add(Me.RadioButton765)
        Me.Panel173.Controls.Add(Me.RadioButton766)
        Me.Panel173.Controls.Add(Me.RadioButton767)
        Me.Panel173.Controls.Add(Me.RadioButton770)
        Me.Panel173.Controls.Add(Me.RadioButton771)
        Me.Panel173.Location = New System.Drawing.Point(202, 55)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(310, 40)
        Me.Panel173.TabIndex = 3
        '
        'RadioButton764
        '
        Me.RadioButton764.AutoSize = True
        Me.RadioButton764.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton764.Name = "RadioButton764"
        Me.RadioButton764.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton764.TabIndex = 5
        Me.RadioButton764.TabStop = True
        Me.RadioButton764.Tag = "詳細_介護医療院_職員欠員,varchar,50,6.介護支援専門員"
        Me.RadioButton764.Text = "6.介護支援専門員"
        Me.RadioButton764.UseVisualStyleBackColor = True
        '
        'RadioButton765
        '
        Me.RadioButton765.AutoSize = True
        Me.RadioButton765.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton765.Name = "RadioButton765"
        Me.RadioButton765.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton765.TabIndex = 4
        Me.RadioButton765.TabStop = True
        Me.RadioButton765.Tag = "詳細_介護医療院_職員欠員,varchar,50,5.介護職員"
        Me.RadioButton765.Text = "5.介護職員"
        Me.RadioButton765.UseVisualStyleBackColor = True
        '
        'RadioButton766
        '
        Me.RadioButton766.AutoSize = True
        Me.RadioButton766.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton766.Name = "RadioButton766"
        Me.RadioButton766.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton766.TabIndex = 3
        Me.RadioButton766.TabStop = True
        Me.RadioButton766.Tag = "詳細_介護医療院_職員欠員,varchar,50,4.看護職員"
        Me.RadioButton766.Text = "4.看護職員"
        Me.RadioButton766.UseVisualStyleBackColor = True
        '
        'RadioButton767
        '
        Me.RadioButton767.AutoSize = True
        Me.RadioButton767.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton767.Name = "RadioButton767"
        Me.RadioButton767.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton767.TabIndex = 2
        Me.RadioButton767.TabStop = True
        Me.RadioButton767.Tag = "詳細_介護医療院_職員欠員,varchar,50,3.薬剤師"
        Me.RadioButton767.Text = "3.薬剤師"
        Me.RadioButton767.UseVisualStyleBackColor = True
        '
        'RadioButton770
        '
        Me.RadioButton770.AutoSize = True
        Me.RadioButton770.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton770.Name = "RadioButton770"
        Me.RadioButton770.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton770.TabIndex = 1
        Me.RadioButton770.TabStop = True
        Me.RadioButton770.Tag = "詳細_介護医療院_職員欠員,varchar,50,2.医師"
        Me.RadioButton770.Text = "2.医師"
        Me.RadioButton770.UseVisualStyleBackColor = True
        '
        'RadioButton771
        '
        Me.RadioButton771.AutoSize = True
        Me.RadioButton771.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton771.Name = "RadioButton771"
        Me.RadioButton771.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton771.TabIndex = 0
        Me.RadioButton771.TabStop = True
        Me.RadioButton771.Tag = "詳細_介護医療院_職員欠員,varchar,50,1.なし"
        Me.RadioButton771.Text = "1.なし"
        Me.RadioButton771.UseVisualStyleBackColor = True
        '
        'Panel174
        '
        Me.Panel174.Controls.Add(Me.RadioButton698)
        Me.Panel174.Controls.Add(Me.RadioButton689)
        Me.Panel174.Controls.Add(Me.RadioButton549)
        Me.Panel174.Controls.Add(Me.RadioButton492)
        Me.Panel174.Controls.Add(Me.RadioButton772)
        Me.Panel174.Controls.Add(Me.RadioButton773)
        Me.Panel174.Location = New System.Drawing.Point(202, 15)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(300, 40)
        Me.Panel174.TabIndex = 1
        '
        'RadioButton698
        '
        Me.RadioButton698.AutoSize = True
        Me.RadioButton698.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton698.Name = "RadioButton698"
        Me.RadioButton698.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton698.TabIndex = 5
        Me.RadioButton698.Tag = "詳細_介護医療院_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton698.Text = "6.減算型"
        Me.RadioButton698.UseVisualStyleBackColor = True
        '
        'RadioButton689
        '
        Me.RadioButton689.AutoSize = True
        Me.RadioButton689.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton689.Name = "RadioButton689"
        Me.RadioButton689.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton689.TabIndex = 4
        Me.RadioButton689.Tag = "詳細_介護医療院_夜間勤務条件,varchar,25,5.加算型Ⅳ"
        Me.RadioButton689.Text = "5.加算型Ⅳ"
        Me.RadioButton689.UseVisualStyleBackColor = True
        '
        'RadioButton549
        '
        Me.RadioButton549.AutoSize = True
        Me.RadioButton549.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton549.Name = "RadioButton549"
        Me.RadioButton549.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton549.TabIndex = 3
        Me.RadioButton549.Tag = "詳細_介護医療院_夜間勤務条件,varchar,25,7.加算型Ⅲ"
        Me.RadioButton549.Text = "7.加算型Ⅲ"
        Me.RadioButton549.UseVisualStyleBackColor = True
        '
        'RadioButton492
        '
        Me.RadioButton492.AutoSize = True
        Me.RadioButton492.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton492.Name = "RadioButton492"
        Me.RadioButton492.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton492.TabIndex = 2
        Me.RadioButton492.Tag = "詳細_介護医療院_夜間勤務条件,varchar,25,3.加算型Ⅱ"
        Me.RadioButton492.Text = "3.加算型Ⅱ"
        Me.RadioButton492.UseVisualStyleBackColor = True
        '
        'RadioButton772
        '
        Me.RadioButton772.AutoSize = True
        Me.RadioButton772.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton772.Name = "RadioButton772"
        Me.RadioButton772.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton772.TabIndex = 1
        Me.RadioButton772.Tag = "詳細_介護医療院_夜間勤務条件,varchar,25,2.加算型Ⅰ"
        Me.RadioButton772.Text = "2.加算型Ⅰ"
        Me.RadioButton772.UseVisualStyleBackColor = True
        '
        'RadioButton773
        '
        Me.RadioButton773.AutoSize = True
        Me.RadioButton773.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton773.Name = "RadioButton773"
        Me.RadioButton773.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton773.TabIndex = 0
        Me.RadioButton773.Tag = "詳細_介護医療院_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton773.Text = "1.基準型"
        Me.RadioButton773.UseVisualStyleBackColor = True
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(16, 60)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(148, 12)
        Me.Label143.TabIndex = 2
        Me.Label143.Text = "職員の欠員による減算の状況"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(16, 20)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(101, 12)
        Me.Label144.TabIndex = 0
        Me.Label144.Text = "夜間勤務条件基準"
        '
        'grp54_小規模特養
        '
        Me.grp54_小規模特養.Controls.Add(Me.GroupBox94)
        Me.grp54_小規模特養.Controls.Add(Me.GroupBox32)
        Me.grp54_小規模特養.Controls.Add(Me.GroupBox72)
        Me.grp54_小規模特養.Controls.Add(Me.GroupBox9)
        Me.grp54_小規模特養.Controls.Add(Me.GroupBox10)
        Me.grp54_小規模特養.Controls.Add(Me.GroupBox29)
        Me.grp54_小規模特養.Location = New System.Drawing.Point(6, 4225)
        Me.grp54_小規模特養.Name = "grp54_小規模特養"
        Me.grp54_小規模特養.Size = New System.Drawing.Size(915, 666)
        Me.grp54_小規模特養.TabIndex = 140
        Me.grp54_小規模特養.TabStop = False
        Me.grp54_小規模特養.Text = "54.地域密着型介護老人福祉施設入所者生活介護"
        '
        'GroupBox94
        '
        Me.GroupBox94.Controls.Add(Me.MyDate2)
        Me.GroupBox94.Location = New System.Drawing.Point(8, 268)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Size = New System.Drawing.Size(172, 62)
        Me.GroupBox94.TabIndex = 209
        Me.GroupBox94.TabStop = False
        Me.GroupBox94.Text = "多床室設置基準日"
        '
        'MyDate2
        '
        '
        '
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(13, 24)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 209
        Me.MyDate2.Tag = "詳細_小規模特養_多床室設置基準日,datetime"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.RadioButton81)
        Me.GroupBox32.Controls.Add(Me.RadioButton82)
        Me.GroupBox32.Controls.Add(Me.RadioButton84)
        Me.GroupBox32.Location = New System.Drawing.Point(6, 107)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(296, 85)
        Me.GroupBox32.TabIndex = 206
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.Location = New System.Drawing.Point(5, 62)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(289, 16)
        Me.RadioButton81.TabIndex = 10
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "詳細_小規模特養_施設区分_ユニット型,varchar,50,4.ユニット型サテライト型地域密着型介護福祉施設"
        Me.RadioButton81.Text = "4.サテライト型ユニット型地域密着型介護老人福祉施設"
        Me.RadioButton81.UseVisualStyleBackColor = True
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.Checked = True
        Me.RadioButton82.Location = New System.Drawing.Point(5, 41)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(233, 16)
        Me.RadioButton82.TabIndex = 9
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "詳細_小規模特養_施設区分_ユニット型,varchar,50,3.ユニット型地域密着型介護福祉施設"
        Me.RadioButton82.Text = "3.ユニット型地域密着型介護老人福祉施設"
        Me.RadioButton82.UseVisualStyleBackColor = True
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(5, 20)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton84.TabIndex = 0
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "詳細_小規模特養_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton84.Text = "なし"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.Panel254)
        Me.GroupBox72.Controls.Add(Me.Panel202)
        Me.GroupBox72.Controls.Add(Me.Label365)
        Me.GroupBox72.Controls.Add(Me.Label317)
        Me.GroupBox72.Location = New System.Drawing.Point(291, 576)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(616, 84)
        Me.GroupBox72.TabIndex = 205
        Me.GroupBox72.TabStop = False
        Me.GroupBox72.Text = "その他"
        '
        'Panel254
        '
        Me.Panel254.Controls.Add(Me.RadioButton759)
        Me.Panel254.Controls.Add(Me.RadioButton760)
        Me.Panel254.Location = New System.Drawing.Point(181, 21)
        Me.Panel254.Name = "Panel254"
        Me.Panel254.Size = New System.Drawing.Size(297, 20)
        Me.Panel254.TabIndex = 120
        '
        'RadioButton759
        '
        Me.RadioButton759.AutoSize = True
        Me.RadioButton759.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton759.Name = "RadioButton759"
        Me.RadioButton759.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton759.TabIndex = 1
        Me.RadioButton759.TabStop = True
        Me.RadioButton759.Tag = "詳細_小規模特養_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.RadioButton759.Text = "2.あり"
        Me.RadioButton759.UseVisualStyleBackColor = True
        '
        'RadioButton760
        '
        Me.RadioButton760.AutoSize = True
        Me.RadioButton760.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton760.Name = "RadioButton760"
        Me.RadioButton760.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton760.TabIndex = 0
        Me.RadioButton760.TabStop = True
        Me.RadioButton760.Tag = "詳細_小規模特養_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.RadioButton760.Text = "1.なし"
        Me.RadioButton760.UseVisualStyleBackColor = True
        '
        'Panel202
        '
        Me.Panel202.Controls.Add(Me.RadioButton506)
        Me.Panel202.Controls.Add(Me.RadioButton507)
        Me.Panel202.Location = New System.Drawing.Point(181, 51)
        Me.Panel202.Name = "Panel202"
        Me.Panel202.Size = New System.Drawing.Size(298, 20)
        Me.Panel202.TabIndex = 99
        '
        'RadioButton506
        '
        Me.RadioButton506.AutoSize = True
        Me.RadioButton506.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton506.Name = "RadioButton506"
        Me.RadioButton506.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton506.TabIndex = 1
        Me.RadioButton506.TabStop = True
        Me.RadioButton506.Tag = "詳細_小規模特養_在宅復帰支援機能加算,varchar,50,2.あり"
        Me.RadioButton506.Text = "2.あり"
        Me.RadioButton506.UseVisualStyleBackColor = True
        '
        'RadioButton507
        '
        Me.RadioButton507.AutoSize = True
        Me.RadioButton507.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton507.Name = "RadioButton507"
        Me.RadioButton507.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton507.TabIndex = 0
        Me.RadioButton507.TabStop = True
        Me.RadioButton507.Tag = "詳細_小規模特養_在宅復帰支援機能加算,varchar,50,1.なし"
        Me.RadioButton507.Text = "1.なし"
        Me.RadioButton507.UseVisualStyleBackColor = True
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(17, 26)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(125, 12)
        Me.Label365.TabIndex = 119
        Me.Label365.Text = "口腔衛生管理体制加算"
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(17, 56)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(125, 12)
        Me.Label317.TabIndex = 98
        Me.Label317.Text = "在宅復帰支援機能加算"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton493)
        Me.GroupBox9.Controls.Add(Me.RadioButton494)
        Me.GroupBox9.Location = New System.Drawing.Point(7, 198)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(137, 61)
        Me.GroupBox9.TabIndex = 41
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "人員区分"
        '
        'RadioButton493
        '
        Me.RadioButton493.AutoSize = True
        Me.RadioButton493.Location = New System.Drawing.Point(5, 38)
        Me.RadioButton493.Name = "RadioButton493"
        Me.RadioButton493.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton493.TabIndex = 4
        Me.RadioButton493.Tag = "詳細_小規模特養_人員区分,varchar,50,2.経過的施設"
        Me.RadioButton493.Text = "2.経過的施設"
        Me.RadioButton493.UseVisualStyleBackColor = True
        '
        'RadioButton494
        '
        Me.RadioButton494.AutoSize = True
        Me.RadioButton494.Checked = True
        Me.RadioButton494.Location = New System.Drawing.Point(5, 20)
        Me.RadioButton494.Name = "RadioButton494"
        Me.RadioButton494.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton494.TabIndex = 0
        Me.RadioButton494.TabStop = True
        Me.RadioButton494.Tag = "詳細_小規模特養_人員区分,varchar,50,1.経過的施設以外"
        Me.RadioButton494.Text = "1.経過的施設以外"
        Me.RadioButton494.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton444)
        Me.GroupBox10.Controls.Add(Me.RadioButton445)
        Me.GroupBox10.Controls.Add(Me.RadioButton83)
        Me.GroupBox10.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(297, 81)
        Me.GroupBox10.TabIndex = 40
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "施設等の区分(従来型)"
        '
        'RadioButton444
        '
        Me.RadioButton444.AutoSize = True
        Me.RadioButton444.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton444.Name = "RadioButton444"
        Me.RadioButton444.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton444.TabIndex = 4
        Me.RadioButton444.TabStop = True
        Me.RadioButton444.Tag = "詳細_小規模特養_施設区分,varchar,50,0.なし"
        Me.RadioButton444.Text = "なし"
        Me.RadioButton444.UseVisualStyleBackColor = True
        '
        'RadioButton445
        '
        Me.RadioButton445.AutoSize = True
        Me.RadioButton445.Location = New System.Drawing.Point(6, 39)
        Me.RadioButton445.Name = "RadioButton445"
        Me.RadioButton445.Size = New System.Drawing.Size(187, 16)
        Me.RadioButton445.TabIndex = 0
        Me.RadioButton445.TabStop = True
        Me.RadioButton445.Tag = "詳細_小規模特養_施設区分,varchar,50,1.地域密着型介護福祉施設"
        Me.RadioButton445.Text = "1.地域密着型介護老人福祉施設"
        Me.RadioButton445.UseVisualStyleBackColor = True
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.Location = New System.Drawing.Point(6, 61)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(243, 16)
        Me.RadioButton83.TabIndex = 4
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "詳細_小規模特養_施設区分,varchar,50,2.サテライト型介護福祉施設"
        Me.RadioButton83.Text = "2.サテライト型地域密着型介護老人福祉施設"
        Me.RadioButton83.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Panel91)
        Me.GroupBox29.Controls.Add(Me.Label113)
        Me.GroupBox29.Controls.Add(Me.Panel89)
        Me.GroupBox29.Controls.Add(Me.Label111)
        Me.GroupBox29.Controls.Add(Me.Panel88)
        Me.GroupBox29.Controls.Add(Me.Label110)
        Me.GroupBox29.Controls.Add(Me.Panel87)
        Me.GroupBox29.Controls.Add(Me.Label109)
        Me.GroupBox29.Controls.Add(Me.Panel184)
        Me.GroupBox29.Controls.Add(Me.Panel211)
        Me.GroupBox29.Controls.Add(Me.Label329)
        Me.GroupBox29.Controls.Add(Me.Panel197)
        Me.GroupBox29.Controls.Add(Me.Label312)
        Me.GroupBox29.Controls.Add(Me.Label293)
        Me.GroupBox29.Controls.Add(Me.Panel178)
        Me.GroupBox29.Controls.Add(Me.Panel179)
        Me.GroupBox29.Controls.Add(Me.Label294)
        Me.GroupBox29.Controls.Add(Me.Panel180)
        Me.GroupBox29.Controls.Add(Me.Label295)
        Me.GroupBox29.Controls.Add(Me.Panel181)
        Me.GroupBox29.Controls.Add(Me.Label296)
        Me.GroupBox29.Controls.Add(Me.Panel182)
        Me.GroupBox29.Controls.Add(Me.Label297)
        Me.GroupBox29.Controls.Add(Me.Panel183)
        Me.GroupBox29.Controls.Add(Me.Label298)
        Me.GroupBox29.Controls.Add(Me.Label299)
        Me.GroupBox29.Controls.Add(Me.Panel185)
        Me.GroupBox29.Controls.Add(Me.Label300)
        Me.GroupBox29.Controls.Add(Me.Panel186)
        Me.GroupBox29.Controls.Add(Me.Label301)
        Me.GroupBox29.Controls.Add(Me.Panel187)
        Me.GroupBox29.Controls.Add(Me.Label302)
        Me.GroupBox29.Controls.Add(Me.Panel188)
        Me.GroupBox29.Controls.Add(Me.Label303)
        Me.GroupBox29.Controls.Add(Me.Panel189)
        Me.GroupBox29.Controls.Add(Me.Label304)
        Me.GroupBox29.Controls.Add(Me.Panel190)
        Me.GroupBox29.Controls.Add(Me.Label305)
        Me.GroupBox29.Controls.Add(Me.Panel191)
        Me.GroupBox29.Controls.Add(Me.Label306)
        Me.GroupBox29.Controls.Add(Me.Panel192)
        Me.GroupBox29.Controls.Add(Me.Panel193)
        Me.GroupBox29.Controls.Add(Me.Panel194)
        Me.GroupBox29.Controls.Add(Me.Label307)
        Me.GroupBox29.Controls.Add(Me.Label308)
        Me.GroupBox29.Controls.Add(Me.Label309)
        Me.GroupBox29.Controls.Add(Me.Panel195)
        Me.GroupBox29.Controls.Add(Me.Panel196)
        Me.GroupBox29.Controls.Add(Me.Label310)
        Me.GroupBox29.Controls.Add(Me.Label311)
        Me.GroupBox29.Location = New System.Drawing.Point(303, 19)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(605, 551)
        Me.GroupBox29.TabIndex = 39
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "その他該当する体制等"
        '
        'Panel91
        '
        Me.Panel91.Controls.Add(Me.RadioButton323)
        Me.Panel91.Controls.Add(Me.RadioButton324)
        Me.Panel91.Location = New System.Drawing.Point(180, 176)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(297, 20)
        Me.Panel91.TabIndex = 116
        '
        'RadioButton323
        '
        Me.RadioButton323.AutoSize = True
        Me.RadioButton323.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton323.Name = "RadioButton323"
        Me.RadioButton323.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton323.TabIndex = 1
        Me.RadioButton323.TabStop = True
        Me.RadioButton323.Tag = "詳細_小規模特養_生活機能向上連携加算,varchar,50,2.あり"
        Me.RadioButton323.Text = "2.あり"
        Me.RadioButton323.UseVisualStyleBackColor = True
        '
        'RadioButton324
        '
        Me.RadioButton324.AutoSize = True
        Me.RadioButton324.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton324.Name = "RadioButton324"
        Me.RadioButton324.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton324.TabIndex = 0
        Me.RadioButton324.TabStop = True
        Me.RadioButton324.Tag = "詳細_小規模特養_生活機能向上連携加算,varchar,50,1.なし"
        Me.RadioButton324.Text = "1.なし"
        Me.RadioButton324.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(16, 181)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(125, 12)
        Me.Label113.TabIndex = 115
        Me.Label113.Text = "生活機能向上連携加算"
        '
        'Panel89
        '
        Me.Panel89.Controls.Add(Me.RadioButton315)
        Me.Panel89.Controls.Add(Me.RadioButton316)
        Me.Panel89.Location = New System.Drawing.Point(180, 456)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(298, 20)
        Me.Panel89.TabIndex = 114
        '
        'RadioButton315
        '
        Me.RadioButton315.AutoSize = True
        Me.RadioButton315.Location = New System.Drawing.Point(95, 3)
        Me.RadioButton315.Name = "RadioButton315"
        Me.RadioButton315.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton315.TabIndex = 1
        Me.RadioButton315.TabStop = True
        Me.RadioButton315.Tag = "詳細_小規模特養_褥瘡マネジメント加算,varchar,50,2.あり"
        Me.RadioButton315.Text = "2.あり"
        Me.RadioButton315.UseVisualStyleBackColor = True
        '
        'RadioButton316
        '
        Me.RadioButton316.AutoSize = True
        Me.RadioButton316.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton316.Name = "RadioButton316"
        Me.RadioButton316.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton316.TabIndex = 0
        Me.RadioButton316.TabStop = True
        Me.RadioButton316.Tag = "詳細_小規模特養_褥瘡マネジメント加算,varchar,50,1.なし"
        Me.RadioButton316.Text = "1.なし"
        Me.RadioButton316.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(16, 461)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(107, 12)
        Me.Label111.TabIndex = 113
        Me.Label111.Text = "褥瘡マネジメント加算"
        '
        'Panel88
        '
        Me.Panel88.Controls.Add(Me.RadioButton313)
        Me.Panel88.Controls.Add(Me.RadioButton314)
        Me.Panel88.Location = New System.Drawing.Point(180, 336)
        Me.Panel88.Name = "Panel88"
    End Sub

End Class
