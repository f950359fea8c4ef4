Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Panel224
        '
        Me.Panel224.Size = New System.Drawing.Size(300, 40)
        Me.Panel224.TabIndex = 25
        '
        'RadioButton859
        '
        Me.RadioButton859.AutoSize = True
        Me.RadioButton859.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton859.Name = "RadioButton859"
        Me.RadioButton859.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton859.TabIndex = 1
        Me.RadioButton859.TabStop = True
        Me.RadioButton859.Tag = "詳細_介護予防短期医療院_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton859.Text = "5.加算Ⅰイ"
        Me.RadioButton859.UseVisualStyleBackColor = True
        '
        'RadioButton860
        '
        Me.RadioButton860.AutoSize = True
        Me.RadioButton860.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton860.Name = "RadioButton860"
        Me.RadioButton860.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton860.TabIndex = 4
        Me.RadioButton860.TabStop = True
        Me.RadioButton860.Tag = "詳細_介護予防短期医療院_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton860.Text = "4.加算Ⅲ"
        Me.RadioButton860.UseVisualStyleBackColor = True
        '
        'RadioButton861
        '
        Me.RadioButton861.AutoSize = True
        Me.RadioButton861.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton861.Name = "RadioButton861"
        Me.RadioButton861.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton861.TabIndex = 3
        Me.RadioButton861.TabStop = True
        Me.RadioButton861.Tag = "詳細_介護予防短期医療院_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton861.Text = "3.加算Ⅱ"
        Me.RadioButton861.UseVisualStyleBackColor = True
        '
        'RadioButton862
        '
        Me.RadioButton862.AutoSize = True
        Me.RadioButton862.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton862.Name = "RadioButton862"
        Me.RadioButton862.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton862.TabIndex = 2
        Me.RadioButton862.TabStop = True
        Me.RadioButton862.Tag = "詳細_介護予防短期医療院_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton862.Text = "2.加算Ⅰロ"
        Me.RadioButton862.UseVisualStyleBackColor = True
        '
        'RadioButton863
        '
        Me.RadioButton863.AutoSize = True
        Me.RadioButton863.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton863.Name = "RadioButton863"
        Me.RadioButton863.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton863.TabIndex = 0
        Me.RadioButton863.TabStop = True
        Me.RadioButton863.Tag = "詳細_介護予防短期医療院_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton863.Text = "1.なし"
        Me.RadioButton863.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(16, 360)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(125, 12)
        Me.Label145.TabIndex = 26
        Me.Label145.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel256
        '
        Me.Panel256.Controls.Add(Me.RadioButton864)
        Me.Panel256.Controls.Add(Me.RadioButton865)
        Me.Panel256.Location = New System.Drawing.Point(202, 135)
        Me.Panel256.Name = "Panel256"
        Me.Panel256.Size = New System.Drawing.Size(300, 20)
        Me.Panel256.TabIndex = 9
        '
        'RadioButton864
        '
        Me.RadioButton864.AutoSize = True
        Me.RadioButton864.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton864.Name = "RadioButton864"
        Me.RadioButton864.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton864.TabIndex = 1
        Me.RadioButton864.TabStop = True
        Me.RadioButton864.Tag = "詳細_介護予防短期医療院_療養環境基準_療養室,varchar,50,2.減算型"
        Me.RadioButton864.Text = "2.減算型"
        Me.RadioButton864.UseVisualStyleBackColor = True
        '
        'RadioButton865
        '
        Me.RadioButton865.AutoSize = True
        Me.RadioButton865.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton865.Name = "RadioButton865"
        Me.RadioButton865.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton865.TabIndex = 0
        Me.RadioButton865.TabStop = True
        Me.RadioButton865.Tag = "詳細_介護予防短期医療院_療養環境基準_療養室,varchar,50,1.基準型"
        Me.RadioButton865.Text = "1.基準型"
        Me.RadioButton865.UseVisualStyleBackColor = True
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(16, 140)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(125, 12)
        Me.Label146.TabIndex = 8
        Me.Label146.Text = "療養環境基準（療養室）"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(16, 220)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(107, 12)
        Me.Label163.TabIndex = 16
        Me.Label163.Text = "認知症専門ケア加算"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(16, 320)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(138, 12)
        Me.Label166.TabIndex = 24
        Me.Label166.Text = "サービス提供体制強化加算"
        '
        'Panel261
        '
        Me.Panel261.Controls.Add(Me.RadioButton869)
        Me.Panel261.Controls.Add(Me.RadioButton870)
        Me.Panel261.Location = New System.Drawing.Point(202, 115)
        Me.Panel261.Name = "Panel261"
        Me.Panel261.Size = New System.Drawing.Size(300, 20)
        Me.Panel261.TabIndex = 7
        '
        'RadioButton869
        '
        Me.RadioButton869.AutoSize = True
        Me.RadioButton869.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton869.Name = "RadioButton869"
        Me.RadioButton869.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton869.TabIndex = 1
        Me.RadioButton869.TabStop = True
        Me.RadioButton869.Tag = "詳細_介護予防短期医療院_療養環境基準_廊下,varchar,50,2.減算型"
        Me.RadioButton869.Text = "2.減算型"
        Me.RadioButton869.UseVisualStyleBackColor = True
        '
        'RadioButton870
        '
        Me.RadioButton870.AutoSize = True
        Me.RadioButton870.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton870.Name = "RadioButton870"
        Me.RadioButton870.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton870.TabIndex = 0
        Me.RadioButton870.TabStop = True
        Me.RadioButton870.Tag = "詳細_介護予防短期医療院_療養環境基準_廊下,varchar,50,1.基準型"
        Me.RadioButton870.Text = "1.基準型"
        Me.RadioButton870.UseVisualStyleBackColor = True
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(16, 120)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(113, 12)
        Me.Label167.TabIndex = 6
        Me.Label167.Text = "療養環境基準（廊下）"
        '
        'Panel262
        '
        Me.Panel262.Controls.Add(Me.RadioButton868)
        Me.Panel262.Controls.Add(Me.RadioButton871)
        Me.Panel262.Controls.Add(Me.RadioButton872)
        Me.Panel262.Controls.Add(Me.RadioButton873)
        Me.Panel262.Location = New System.Drawing.Point(202, 235)
        Me.Panel262.Name = "Panel262"
        Me.Panel262.Size = New System.Drawing.Size(300, 40)
        Me.Panel262.TabIndex = 21
        '
        'RadioButton868
        '
        Me.RadioButton868.AutoSize = True
        Me.RadioButton868.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton868.Name = "RadioButton868"
        Me.RadioButton868.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton868.TabIndex = 3
        Me.RadioButton868.TabStop = True
        Me.RadioButton868.Tag = "詳細_介護予防短期医療院_特別診療費項目,varchar,50,4.なし"
        Me.RadioButton868.Text = "4.なし"
        Me.RadioButton868.UseVisualStyleBackColor = True
        '
        'RadioButton871
        '
        Me.RadioButton871.AutoSize = True
        Me.RadioButton871.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton871.Name = "RadioButton871"
        Me.RadioButton871.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton871.TabIndex = 2
        Me.RadioButton871.TabStop = True
        Me.RadioButton871.Tag = "詳細_介護予防短期医療院_特別診療費項目,varchar,50,3.集団コミュニケーション療法"
        Me.RadioButton871.Text = "3.集団コミュニケーション療法"
        Me.RadioButton871.UseVisualStyleBackColor = True
        '
        'RadioButton872
        '
        Me.RadioButton872.AutoSize = True
        Me.RadioButton872.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton872.Name = "RadioButton872"
        Me.RadioButton872.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton872.TabIndex = 1
        Me.RadioButton872.TabStop = True
        Me.RadioButton872.Tag = "詳細_介護予防短期医療院_特別診療費項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton872.Text = "2.薬剤管理指導"
        Me.RadioButton872.UseVisualStyleBackColor = True
        '
        'RadioButton873
        '
        Me.RadioButton873.AutoSize = True
        Me.RadioButton873.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton873.Name = "RadioButton873"
        Me.RadioButton873.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton873.TabIndex = 0
        Me.RadioButton873.TabStop = True
        Me.RadioButton873.Tag = "詳細_介護予防短期医療院_特別診療費項目,varchar,50,1.重症皮膚潰瘍管理指導"
        Me.RadioButton873.Text = "1.重症皮膚潰瘍管理指導"
        Me.RadioButton873.UseVisualStyleBackColor = True
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(16, 240)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(89, 12)
        Me.Label168.TabIndex = 20
        Me.Label168.Text = "特別診療費項目"
        '
        'Panel263
        '
        Me.Panel263.Controls.Add(Me.RadioButton874)
        Me.Panel263.Controls.Add(Me.RadioButton875)
        Me.Panel263.Location = New System.Drawing.Point(202, 175)
        Me.Panel263.Name = "Panel263"
        Me.Panel263.Size = New System.Drawing.Size(300, 20)
        Me.Panel263.TabIndex = 13
        '
        'RadioButton874
        '
        Me.RadioButton874.AutoSize = True
        Me.RadioButton874.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton874.Name = "RadioButton874"
        Me.RadioButton874.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton874.TabIndex = 1
        Me.RadioButton874.TabStop = True
        Me.RadioButton874.Tag = "詳細_介護予防短期医療院_送迎体制,varchar,50,2.対応可"
        Me.RadioButton874.Text = "2.対応可"
        Me.RadioButton874.UseVisualStyleBackColor = True
        '
        'RadioButton875
        '
        Me.RadioButton875.AutoSize = True
        Me.RadioButton875.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton875.Name = "RadioButton875"
        Me.RadioButton875.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton875.TabIndex = 0
        Me.RadioButton875.TabStop = True
        Me.RadioButton875.Tag = "詳細_介護予防短期医療院_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton875.Text = "1.対応不可"
        Me.RadioButton875.UseVisualStyleBackColor = True
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(16, 180)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(53, 12)
        Me.Label169.TabIndex = 12
        Me.Label169.Text = "送迎体制"
        '
        'Panel264
        '
        Me.Panel264.Controls.Add(Me.RadioButton876)
        Me.Panel264.Controls.Add(Me.RadioButton877)
        Me.Panel264.Controls.Add(Me.RadioButton878)
        Me.Panel264.Controls.Add(Me.RadioButton879)
        Me.Panel264.Controls.Add(Me.RadioButton880)
        Me.Panel264.Controls.Add(Me.RadioButton881)
        Me.Panel264.Location = New System.Drawing.Point(202, 275)
        Me.Panel264.Name = "Panel264"
        Me.Panel264.Size = New System.Drawing.Size(300, 40)
        Me.Panel264.TabIndex = 23
        '
        'RadioButton876
        '
        Me.RadioButton876.AutoSize = True
        Me.RadioButton876.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton876.Name = "RadioButton876"
        Me.RadioButton876.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton876.TabIndex = 5
        Me.RadioButton876.TabStop = True
        Me.RadioButton876.Tag = "詳細_介護予防短期医療院_リハビリ提供体制,varchar,50,7.なし"
        Me.RadioButton876.Text = "7.なし"
        Me.RadioButton876.UseVisualStyleBackColor = True
        '
        'RadioButton877
        '
        Me.RadioButton877.AutoSize = True
        Me.RadioButton877.Location = New System.Drawing.Point(124, 20)
        Me.RadioButton877.Name = "RadioButton877"
        Me.RadioButton877.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton877.TabIndex = 4
        Me.RadioButton877.TabStop = True
        Me.RadioButton877.Tag = "詳細_介護予防短期医療院_リハビリ提供体制,varchar,50,6.その他"
        Me.RadioButton877.Text = "6.その他"
        Me.RadioButton877.UseVisualStyleBackColor = True
        '
        'RadioButton878
        '
        Me.RadioButton878.AutoSize = True
        Me.RadioButton878.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton878.Name = "RadioButton878"
        Me.RadioButton878.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton878.TabIndex = 3
        Me.RadioButton878.TabStop = True
        Me.RadioButton878.Tag = "詳細_介護予防短期医療院_リハビリ提供体制,varchar,50,5.精神科作業療法"
        Me.RadioButton878.Text = "5.精神科作業療法"
        Me.RadioButton878.UseVisualStyleBackColor = True
        '
        'RadioButton879
        '
        Me.RadioButton879.AutoSize = True
        Me.RadioButton879.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton879.Name = "RadioButton879"
        Me.RadioButton879.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton879.TabIndex = 2
        Me.RadioButton879.TabStop = True
        Me.RadioButton879.Tag = "詳細_介護予防短期医療院_リハビリ提供体制,varchar,50,4.言語聴覚療法"
        Me.RadioButton879.Text = "4.言語聴覚療法"
        Me.RadioButton879.UseVisualStyleBackColor = True
        '
        'RadioButton880
        '
        Me.RadioButton880.AutoSize = True
        Me.RadioButton880.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton880.Name = "RadioButton880"
        Me.RadioButton880.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton880.TabIndex = 1
        Me.RadioButton880.TabStop = True
        Me.RadioButton880.Tag = "詳細_介護予防短期医療院_リハビリ提供体制,varchar,50,3.作業療法"
        Me.RadioButton880.Text = "3.作業療法"
        Me.RadioButton880.UseVisualStyleBackColor = True
        '
        'RadioButton881
        '
        Me.RadioButton881.AutoSize = True
        Me.RadioButton881.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton881.Name = "RadioButton881"
        Me.RadioButton881.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton881.TabIndex = 0
        Me.RadioButton881.TabStop = True
        Me.RadioButton881.Tag = "詳細_介護予防短期医療院_リハビリ提供体制,varchar,50,2.理学療法Ⅰ"
        Me.RadioButton881.Text = "2.理学療法Ⅰ"
        Me.RadioButton881.UseVisualStyleBackColor = True
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(16, 280)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(116, 12)
        Me.Label170.TabIndex = 22
        Me.Label170.Text = "ﾘﾊﾋﾞﾘﾃｰｼｮﾝ提供体制"
        '
        'Panel265
        '
        Me.Panel265.Controls.Add(Me.RadioButton882)
        Me.Panel265.Controls.Add(Me.RadioButton883)
        Me.Panel265.Location = New System.Drawing.Point(202, 155)
        Me.Panel265.Name = "Panel265"
        Me.Panel265.Size = New System.Drawing.Size(300, 20)
        Me.Panel265.TabIndex = 11
        '
        'RadioButton882
        '
        Me.RadioButton882.AutoSize = True
        Me.RadioButton882.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton882.Name = "RadioButton882"
        Me.RadioButton882.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton882.TabIndex = 1
        Me.RadioButton882.TabStop = True
        Me.RadioButton882.Tag = "詳細_介護予防短期医療院_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton882.Text = "2.あり"
        Me.RadioButton882.UseVisualStyleBackColor = True
        '
        'RadioButton883
        '
        Me.RadioButton883.AutoSize = True
        Me.RadioButton883.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton883.Name = "RadioButton883"
        Me.RadioButton883.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton883.TabIndex = 0
        Me.RadioButton883.TabStop = True
        Me.RadioButton883.Tag = "詳細_介護予防短期医療院_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton883.Text = "1.なし"
        Me.RadioButton883.UseVisualStyleBackColor = True
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(16, 160)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(161, 12)
        Me.Label171.TabIndex = 10
        Me.Label171.Text = "若年性認知症入所者受入加算"
        '
        'Panel266
        '
        Me.Panel266.Controls.Add(Me.RadioButton884)
        Me.Panel266.Controls.Add(Me.RadioButton885)
        Me.Panel266.Location = New System.Drawing.Point(202, 95)
        Me.Panel266.Name = "Panel266"
        Me.Panel266.Size = New System.Drawing.Size(300, 20)
        Me.Panel266.TabIndex = 5
        '
        'RadioButton884
        '
        Me.RadioButton884.AutoSize = True
        Me.RadioButton884.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton884.Name = "RadioButton884"
        Me.RadioButton884.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton884.TabIndex = 1
        Me.RadioButton884.TabStop = True
        Me.RadioButton884.Tag = "詳細_介護予防短期医療院_ユニットケア体制,varchar,50,2.対応可"
        Me.RadioButton884.Text = "2.対応可"
        Me.RadioButton884.UseVisualStyleBackColor = True
        '
        'RadioButton885
        '
        Me.RadioButton885.AutoSize = True
        Me.RadioButton885.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton885.Name = "RadioButton885"
        Me.RadioButton885.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton885.TabIndex = 0
        Me.RadioButton885.TabStop = True
        Me.RadioButton885.Tag = "詳細_介護予防短期医療院_ユニットケア体制,varchar,50,1.対応不可"
        Me.RadioButton885.Text = "1.対応不可"
        Me.RadioButton885.UseVisualStyleBackColor = True
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(16, 100)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(81, 12)
        Me.Label172.TabIndex = 4
        Me.Label172.Text = "ユニットケア体制"
        '
        'Panel267
        '
        Me.Panel267.Controls.Add(Me.RadioButton886)
        Me.Panel267.Controls.Add(Me.RadioButton887)
        Me.Panel267.Controls.Add(Me.RadioButton888)
        Me.Panel267.Controls.Add(Me.RadioButton889)
        Me.Panel267.Controls.Add(Me.RadioButton890)
        Me.Panel267.Location = New System.Drawing.Point(202, 55)
        Me.Panel267.Name = "Panel267"
        Me.Panel267.Size = New System.Drawing.Size(300, 40)
        Me.Panel267.TabIndex = 3
        '
        'RadioButton886
        '
        Me.RadioButton886.AutoSize = True
        Me.RadioButton886.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton886.Name = "RadioButton886"
        Me.RadioButton886.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton886.TabIndex = 4
        Me.RadioButton886.TabStop = True
        Me.RadioButton886.Tag = "詳細_介護予防短期医療院_職員欠員,varchar,50,5.介護職員"
        Me.RadioButton886.Text = "5.介護職員"
        Me.RadioButton886.UseVisualStyleBackColor = True
        '
        'RadioButton887
        '
        Me.RadioButton887.AutoSize = True
        Me.RadioButton887.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton887.Name = "RadioButton887"
        Me.RadioButton887.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton887.TabIndex = 3
        Me.RadioButton887.TabStop = True
        Me.RadioButton887.Tag = "詳細_介護予防短期医療院_職員欠員,varchar,50,4.看護職員"
        Me.RadioButton887.Text = "4.看護職員"
        Me.RadioButton887.UseVisualStyleBackColor = True
        '
        'RadioButton888
        '
        Me.RadioButton888.AutoSize = True
        Me.RadioButton888.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton888.Name = "RadioButton888"
        Me.RadioButton888.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton888.TabIndex = 2
        Me.RadioButton888.TabStop = True
        Me.RadioButton888.Tag = "詳細_介護予防短期医療院_職員欠員,varchar,50,3.薬剤師"
        Me.RadioButton888.Text = "3.薬剤師"
        Me.RadioButton888.UseVisualStyleBackColor = True
        '
        'RadioButton889
        '
        Me.RadioButton889.AutoSize = True
        Me.RadioButton889.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton889.Name = "RadioButton889"
        Me.RadioButton889.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton889.TabIndex = 1
        Me.RadioButton889.TabStop = True
        Me.RadioButton889.Tag = "詳細_介護予防短期医療院_職員欠員,varchar,50,2.医師"
        Me.RadioButton889.Text = "2.医師"
        Me.RadioButton889.UseVisualStyleBackColor = True
        '
        'RadioButton890
        '
        Me.RadioButton890.AutoSize = True
        Me.RadioButton890.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton890.Name = "RadioButton890"
        Me.RadioButton890.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton890.TabIndex = 0
        Me.RadioButton890.TabStop = True
        Me.RadioButton890.Tag = "詳細_介護予防短期医療院_職員欠員,varchar,50,1.なし"
        Me.RadioButton890.Text = "1.なし"
        Me.RadioButton890.UseVisualStyleBackColor = True
        '
        'Panel268
        '
        Me.Panel268.Controls.Add(Me.RadioButton891)
        Me.Panel268.Controls.Add(Me.RadioButton892)
        Me.Panel268.Controls.Add(Me.RadioButton893)
        Me.Panel268.Controls.Add(Me.RadioButton894)
        Me.Panel268.Controls.Add(Me.RadioButton895)
        Me.Panel268.Controls.Add(Me.RadioButton896)
        Me.Panel268.Location = New System.Drawing.Point(202, 15)
        Me.Panel268.Name = "Panel268"
        Me.Panel268.Size = New System.Drawing.Size(300, 40)
        Me.Panel268.TabIndex = 1
        '
        'RadioButton891
        '
        Me.RadioButton891.AutoSize = True
        Me.RadioButton891.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton891.Name = "RadioButton891"
        Me.RadioButton891.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton891.TabIndex = 5
        Me.RadioButton891.Tag = "詳細_介護予防短期医療院_夜間勤務条件,varchar,25,6.減算型"
        Me.RadioButton891.Text = "6.減算型"
        Me.RadioButton891.UseVisualStyleBackColor = True
        '
        'RadioButton892
        '
        Me.RadioButton892.AutoSize = True
        Me.RadioButton892.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton892.Name = "RadioButton892"
        Me.RadioButton892.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton892.TabIndex = 4
        Me.RadioButton892.Tag = "詳細_介護予防短期医療院_夜間勤務条件,varchar,25,5.加算型Ⅳ"
        Me.RadioButton892.Text = "5.加算型Ⅳ"
        Me.RadioButton892.UseVisualStyleBackColor = True
        '
        'RadioButton893
        '
        Me.RadioButton893.AutoSize = True
        Me.RadioButton893.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton893.Name = "RadioButton893"
        Me.RadioButton893.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton893.TabIndex = 3
        Me.RadioButton893.Tag = "詳細_介護予防短期医療院_夜間勤務条件,varchar,25,7.加算型Ⅲ"
        Me.RadioButton893.Text = "7.加算型Ⅲ"
        Me.RadioButton893.UseVisualStyleBackColor = True
        '
        'RadioButton894
        '
        Me.RadioButton894.AutoSize = True
        Me.RadioButton894.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton894.Name = "RadioButton894"
        Me.RadioButton894.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton894.TabIndex = 2
        Me.RadioButton894.Tag = "詳細_介護予防短期医療院_夜間勤務条件,varchar,25,3.加算型Ⅱ"
        Me.RadioButton894.Text = "3.加算型Ⅱ"
        Me.RadioButton894.UseVisualStyleBackColor = True
        '
        'RadioButton895
        '
        Me.RadioButton895.AutoSize = True
        Me.RadioButton895.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton895.Name = "RadioButton895"
        Me.RadioButton895.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton895.TabIndex = 1
        Me.RadioButton895.Tag = "詳細_介護予防短期医療院_夜間勤務条件,varchar,25,2.加算型Ⅰ"
        Me.RadioButton895.Text = "2.加算型Ⅰ"
        Me.RadioButton895.UseVisualStyleBackColor = True
        '
        'RadioButton896
        '
        Me.RadioButton896.AutoSize = True
        Me.RadioButton896.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton896.Name = "RadioButton896"
        Me.RadioButton896.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton896.TabIndex = 0
        Me.RadioButton896.Tag = "詳細_介護予防短期医療院_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton896.Text = "1.基準型"
        Me.RadioButton896.UseVisualStyleBackColor = True
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(16, 60)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(148, 12)
        Me.Label173.TabIndex = 2
        Me.Label173.Text = "職員の欠員による減算の状況"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(16, 20)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(101, 12)
        Me.Label174.TabIndex = 0
        Me.Label174.Text = "夜間勤務条件基準"
        '
        'grp2A_短期医療院
        '
        Me.grp2A_短期医療院.Controls.Add(Me.GroupBox39)
        Me.grp2A_短期医療院.Controls.Add(Me.GroupBox41)
        Me.grp2A_短期医療院.Controls.Add(Me.GroupBox42)
        Me.grp2A_短期医療院.Controls.Add(Me.GroupBox44)
        Me.grp2A_短期医療院.Controls.Add(Me.GroupBox45)
        Me.grp2A_短期医療院.Location = New System.Drawing.Point(3, 2000)
        Me.grp2A_短期医療院.Name = "grp2A_短期医療院"
        Me.grp2A_短期医療院.Size = New System.Drawing.Size(915, 456)
        Me.grp2A_短期医療院.TabIndex = 206
        Me.grp2A_短期医療院.TabStop = False
        Me.grp2A_短期医療院.Text = "2A.短期入所介護医療院"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.RadioButton762)
        Me.GroupBox39.Location = New System.Drawing.Point(225, 124)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(122, 100)
        Me.GroupBox39.TabIndex = 3
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "人員区分(ユニット型)"
        '
        'RadioButton762
        '
        Me.RadioButton762.AutoSize = True
        Me.RadioButton762.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton762.Name = "RadioButton762"
        Me.RadioButton762.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton762.TabIndex = 4
        Me.RadioButton762.TabStop = True
        Me.RadioButton762.Tag = "詳細_短期医療院_人員区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton762.Text = "なし"
        Me.RadioButton762.UseVisualStyleBackColor = True
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.RadioButton763)
        Me.GroupBox41.Controls.Add(Me.RadioButton774)
        Me.GroupBox41.Controls.Add(Me.RadioButton778)
        Me.GroupBox41.Controls.Add(Me.RadioButton779)
        Me.GroupBox41.Location = New System.Drawing.Point(225, 20)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(122, 100)
        Me.GroupBox41.TabIndex = 2
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "人員区分(従来型)"
        '
        'RadioButton763
        '
        Me.RadioButton763.AutoSize = True
        Me.RadioButton763.Location = New System.Drawing.Point(15, 73)
        Me.RadioButton763.Name = "RadioButton763"
        Me.RadioButton763.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton763.TabIndex = 10
        Me.RadioButton763.TabStop = True
        Me.RadioButton763.Tag = "詳細_短期医療院_人員区分,varchar,50,3.Ⅱ型（Ⅲ）"
        Me.RadioButton763.Text = "3.Ⅱ型（Ⅲ）"
        Me.RadioButton763.UseVisualStyleBackColor = True
        '
        'RadioButton774
        '
        Me.RadioButton774.AutoSize = True
        Me.RadioButton774.Location = New System.Drawing.Point(15, 53)
        Me.RadioButton774.Name = "RadioButton774"
        Me.RadioButton774.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton774.TabIndex = 9
        Me.RadioButton774.TabStop = True
        Me.RadioButton774.Tag = "詳細_短期医療院_人員区分,varchar,50,2.Ⅱ型（Ⅱ）"
        Me.RadioButton774.Text = "2.Ⅱ型（Ⅱ）"
        Me.RadioButton774.UseVisualStyleBackColor = True
        '
        'RadioButton778
        '
        Me.RadioButton778.AutoSize = True
        Me.RadioButton778.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton778.Name = "RadioButton778"
        Me.RadioButton778.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton778.TabIndex = 4
        Me.RadioButton778.TabStop = True
        Me.RadioButton778.Tag = "詳細_短期医療院_人員区分,varchar,50,0.なし"
        Me.RadioButton778.Text = "なし"
        Me.RadioButton778.UseVisualStyleBackColor = True
        '
        'RadioButton779
        '
        Me.RadioButton779.AutoSize = True
        Me.RadioButton779.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton779.Name = "RadioButton779"
        Me.RadioButton779.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton779.TabIndex = 0
        Me.RadioButton779.TabStop = True
        Me.RadioButton779.Tag = "詳細_短期医療院_人員区分,varchar,50,1.Ⅱ型（Ⅰ）"
        Me.RadioButton779.Text = "1.Ⅱ型（Ⅰ）"
        Me.RadioButton779.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.RadioButton780)
        Me.GroupBox42.Controls.Add(Me.RadioButton781)
        Me.GroupBox42.Controls.Add(Me.RadioButton782)
        Me.GroupBox42.Controls.Add(Me.RadioButton783)
        Me.GroupBox42.Location = New System.Drawing.Point(7, 124)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox42.TabIndex = 1
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton780
        '
        Me.RadioButton780.AutoSize = True
        Me.RadioButton780.Enabled = False
        Me.RadioButton780.Location = New System.Drawing.Point(11, 76)
        Me.RadioButton780.Name = "RadioButton780"
        Me.RadioButton780.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton780.TabIndex = 12
        Me.RadioButton780.TabStop = True
        Me.RadioButton780.Tag = "詳細_短期医療院_施設区分_ユニット型,varchar,50,6.ユニット型特別介護医療院"
        Me.RadioButton780.Text = "6.ユニット型特別介護医療院"
        Me.RadioButton780.UseVisualStyleBackColor = True
        '
        'RadioButton781
        '
        Me.RadioButton781.AutoSize = True
        Me.RadioButton781.Location = New System.Drawing.Point(11, 56)
        Me.RadioButton781.Name = "RadioButton781"
        Me.RadioButton781.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton781.TabIndex = 10
        Me.RadioButton781.TabStop = True
        Me.RadioButton781.Tag = "詳細_短期医療院_施設区分_ユニット型,varchar,50,5.ユニット型Ⅱ型介護医療院"
        Me.RadioButton781.Text = "5.ユニット型Ⅱ型介護医療院"
        Me.RadioButton781.UseVisualStyleBackColor = True
        '
        'RadioButton782
        '
        Me.RadioButton782.AutoSize = True
        Me.RadioButton782.Enabled = False
        Me.RadioButton782.Location = New System.Drawing.Point(11, 36)
        Me.RadioButton782.Name = "RadioButton782"
        Me.RadioButton782.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton782.TabIndex = 4
        Me.RadioButton782.TabStop = True
        Me.RadioButton782.Tag = "詳細_短期医療院_施設区分_ユニット型,varchar,50,4.ユニット型Ⅰ型介護医療院"
        Me.RadioButton782.Text = "4.ユニット型Ⅰ型介護医療院"
        Me.RadioButton782.UseVisualStyleBackColor = True
        '
        'RadioButton783
        '
        Me.RadioButton783.AutoSize = True
        Me.RadioButton783.Location = New System.Drawing.Point(11, 17)
        Me.RadioButton783.Name = "RadioButton783"
        Me.RadioButton783.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton783.TabIndex = 0
        Me.RadioButton783.TabStop = True
        Me.RadioButton783.Tag = "詳細_短期医療院_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton783.Text = "なし"
        Me.RadioButton783.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.RadioButton784)
        Me.GroupBox44.Controls.Add(Me.RadioButton785)
        Me.GroupBox44.Controls.Add(Me.RadioButton786)
        Me.GroupBox44.Controls.Add(Me.RadioButton787)
        Me.GroupBox44.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox44.TabIndex = 0
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "施設等の区分(従来型)"
        '
        'RadioButton784
        '
        Me.RadioButton784.AutoSize = True
        Me.RadioButton784.Enabled = False
        Me.RadioButton784.Location = New System.Drawing.Point(11, 73)
        Me.RadioButton784.Name = "RadioButton784"
        Me.RadioButton784.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton784.TabIndex = 11
        Me.RadioButton784.TabStop = True
        Me.RadioButton784.Tag = "詳細_短期医療院_施設区分,varchar,50,3.特別介護医療院"
        Me.RadioButton784.Text = "3.特別介護医療院"
        Me.RadioButton784.UseVisualStyleBackColor = True
        '
        'RadioButton785
        '
        Me.RadioButton785.AutoSize = True
        Me.RadioButton785.Location = New System.Drawing.Point(11, 53)
        Me.RadioButton785.Name = "RadioButton785"
        Me.RadioButton785.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton785.TabIndex = 9
        Me.RadioButton785.TabStop = True
        Me.RadioButton785.Tag = "詳細_短期医療院_施設区分,varchar,50,2.Ⅱ型介護医療院"
        Me.RadioButton785.Text = "2.Ⅱ型介護医療院"
        Me.RadioButton785.UseVisualStyleBackColor = True
        '
        'RadioButton786
        '
        Me.RadioButton786.AutoSize = True
        Me.RadioButton786.Location = New System.Drawing.Point(11, 16)
        Me.RadioButton786.Name = "RadioButton786"
        Me.RadioButton786.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton786.TabIndex = 4
        Me.RadioButton786.TabStop = True
        Me.RadioButton786.Tag = "詳細_短期医療院_施設区分,varchar,50,0.なし"
        Me.RadioButton786.Text = "なし"
        Me.RadioButton786.UseVisualStyleBackColor = True
        '
        'RadioButton787
        '
        Me.RadioButton787.AutoSize = True
        Me.RadioButton787.Enabled = False
        Me.RadioButton787.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton787.Name = "RadioButton787"
        Me.RadioButton787.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton787.TabIndex = 0
        Me.RadioButton787.TabStop = True
        Me.RadioButton787.Tag = "詳細_短期医療院_施設区分,varchar,50,1.Ⅰ型介護医療院"
        Me.RadioButton787.Text = "1.Ⅰ型介護医療院"
        Me.RadioButton787.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.Panel198)
        Me.GroupBox45.Controls.Add(Me.Label147)
        Me.GroupBox45.Controls.Add(Me.Panel199)
        Me.GroupBox45.Controls.Add(Me.Panel203)
        Me.GroupBox45.Controls.Add(Me.Panel205)
        Me.GroupBox45.Controls.Add(Me.Label148)
        Me.GroupBox45.Controls.Add(Me.Panel206)
        Me.GroupBox45.Controls.Add(Me.Label149)
        Me.GroupBox45.Controls.Add(Me.Panel213)
        Me.GroupBox45.Controls.Add(Me.Label150)
        Me.GroupBox45.Controls.Add(Me.Label151)
        Me.GroupBox45.Controls.Add(Me.Label155)
        Me.GroupBox45.Controls.Add(Me.Panel247)
        Me.GroupBox45.Controls.Add(Me.Label156)
        Me.GroupBox45.Controls.Add(Me.Panel249)
        Me.GroupBox45.Controls.Add(Me.Label157)
        Me.GroupBox45.Controls.Add(Me.Panel250)
        Me.GroupBox45.Controls.Add(Me.Label158)
        Me.GroupBox45.Controls.Add(Me.Panel252)
        Me.GroupBox45.Controls.Add(Me.Label159)
        Me.GroupBox45.Controls.Add(Me.Panel253)
        Me.GroupBox45.Controls.Add(Me.Label160)
        Me.GroupBox45.Controls.Add(Me.Panel255)
        Me.GroupBox45.Controls.Add(Me.Label162)
        Me.GroupBox45.Controls.Add(Me.Panel257)
        Me.GroupBox45.Controls.Add(Me.Panel259)
        Me.GroupBox45.Controls.Add(Me.Label164)
        Me.GroupBox45.Controls.Add(Me.Label165)
        Me.GroupBox45.Location = New System.Drawing.Point(354, 20)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(555, 421)
        Me.GroupBox45.TabIndex = 4
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "その他該当する体制等"
        '
        'Panel198
        '
        Me.Panel198.Controls.Add(Me.RadioButton790)
        Me.Panel198.Controls.Add(Me.RadioButton791)
        Me.Panel198.Location = New System.Drawing.Point(202, 195)
        Me.Panel198.Name = "Panel198"
        Me.Panel198.Size = New System.Drawing.Size(300, 20)
        Me.Panel198.TabIndex = 15
        '
        'RadioButton790
        '
        Me.RadioButton790.AutoSize = True
        Me.RadioButton790.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton790.Name = "RadioButton790"
        Me.RadioButton790.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton790.TabIndex = 1
        Me.RadioButton790.TabStop = True
        Me.RadioButton790.Tag = "詳細_短期医療院_療養食加算,varchar,50,2.あり"
        Me.RadioButton790.Text = "2.あり"
        Me.RadioButton790.UseVisualStyleBackColor = True
        '
        'RadioButton791
        '
        Me.RadioButton791.AutoSize = True
        Me.RadioButton791.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton791.Name = "RadioButton791"
        Me.RadioButton791.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton791.TabIndex = 0
        Me.RadioButton791.TabStop = True
        Me.RadioButton791.Tag = "詳細_短期医療院_療養食加算,varchar,50,1.なし"
        Me.RadioButton791.Text = "1.なし"
        Me.RadioButton791.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(16, 200)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(65, 12)
        Me.Label147.TabIndex = 14
        Me.Label147.Text = "療養食加算"
        '
        'Panel199
        '
        Me.Panel199.Controls.Add(Me.RadioButton792)
        Me.Panel199.Controls.Add(Me.RadioButton793)
        Me.Panel199.Controls.Add(Me.RadioButton794)
        Me.Panel199.Location = New System.Drawing.Point(202, 215)
        Me.Panel199.Name = "Panel199"
        Me.Panel199.Size = New System.Drawing.Size(300, 20)
        Me.Panel199.TabIndex = 17
        '
        'RadioButton792
        '
        Me.RadioButton792.AutoSize = True
        Me.RadioButton792.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton792.Name = "RadioButton792"
        Me.RadioButton792.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton792.TabIndex = 2
        Me.RadioButton792.TabStop = True
        Me.RadioButton792.Tag = "詳細_短期医療院_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton792.Text = "3.加算Ⅱ"
        Me.RadioButton792.UseVisualStyleBackColor = True
        '
        'RadioButton793
        '
        Me.RadioButton793.AutoSize = True
        Me.RadioButton793.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton793.Name = "RadioButton793"
        Me.RadioButton793.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton793.TabIndex = 1
        Me.RadioButton793.TabStop = True
        Me.RadioButton793.Tag = "詳細_短期医療院_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton793.Text = "2.加算Ⅰ"
        Me.RadioButton793.UseVisualStyleBackColor = True
        '
        'RadioButton794
        '
        Me.RadioButton794.AutoSize = True
        Me.RadioButton794.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton794.Name = "RadioButton794"
        Me.RadioButton794.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton794.TabIndex = 0
        Me.RadioButton794.TabStop = True
        Me.RadioButton794.Tag = "詳細_短期医療院_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton794.Text = "1.なし"
        Me.RadioButton794.UseVisualStyleBackColor = True
        '
        'Panel203
        '
        Me.Panel203.Controls.Add(Me.RadioButton795)
        Me.Panel203.Controls.Add(Me.RadioButton796)
        Me.Panel203.Controls.Add(Me.RadioButton797)
        Me.Panel203.Controls.Add(Me.RadioButton798)
        Me.Panel203.Controls.Add(Me.RadioButton799)
        Me.Panel203.Controls.Add(Me.RadioButton800)
        Me.Panel203.Location = New System.Drawing.Point(202, 375)
        Me.Panel203.Name = "Panel203"
        Me.Panel203.Size = New System.Drawing.Size(300, 40)
        Me.Panel203.TabIndex = 27
        '
        'RadioButton795
        '
        Me.RadioButton795.AutoSize = True
        Me.RadioButton795.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton795.Name = "RadioButton795"
        Me.RadioButton795.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton795.TabIndex = 1
        Me.RadioButton795.TabStop = True
        Me.RadioButton795.Tag = "詳細_短期医療院_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton795.Text = "6.加算Ⅰ"
        Me.RadioButton795.UseVisualStyleBackColor = True
        '
        'RadioButton796
        '
        Me.RadioButton796.AutoSize = True
        Me.RadioButton796.Location = New System.Drawing.Point(191, 3)
        Me.RadioButton796.Name = "RadioButton796"
        Me.RadioButton796.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton796.TabIndex = 2
        Me.RadioButton796.TabStop = True
        Me.RadioButton796.Tag = "詳細_短期医療院_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton796.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton796.UseVisualStyleBackColor = True
        '
        'RadioButton797
        '
        Me.RadioButton797.AutoSize = True
        Me.RadioButton797.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton797.Name = "RadioButton797"
        Me.RadioButton797.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton797.TabIndex = 5
        Me.RadioButton797.TabStop = True
        Me.RadioButton797.Tag = "詳細_短期医療院_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton797.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton797.UseVisualStyleBackColor = True
        '
        'RadioButton798
        '
        Me.RadioButton798.AutoSize = True
        Me.RadioButton798.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton798.Name = "RadioButton798"
        Me.RadioButton798.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton798.TabIndex = 4
        Me.RadioButton798.TabStop = True
        Me.RadioButton798.Tag = "詳細_短期医療院_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton798.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton798.UseVisualStyleBackColor = True
        '
        'RadioButton799
        '
        Me.RadioButton799.AutoSize = True
        Me.RadioButton799.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton799.Name = "RadioButton799"
        Me.RadioButton799.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton799.TabIndex = 3
        Me.RadioButton799.TabStop = True
        Me.RadioButton799.Tag = "詳細_短期医療院_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton799.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton799.UseVisualStyleBackColor = True
        '
        'RadioButton800
        '
        Me.RadioButton800.AutoSize = True
        Me.RadioButton800.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton800.Name = "RadioButton800"
        Me.RadioButton800.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton800.TabIndex = 0
        Me.RadioButton800.TabStop = True
        Me.RadioButton800.Tag = "詳細_短期医療院_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton800.Text = "1.なし"
        Me.RadioButton800.UseVisualStyleBackColor = True
        '
        'Panel205
        '
        Me.Panel205.Controls.Add(Me.RadioButton801)
        Me.Panel205.Controls.Add(Me.RadioButton802)
        Me.Panel205.Controls.Add(Me.RadioButton803)
        Me.Panel205.Controls.Add(Me.RadioButton804)
        Me.Panel205.Controls.Add(Me.RadioButton805)
        Me.Panel205.Location = New System.Drawing.Point(202, 335)
        Me.Panel205.Name = "Panel205"
        Me.Panel205.Size = New System.Drawing.Size(300, 40)
        Me.Panel205.TabIndex = 25
        '
        'RadioButton801
        '
        Me.RadioButton801.AutoSize = True
        Me.RadioButton801.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton801.Name = "RadioButton801"
        Me.RadioButton801.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton801.TabIndex = 1
        Me.RadioButton801.TabStop = True
        Me.RadioButton801.Tag = "詳細_短期医療院_サービス提供体制強化加算,varchar,10,5.加算Ⅰイ"
        Me.RadioButton801.Text = "5.加算Ⅰイ"
        Me.RadioButton801.UseVisualStyleBackColor = True
        '
        'RadioButton802
        '
        Me.RadioButton802.AutoSize = True
        Me.RadioButton802.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton802.Name = "RadioButton802"
        Me.RadioButton802.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton802.TabIndex = 4
        Me.RadioButton802.TabStop = True
        Me.RadioButton802.Tag = "詳細_短期医療院_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton802.Text = "4.加算Ⅲ"
        Me.RadioButton802.UseVisualStyleBackColor = True
        '
        'RadioButton803
        '
        Me.RadioButton803.AutoSize = True
        Me.RadioButton803.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton803.Name = "RadioButton803"
        Me.RadioButton803.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton803.TabIndex = 3
        Me.RadioButton803.TabStop = True
        Me.RadioButton803.Tag = "詳細_短期医療院_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton803.Text = "3.加算Ⅱ"
        Me.RadioButton803.UseVisualStyleBackColor = True
        '
        'RadioButton804
        '
        Me.RadioButton804.AutoSize = True
        Me.RadioButton804.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton804.Name = "RadioButton804"
        Me.RadioButton804.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton804.TabIndex = 2
        Me.RadioButton804.TabStop = True
        Me.RadioButton804.Tag = "詳細_短期医療院_サービス提供体制強化加算,varchar,10,2.加算Ⅰロ"
        Me.RadioButton804.Text = "2.加算Ⅰロ"
        Me.RadioButton804.UseVisualStyleBackColor = True
        '
        'RadioButton805
        '
        Me.RadioButton805.AutoSize = True
        Me.RadioButton805.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton805.Name = "RadioButton805"
        Me.RadioButton805.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton805.TabIndex = 0
        Me.RadioButton805.TabStop = True
        Me.RadioButton805.Tag = "詳細_短期医療院_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton805.Text = "1.なし"
        Me.RadioButton805.UseVisualStyleBackColor = True
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(16, 380)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(125, 12)
        Me.Label148.TabIndex = 26
        Me.Label148.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel206
        '
        Me.Panel206.Controls.Add(Me.RadioButton806)
        Me.Panel206.Controls.Add(Me.RadioButton807)
        Me.Panel206.Location = New System.Drawing.Point(202, 135)
        Me.Panel206.Name = "Panel206"
        Me.Panel206.Size = New System.Drawing.Size(300, 20)
        Me.Panel206.TabIndex = 9
        '
        'RadioButton806
        '
        Me.RadioButton806.AutoSize = True
        Me.RadioButton806.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton806.Name = "RadioButton806"
        Me.RadioButton806.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton806.TabIndex = 1
        Me.RadioButton806.TabStop = True
        Me.RadioButton806.Tag = "詳細_短期医療院_療養環境基準_療養室,varchar,50,2.減算型"
        Me.RadioButton806.Text = "2.減算型"
        Me.RadioButton806.UseVisualStyleBackColor = True
        '
        'RadioButton807
        '
        Me.RadioButton807.AutoSize = True
        Me.RadioButton807.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton807.Name = "RadioButton807"
        Me.RadioButton807.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton807.TabIndex = 0
        Me.RadioButton807.TabStop = True
        Me.RadioButton807.Tag = "詳細_短期医療院_療養環境基準_療養室,varchar,50,1.基準型"
        Me.RadioButton807.Text = "1.基準型"
        Me.RadioButton807.UseVisualStyleBackColor = True

    End Sub

End Class
