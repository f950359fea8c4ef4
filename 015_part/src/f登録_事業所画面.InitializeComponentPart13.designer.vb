Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        '
        'RadioButton245
        '
        Me.RadioButton245.TabIndex = 3
        Me.RadioButton245.Tag = "詳細_介護予防特定施設_機能訓練体制,varchar,25,2.あり"
        Me.RadioButton245.Text = "2.あり"
        Me.RadioButton245.UseVisualStyleBackColor = True
        '
        'RadioButton356
        '
        Me.RadioButton356.AutoSize = True
        Me.RadioButton356.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton356.Name = "RadioButton356"
        Me.RadioButton356.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton356.TabIndex = 0
        Me.RadioButton356.Tag = "詳細_介護予防特定施設_機能訓練体制,varchar,25,1.なし"
        Me.RadioButton356.Text = "1.なし"
        Me.RadioButton356.UseVisualStyleBackColor = True
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(15, 78)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(101, 12)
        Me.Label247.TabIndex = 50
        Me.Label247.Text = "個別機能訓練体制"
        '
        'Panel152
        '
        Me.Panel152.Controls.Add(Me.RadioButton357)
        Me.Panel152.Controls.Add(Me.RadioButton358)
        Me.Panel152.Controls.Add(Me.RadioButton359)
        Me.Panel152.Location = New System.Drawing.Point(198, 14)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(348, 21)
        Me.Panel152.TabIndex = 49
        '
        'RadioButton357
        '
        Me.RadioButton357.AutoSize = True
        Me.RadioButton357.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton357.Name = "RadioButton357"
        Me.RadioButton357.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton357.TabIndex = 2
        Me.RadioButton357.TabStop = True
        Me.RadioButton357.Tag = "詳細_介護予防特定施設_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton357.Text = "3.介護職員"
        Me.RadioButton357.UseVisualStyleBackColor = True
        '
        'RadioButton358
        '
        Me.RadioButton358.AutoSize = True
        Me.RadioButton358.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton358.Name = "RadioButton358"
        Me.RadioButton358.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton358.TabIndex = 1
        Me.RadioButton358.TabStop = True
        Me.RadioButton358.Tag = "詳細_介護予防特定施設_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton358.Text = "2.看護職員"
        Me.RadioButton358.UseVisualStyleBackColor = True
        '
        'RadioButton359
        '
        Me.RadioButton359.AutoSize = True
        Me.RadioButton359.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton359.Name = "RadioButton359"
        Me.RadioButton359.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton359.TabIndex = 0
        Me.RadioButton359.TabStop = True
        Me.RadioButton359.Tag = "詳細_介護予防特定施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton359.Text = "1.なし"
        Me.RadioButton359.UseVisualStyleBackColor = True
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(16, 19)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(148, 12)
        Me.Label248.TabIndex = 2
        Me.Label248.Text = "職員の欠員による減算の状況"
        '
        'grp43_居宅介護支援
        '
        Me.grp43_居宅介護支援.Controls.Add(Me.GroupBox14)
        Me.grp43_居宅介護支援.Location = New System.Drawing.Point(5, 11225)
        Me.grp43_居宅介護支援.Name = "grp43_居宅介護支援"
        Me.grp43_居宅介護支援.Size = New System.Drawing.Size(915, 99)
        Me.grp43_居宅介護支援.TabIndex = 204
        Me.grp43_居宅介護支援.TabStop = False
        Me.grp43_居宅介護支援.Text = "43.居宅介護支援"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Panel106)
        Me.GroupBox14.Controls.Add(Me.Label176)
        Me.GroupBox14.Controls.Add(Me.Panel107)
        Me.GroupBox14.Controls.Add(Me.Label177)
        Me.GroupBox14.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(634, 66)
        Me.GroupBox14.TabIndex = 21
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "その他該当する体制等"
        '
        'Panel106
        '
        Me.Panel106.Controls.Add(Me.RadioButton331)
        Me.Panel106.Controls.Add(Me.RadioButton332)
        Me.Panel106.Location = New System.Drawing.Point(167, 38)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(298, 20)
        Me.Panel106.TabIndex = 18
        '
        'RadioButton331
        '
        Me.RadioButton331.AutoSize = True
        Me.RadioButton331.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton331.Name = "RadioButton331"
        Me.RadioButton331.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton331.TabIndex = 1
        Me.RadioButton331.TabStop = True
        Me.RadioButton331.Tag = "詳細_ｻｰﾋﾞｽ計画_特定事業所加算,varchar,10,2.あり"
        Me.RadioButton331.Text = "2.あり"
        Me.RadioButton331.UseVisualStyleBackColor = True
        '
        'RadioButton332
        '
        Me.RadioButton332.AutoSize = True
        Me.RadioButton332.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton332.Name = "RadioButton332"
        Me.RadioButton332.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton332.TabIndex = 0
        Me.RadioButton332.TabStop = True
        Me.RadioButton332.Tag = "詳細_ｻｰﾋﾞｽ計画_特定事業所加算,varchar,10,1.なし"
        Me.RadioButton332.Text = "1.なし"
        Me.RadioButton332.UseVisualStyleBackColor = True
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(16, 43)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(89, 12)
        Me.Label176.TabIndex = 17
        Me.Label176.Text = "特定事業所加算"
        '
        'Panel107
        '
        Me.Panel107.Controls.Add(Me.RadioButton333)
        Me.Panel107.Controls.Add(Me.RadioButton334)
        Me.Panel107.Location = New System.Drawing.Point(167, 18)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(297, 20)
        Me.Panel107.TabIndex = 16
        '
        'RadioButton333
        '
        Me.RadioButton333.AutoSize = True
        Me.RadioButton333.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton333.Name = "RadioButton333"
        Me.RadioButton333.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton333.TabIndex = 1
        Me.RadioButton333.TabStop = True
        Me.RadioButton333.Tag = "詳細_ｻｰﾋﾞｽ計画_特別地域,varchar,10,2.あり"
        Me.RadioButton333.Text = "2.あり"
        Me.RadioButton333.UseVisualStyleBackColor = True
        '
        'RadioButton334
        '
        Me.RadioButton334.AutoSize = True
        Me.RadioButton334.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton334.Name = "RadioButton334"
        Me.RadioButton334.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton334.TabIndex = 0
        Me.RadioButton334.TabStop = True
        Me.RadioButton334.Tag = "詳細_ｻｰﾋﾞｽ計画_特別地域,varchar,10,1.なし"
        Me.RadioButton334.Text = "1.なし"
        Me.RadioButton334.UseVisualStyleBackColor = True
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(16, 23)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(77, 12)
        Me.Label177.TabIndex = 8
        Me.Label177.Text = "特別地域加算"
        '
        'grp28_短期地域密着型特定施設
        '
        Me.grp28_短期地域密着型特定施設.Controls.Add(Me.GroupBox96)
        Me.grp28_短期地域密着型特定施設.Controls.Add(Me.GroupBox99)
        Me.grp28_短期地域密着型特定施設.Location = New System.Drawing.Point(5, 10525)
        Me.grp28_短期地域密着型特定施設.Name = "grp28_短期地域密着型特定施設"
        Me.grp28_短期地域密着型特定施設.Size = New System.Drawing.Size(915, 189)
        Me.grp28_短期地域密着型特定施設.TabIndex = 142
        Me.grp28_短期地域密着型特定施設.TabStop = False
        Me.grp28_短期地域密着型特定施設.Text = "28.地域密着型特定施設入居者生活介護(短期利用型)"
        '
        'GroupBox96
        '
        Me.GroupBox96.Controls.Add(Me.RadioButton602)
        Me.GroupBox96.Controls.Add(Me.RadioButton603)
        Me.GroupBox96.Controls.Add(Me.RadioButton604)
        Me.GroupBox96.Controls.Add(Me.RadioButton605)
        Me.GroupBox96.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Size = New System.Drawing.Size(178, 155)
        Me.GroupBox96.TabIndex = 41
        Me.GroupBox96.TabStop = False
        Me.GroupBox96.Text = "施設等の区分"
        '
        'RadioButton602
        '
        Me.RadioButton602.AutoSize = True
        Me.RadioButton602.Location = New System.Drawing.Point(8, 120)
        Me.RadioButton602.Name = "RadioButton602"
        Me.RadioButton602.Size = New System.Drawing.Size(165, 16)
        Me.RadioButton602.TabIndex = 12
        Me.RadioButton602.TabStop = True
        Me.RadioButton602.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,6.サテライト型軽費老人ホーム"
        Me.RadioButton602.Text = "6.サテライト型軽費老人ホーム"
        Me.RadioButton602.UseVisualStyleBackColor = True
        '
        'RadioButton603
        '
        Me.RadioButton603.AutoSize = True
        Me.RadioButton603.Location = New System.Drawing.Point(8, 85)
        Me.RadioButton603.Name = "RadioButton603"
        Me.RadioButton603.Size = New System.Drawing.Size(165, 16)
        Me.RadioButton603.TabIndex = 11
        Me.RadioButton603.TabStop = True
        Me.RadioButton603.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,5.サテライト型有料老人ホーム"
        Me.RadioButton603.Text = "5.サテライト型有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton603.UseVisualStyleBackColor = True
        '
        'RadioButton604
        '
        Me.RadioButton604.AutoSize = True
        Me.RadioButton604.Location = New System.Drawing.Point(8, 51)
        Me.RadioButton604.Name = "RadioButton604"
        Me.RadioButton604.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton604.TabIndex = 4
        Me.RadioButton604.TabStop = True
        Me.RadioButton604.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,2.経費老人ホーム"
        Me.RadioButton604.Text = "2.軽費老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton604.UseVisualStyleBackColor = True
        '
        'RadioButton605
        '
        Me.RadioButton605.AutoSize = True
        Me.RadioButton605.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton605.Name = "RadioButton605"
        Me.RadioButton605.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton605.TabIndex = 0
        Me.RadioButton605.TabStop = True
        Me.RadioButton605.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,1.有料老人ホーム"
        Me.RadioButton605.Text = "1.有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton605.UseVisualStyleBackColor = True
        '
        'GroupBox99
        '
        Me.GroupBox99.Controls.Add(Me.Panel67)
        Me.GroupBox99.Controls.Add(Me.Label87)
        Me.GroupBox99.Controls.Add(Me.Label179)
        Me.GroupBox99.Controls.Add(Me.Panel223)
        Me.GroupBox99.Controls.Add(Me.Panel227)
        Me.GroupBox99.Controls.Add(Me.Label181)
        Me.GroupBox99.Controls.Add(Me.Panel225)
        Me.GroupBox99.Controls.Add(Me.Panel226)
        Me.GroupBox99.Controls.Add(Me.Label344)
        Me.GroupBox99.Controls.Add(Me.Label345)
        Me.GroupBox99.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox99.Name = "GroupBox99"
        Me.GroupBox99.Size = New System.Drawing.Size(634, 128)
        Me.GroupBox99.TabIndex = 39
        Me.GroupBox99.TabStop = False
        Me.GroupBox99.Text = "その他該当する体制等"
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.RadioButton254)
        Me.Panel67.Controls.Add(Me.RadioButton255)
        Me.Panel67.Location = New System.Drawing.Point(201, 57)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(347, 20)
        Me.Panel67.TabIndex = 138
        '
        'RadioButton254
        '
        Me.RadioButton254.AutoSize = True
        Me.RadioButton254.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton254.Name = "RadioButton254"
        Me.RadioButton254.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton254.TabIndex = 1
        Me.RadioButton254.Tag = "詳細_短期地域密着型特定施設_若年性認知症入居者受入加算,varchar,25,2.あり"
        Me.RadioButton254.Text = "2.あり"
        Me.RadioButton254.UseVisualStyleBackColor = True
        '
        'RadioButton255
        '
        Me.RadioButton255.AutoSize = True
        Me.RadioButton255.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton255.Name = "RadioButton255"
        Me.RadioButton255.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton255.TabIndex = 0
        Me.RadioButton255.Tag = "詳細_短期地域密着型特定施設_若年性認知症入居者受入加算,varchar,25,1.なし"
        Me.RadioButton255.Text = "1.なし"
        Me.RadioButton255.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(18, 62)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(161, 12)
        Me.Label87.TabIndex = 137
        Me.Label87.Text = "若年性認知症入居者受入加算"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(16, 82)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(138, 12)
        Me.Label179.TabIndex = 110
        Me.Label179.Text = "サービス提供体制強化加算"
        '
        'Panel223
        '
        Me.Panel223.Controls.Add(Me.RadioButton625)
        Me.Panel223.Controls.Add(Me.RadioButton626)
        Me.Panel223.Controls.Add(Me.RadioButton627)
        Me.Panel223.Controls.Add(Me.RadioButton628)
        Me.Panel223.Controls.Add(Me.RadioButton688)
        Me.Panel223.Location = New System.Drawing.Point(201, 77)
        Me.Panel223.Name = "Panel223"
        Me.Panel223.Size = New System.Drawing.Size(432, 20)
        Me.Panel223.TabIndex = 109
        '
        'RadioButton625
        '
        Me.RadioButton625.AutoSize = True
        Me.RadioButton625.Location = New System.Drawing.Point(92, 3)
        Me.RadioButton625.Name = "RadioButton625"
        Me.RadioButton625.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton625.TabIndex = 9
        Me.RadioButton625.TabStop = True
        Me.RadioButton625.Tag = "詳細_短期地域密着型特定施設_サービス提供体制強化加算,varchar,10,2.加算Ⅰイ"
        Me.RadioButton625.Text = "2.加算Ⅰイ"
        Me.RadioButton625.UseVisualStyleBackColor = True
        '
        'RadioButton626
        '
        Me.RadioButton626.AutoSize = True
        Me.RadioButton626.Location = New System.Drawing.Point(363, 4)
        Me.RadioButton626.Name = "RadioButton626"
        Me.RadioButton626.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton626.TabIndex = 8
        Me.RadioButton626.TabStop = True
        Me.RadioButton626.Tag = "詳細_短期地域密着型特定施設_サービス提供体制強化加算,varchar,10,5.加算Ⅲ"
        Me.RadioButton626.Text = "5.加算Ⅲ"
        Me.RadioButton626.UseVisualStyleBackColor = True
        '
        'RadioButton627
        '
        Me.RadioButton627.AutoSize = True
        Me.RadioButton627.Location = New System.Drawing.Point(274, 4)
        Me.RadioButton627.Name = "RadioButton627"
        Me.RadioButton627.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton627.TabIndex = 7
        Me.RadioButton627.TabStop = True
        Me.RadioButton627.Tag = "詳細_短期地域密着型特定施設_サービス提供体制強化加算,varchar,10,4.加算Ⅱ"
        Me.RadioButton627.Text = "4.加算Ⅱ"
        Me.RadioButton627.UseVisualStyleBackColor = True
        '
        'RadioButton628
        '
        Me.RadioButton628.AutoSize = True
        Me.RadioButton628.Location = New System.Drawing.Point(183, 4)
        Me.RadioButton628.Name = "RadioButton628"
        Me.RadioButton628.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton628.TabIndex = 6
        Me.RadioButton628.TabStop = True
        Me.RadioButton628.Tag = "詳細_短期地域密着型特定施設_サービス提供体制強化加算,varchar,10,3.加算Ⅰロ"
        Me.RadioButton628.Text = "3.加算Ⅰロ"
        Me.RadioButton628.UseVisualStyleBackColor = True
        '
        'RadioButton688
        '
        Me.RadioButton688.AutoSize = True
        Me.RadioButton688.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton688.Name = "RadioButton688"
        Me.RadioButton688.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton688.TabIndex = 5
        Me.RadioButton688.TabStop = True
        Me.RadioButton688.Tag = "詳細_短期地域密着型特定施設_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton688.Text = "1.なし"
        Me.RadioButton688.UseVisualStyleBackColor = True
        '
        'Panel227
        '
        Me.Panel227.Controls.Add(Me.RadioButton205)
        Me.Panel227.Controls.Add(Me.RadioButton694)
        Me.Panel227.Controls.Add(Me.RadioButton704)
        Me.Panel227.Controls.Add(Me.RadioButton705)
        Me.Panel227.Controls.Add(Me.RadioButton706)
        Me.Panel227.Controls.Add(Me.RadioButton707)
        Me.Panel227.Location = New System.Drawing.Point(201, 99)
        Me.Panel227.Name = "Panel227"
        Me.Panel227.Size = New System.Drawing.Size(427, 20)
        Me.Panel227.TabIndex = 106
        '
        'RadioButton205
        '
        Me.RadioButton205.AutoSize = True
        Me.RadioButton205.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton205.Name = "RadioButton205"
        Me.RadioButton205.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton205.TabIndex = 10
        Me.RadioButton205.TabStop = True
        Me.RadioButton205.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton205.Text = "6.加算Ⅰ"
        Me.RadioButton205.UseVisualStyleBackColor = True
        '
        'RadioButton694
        '
        Me.RadioButton694.AutoSize = True
        Me.RadioButton694.Location = New System.Drawing.Point(132, 2)
        Me.RadioButton694.Name = "RadioButton694"
        Me.RadioButton694.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton694.TabIndex = 9
        Me.RadioButton694.TabStop = True
        Me.RadioButton694.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton694.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton694.UseVisualStyleBackColor = True
        '
        'RadioButton704
        '
        Me.RadioButton704.AutoSize = True
        Me.RadioButton704.Location = New System.Drawing.Point(363, 2)
        Me.RadioButton704.Name = "RadioButton704"
        Me.RadioButton704.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton704.TabIndex = 8
        Me.RadioButton704.TabStop = True
        Me.RadioButton704.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton704.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton704.UseVisualStyleBackColor = True
        '
        'RadioButton705
        '
        Me.RadioButton705.AutoSize = True
        Me.RadioButton705.Location = New System.Drawing.Point(286, 2)
        Me.RadioButton705.Name = "RadioButton705"
        Me.RadioButton705.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton705.TabIndex = 7
        Me.RadioButton705.TabStop = True
        Me.RadioButton705.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton705.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton705.UseVisualStyleBackColor = True
        '
        'RadioButton706
        '
        Me.RadioButton706.AutoSize = True
        Me.RadioButton706.Location = New System.Drawing.Point(209, 2)
        Me.RadioButton706.Name = "RadioButton706"
        Me.RadioButton706.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton706.TabIndex = 6
        Me.RadioButton706.TabStop = True
        Me.RadioButton706.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton706.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton706.UseVisualStyleBackColor = True
        '
        'RadioButton707
        '
        Me.RadioButton707.AutoSize = True
        Me.RadioButton707.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton707.Name = "RadioButton707"
        Me.RadioButton707.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton707.TabIndex = 5
        Me.RadioButton707.TabStop = True
        Me.RadioButton707.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton707.Text = "1.なし"
        Me.RadioButton707.UseVisualStyleBackColor = True
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(16, 102)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(125, 12)
        Me.Label181.TabIndex = 105
        Me.Label181.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel225
        '
        Me.Panel225.Controls.Add(Me.RadioButton631)
        Me.Panel225.Controls.Add(Me.RadioButton632)
        Me.Panel225.Controls.Add(Me.RadioButton633)
        Me.Panel225.Location = New System.Drawing.Point(201, 14)
        Me.Panel225.Name = "Panel225"
        Me.Panel225.Size = New System.Drawing.Size(431, 21)
        Me.Panel225.TabIndex = 49
        '
        'RadioButton631
        '
        Me.RadioButton631.AutoSize = True
        Me.RadioButton631.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton631.Name = "RadioButton631"
        Me.RadioButton631.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton631.TabIndex = 2
        Me.RadioButton631.TabStop = True
        Me.RadioButton631.Tag = "詳細_短期地域密着型特定施設_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton631.Text = "3.介護職員"
        Me.RadioButton631.UseVisualStyleBackColor = True
        '
        'RadioButton632
        '
        Me.RadioButton632.AutoSize = True
        Me.RadioButton632.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton632.Name = "RadioButton632"
        Me.RadioButton632.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton632.TabIndex = 1
        Me.RadioButton632.TabStop = True
        Me.RadioButton632.Tag = "詳細_短期地域密着型特定施設_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton632.Text = "2.看護職員"
        Me.RadioButton632.UseVisualStyleBackColor = True
        '
        'RadioButton633
        '
        Me.RadioButton633.AutoSize = True
        Me.RadioButton633.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton633.Name = "RadioButton633"
        Me.RadioButton633.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton633.TabIndex = 0
        Me.RadioButton633.TabStop = True
        Me.RadioButton633.Tag = "詳細_短期地域密着型特定施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton633.Text = "1.なし"
        Me.RadioButton633.UseVisualStyleBackColor = True
        '
        'Panel226
        '
        Me.Panel226.Controls.Add(Me.RadioButton634)
        Me.Panel226.Controls.Add(Me.RadioButton635)
        Me.Panel226.Location = New System.Drawing.Point(201, 37)
        Me.Panel226.Name = "Panel226"
        Me.Panel226.Size = New System.Drawing.Size(431, 20)
        Me.Panel226.TabIndex = 9
        '
        'RadioButton634
        '
        Me.RadioButton634.AutoSize = True
        Me.RadioButton634.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton634.Name = "RadioButton634"
        Me.RadioButton634.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton634.TabIndex = 1
        Me.RadioButton634.Tag = "詳細_短期地域密着型特定施設_夜間看護体制,varchar,25,2.対応可"
        Me.RadioButton634.Text = "2.対応可"
        Me.RadioButton634.UseVisualStyleBackColor = True
        '
        'RadioButton635
        '
        Me.RadioButton635.AutoSize = True
        Me.RadioButton635.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton635.Name = "RadioButton635"
        Me.RadioButton635.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton635.TabIndex = 0
        Me.RadioButton635.Tag = "詳細_短期地域密着型特定施設_夜間看護体制,varchar,25,1.対応不可"
        Me.RadioButton635.Text = "1.対応不可"
        Me.RadioButton635.UseVisualStyleBackColor = True
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(16, 19)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(148, 12)
        Me.Label344.TabIndex = 2
        Me.Label344.Text = "職員の欠員による減算の状況"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(16, 42)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(77, 12)
        Me.Label345.TabIndex = 1
        Me.Label345.Text = "夜間看護体制"
        '
        'grp27_短期特定施設
        '
        Me.grp27_短期特定施設.Controls.Add(Me.GroupBox101)
        Me.grp27_短期特定施設.Controls.Add(Me.GroupBox102)
        Me.grp27_短期特定施設.Location = New System.Drawing.Point(5, 9125)
        Me.grp27_短期特定施設.Name = "grp27_短期特定施設"
        Me.grp27_短期特定施設.Size = New System.Drawing.Size(915, 200)
        Me.grp27_短期特定施設.TabIndex = 143
        Me.grp27_短期特定施設.TabStop = False
        Me.grp27_短期特定施設.Text = "27.特定施設入居者生活介護(短期利用型)"
        '
        'GroupBox101
        '
        Me.GroupBox101.Controls.Add(Me.RadioButton629)
        Me.GroupBox101.Controls.Add(Me.RadioButton636)
        Me.GroupBox101.Controls.Add(Me.RadioButton637)
        Me.GroupBox101.Controls.Add(Me.RadioButton640)
        Me.GroupBox101.Controls.Add(Me.RadioButton641)
        Me.GroupBox101.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox101.Name = "GroupBox101"
        Me.GroupBox101.Size = New System.Drawing.Size(194, 180)
        Me.GroupBox101.TabIndex = 41
        Me.GroupBox101.TabStop = False
        Me.GroupBox101.Text = "施設等の区分"
        '
        'RadioButton629
        '
        Me.RadioButton629.AutoSize = True
        Me.RadioButton629.Location = New System.Drawing.Point(8, 152)
        Me.RadioButton629.Name = "RadioButton629"
        Me.RadioButton629.Size = New System.Drawing.Size(139, 28)
        Me.RadioButton629.TabIndex = 14
        Me.RadioButton629.TabStop = True
        Me.RadioButton629.Tag = "詳細_短期特定施設_施設区分,varchar,50,8.高齢者専用賃貸住宅"
        Me.RadioButton629.Text = "8.高齢者専用賃貸住宅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（混合型）"
        Me.RadioButton629.UseVisualStyleBackColor = True
        '
        'RadioButton636
        '
        Me.RadioButton636.AutoSize = True
        Me.RadioButton636.Location = New System.Drawing.Point(8, 119)
        Me.RadioButton636.Name = "RadioButton636"
        Me.RadioButton636.Size = New System.Drawing.Size(109, 28)
        Me.RadioButton636.TabIndex = 12
        Me.RadioButton636.TabStop = True
        Me.RadioButton636.Tag = "詳細_短期特定施設_施設区分,varchar,50,6.軽費老人ホーム"
        Me.RadioButton636.Text = "6.軽費老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（混合型）"
        Me.RadioButton636.UseVisualStyleBackColor = True
        '
        'RadioButton637
        '
        Me.RadioButton637.AutoSize = True
        Me.RadioButton637.Location = New System.Drawing.Point(8, 84)
        Me.RadioButton637.Name = "RadioButton637"
        Me.RadioButton637.Size = New System.Drawing.Size(109, 28)
        Me.RadioButton637.TabIndex = 11
        Me.RadioButton637.TabStop = True
        Me.RadioButton637.Tag = "詳細_短期特定施設_施設区分,varchar,50,5.有料老人ホーム"
        Me.RadioButton637.Text = "5.有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（混合型）"
        Me.RadioButton637.UseVisualStyleBackColor = True
        '
        'RadioButton640
        '
        Me.RadioButton640.AutoSize = True
        Me.RadioButton640.Location = New System.Drawing.Point(8, 51)
        Me.RadioButton640.Name = "RadioButton640"
        Me.RadioButton640.Size = New System.Drawing.Size(119, 28)
        Me.RadioButton640.TabIndex = 4
        Me.RadioButton640.TabStop = True
        Me.RadioButton640.Tag = "詳細_短期特定施設_施設区分,varchar,50,2.経費老人ホーム"
        Me.RadioButton640.Text = "2.軽費老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（介護専用型）"
        Me.RadioButton640.UseVisualStyleBackColor = True
        '
        'RadioButton641
        '
        Me.RadioButton641.AutoSize = True
        Me.RadioButton641.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton641.Name = "RadioButton641"
        Me.RadioButton641.Size = New System.Drawing.Size(119, 28)
        Me.RadioButton641.TabIndex = 0
        Me.RadioButton641.TabStop = True
        Me.RadioButton641.Tag = "詳細_短期特定施設_施設区分,varchar,50,1.有料老人ホーム"
        Me.RadioButton641.Text = "1.有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（介護専用型）"
        Me.RadioButton641.UseVisualStyleBackColor = True
        '
        'GroupBox102
        '
        Me.GroupBox102.Controls.Add(Me.Panel61)
        Me.GroupBox102.Controls.Add(Me.Label83)
        Me.GroupBox102.Controls.Add(Me.Label420)
        Me.GroupBox102.Controls.Add(Me.Panel271)
        Me.GroupBox102.Controls.Add(Me.Panel222)
        Me.GroupBox102.Controls.Add(Me.Label343)
        Me.GroupBox102.Controls.Add(Me.Panel228)
        Me.GroupBox102.Controls.Add(Me.Panel229)
        Me.GroupBox102.Controls.Add(Me.Label347)
        Me.GroupBox102.Controls.Add(Me.Label348)
        Me.GroupBox102.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox102.Name = "GroupBox102"
        Me.GroupBox102.Size = New System.Drawing.Size(634, 137)
        Me.GroupBox102.TabIndex = 39
        Me.GroupBox102.TabStop = False
        Me.GroupBox102.Text = "その他該当する体制等"
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.RadioButton246)
        Me.Panel61.Controls.Add(Me.RadioButton247)
        Me.Panel61.Location = New System.Drawing.Point(200, 60)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(347, 20)
        Me.Panel61.TabIndex = 134
        '
        'RadioButton246
        '
        Me.RadioButton246.AutoSize = True
        Me.RadioButton246.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton246.Name = "RadioButton246"
        Me.RadioButton246.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton246.TabIndex = 1
        Me.RadioButton246.Tag = "詳細_短期特定施設_若年性認知症入居者受入加算,varchar,25,2.あり"
        Me.RadioButton246.Text = "2.あり"
        Me.RadioButton246.UseVisualStyleBackColor = True
        '
        'RadioButton247
        '
        Me.RadioButton247.AutoSize = True
        Me.RadioButton247.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton247.Name = "RadioButton247"
        Me.RadioButton247.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton247.TabIndex = 0
        Me.RadioButton247.Tag = "詳細_短期特定施設_若年性認知症入居者受入加算,varchar,25,1.なし"
        Me.RadioButton247.Text = "1.なし"
        Me.RadioButton247.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(17, 65)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(161, 12)
        Me.Label83.TabIndex = 133
        Me.Label83.Text = "若年性認知症入居者受入加算"
        '
        'Label420
        '
        Me.Label420.AutoSize = True
        Me.Label420.Location = New System.Drawing.Point(16, 90)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(138, 12)
        Me.Label420.TabIndex = 104
        Me.Label420.Text = "サービス提供体制強化加算"
        '
        'Panel271
        '
        Me.Panel271.Controls.Add(Me.RadioButton695)
        Me.Panel271.Controls.Add(Me.RadioButton699)
        Me.Panel271.Controls.Add(Me.RadioButton700)
        Me.Panel271.Controls.Add(Me.RadioButton701)
        Me.Panel271.Controls.Add(Me.RadioButton702)
        Me.Panel271.Location = New System.Drawing.Point(200, 84)
        Me.Panel271.Name = "Panel271"
        Me.Panel271.Size = New System.Drawing.Size(427, 20)
        Me.Panel271.TabIndex = 103
        '
        'RadioButton695
        '
        Me.RadioButton695.AutoSize = True
        Me.RadioButton695.Location = New System.Drawing.Point(92, 3)
        Me.RadioButton695.Name = "RadioButton695"
        Me.RadioButton695.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton695.TabIndex = 9
        Me.RadioButton695.TabStop = True
        Me.RadioButton695.Tag = "詳細_短期特定施設_サービス提供体制強化加算,varchar,10,2.加算Ⅰイ"
        Me.RadioButton695.Text = "2.加算Ⅰイ"
        Me.RadioButton695.UseVisualStyleBackColor = True
        '
        'RadioButton699
        '
        Me.RadioButton699.AutoSize = True
        Me.RadioButton699.Location = New System.Drawing.Point(363, 4)
        Me.RadioButton699.Name = "RadioButton699"
        Me.RadioButton699.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton699.TabIndex = 8
        Me.RadioButton699.TabStop = True
        Me.RadioButton699.Tag = "詳細_短期特定施設_サービス提供体制強化加算,varchar,10,5.加算Ⅲ"
        Me.RadioButton699.Text = "5.加算Ⅲ"
        Me.RadioButton699.UseVisualStyleBackColor = True
        '
        'RadioButton700
        '
        Me.RadioButton700.AutoSize = True
        Me.RadioButton700.Location = New System.Drawing.Point(274, 4)
        Me.RadioButton700.Name = "RadioButton700"
        Me.RadioButton700.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton700.TabIndex = 7
        Me.RadioButton700.TabStop = True
        Me.RadioButton700.Tag = "詳細_短期特定施設_サービス提供体制強化加算,varchar,10,4.加算Ⅱ"
        Me.RadioButton700.Text = "4.加算Ⅱ"
        Me.RadioButton700.UseVisualStyleBackColor = True
        '
        'RadioButton701
        '
        Me.RadioButton701.AutoSize = True
        Me.RadioButton701.Location = New System.Drawing.Point(183, 4)
        Me.RadioButton701.Name = "RadioButton701"
        Me.RadioButton701.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton701.TabIndex = 6
        Me.RadioButton701.TabStop = True
        Me.RadioButton701.Tag = "詳細_短期特定施設_サービス提供体制強化加算,varchar,10,3.加算Ⅰロ"
        Me.RadioButton701.Text = "3.加算Ⅰロ"
        Me.RadioButton701.UseVisualStyleBackColor = True
        '
        'RadioButton702
        '
        Me.RadioButton702.AutoSize = True
        Me.RadioButton702.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton702.Name = "RadioButton702"
        Me.RadioButton702.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton702.TabIndex = 5
        Me.RadioButton702.TabStop = True
        Me.RadioButton702.Tag = "詳細_短期特定施設_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton702.Text = "1.なし"
        Me.RadioButton702.UseVisualStyleBackColor = True
        '
        'Panel222
        '
        Me.Panel222.Controls.Add(Me.RadioButton207)
        Me.Panel222.Controls.Add(Me.RadioButton703)
        Me.Panel222.Controls.Add(Me.RadioButton644)
        Me.Panel222.Controls.Add(Me.RadioButton645)
        Me.Panel222.Controls.Add(Me.RadioButton646)
        Me.Panel222.Controls.Add(Me.RadioButton647)
        Me.Panel222.Location = New System.Drawing.Point(200, 108)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(428, 20)
        Me.Panel222.TabIndex = 100
        '
        'RadioButton207
        '
        Me.RadioButton207.AutoSize = True
        Me.RadioButton207.Location = New System.Drawing.Point(59, 4)
        Me.RadioButton207.Name = "RadioButton207"
        Me.RadioButton207.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton207.TabIndex = 10
        Me.RadioButton207.TabStop = True
        Me.RadioButton207.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton207.Text = "6.加算Ⅰ"
        Me.RadioButton207.UseVisualStyleBackColor = True
        '
        'RadioButton703
        '
        Me.RadioButton703.AutoSize = True
        Me.RadioButton703.Location = New System.Drawing.Point(132, 4)
        Me.RadioButton703.Name = "RadioButton703"
        Me.RadioButton703.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton703.TabIndex = 9
        Me.RadioButton703.TabStop = True
        Me.RadioButton703.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton703.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton703.UseVisualStyleBackColor = True
        '
        'RadioButton644
        '
        Me.RadioButton644.AutoSize = True
        Me.RadioButton644.Location = New System.Drawing.Point(363, 4)
        Me.RadioButton644.Name = "RadioButton644"
        Me.RadioButton644.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton644.TabIndex = 8
        Me.RadioButton644.TabStop = True
        Me.RadioButton644.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton644.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton644.UseVisualStyleBackColor = True
        '
        'RadioButton645
        '
        Me.RadioButton645.AutoSize = True
        Me.RadioButton645.Location = New System.Drawing.Point(286, 4)
        Me.RadioButton645.Name = "RadioButton645"
        Me.RadioButton645.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton645.TabIndex = 7
        Me.RadioButton645.TabStop = True
        Me.RadioButton645.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton645.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton645.UseVisualStyleBackColor = True
        '
        'RadioButton646
        '
        Me.RadioButton646.AutoSize = True
        Me.RadioButton646.Location = New System.Drawing.Point(209, 4)
        Me.RadioButton646.Name = "RadioButton646"
        Me.RadioButton646.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton646.TabIndex = 6
        Me.RadioButton646.TabStop = True
        Me.RadioButton646.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton646.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton646.UseVisualStyleBackColor = True
        '
        'RadioButton647
        '
        Me.RadioButton647.AutoSize = True
        Me.RadioButton647.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton647.Name = "RadioButton647"
        Me.RadioButton647.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton647.TabIndex = 5
        Me.RadioButton647.TabStop = True
        Me.RadioButton647.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton647.Text = "1.なし"
        Me.RadioButton647.UseVisualStyleBackColor = True
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(16, 109)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(125, 12)
        Me.Label343.TabIndex = 80
        Me.Label343.Text = "介護職員処遇改善加算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel228
        '
        Me.Panel228.Controls.Add(Me.RadioButton650)
        Me.Panel228.Controls.Add(Me.RadioButton651)
        Me.Panel228.Controls.Add(Me.RadioButton652)
        Me.Panel228.Location = New System.Drawing.Point(200, 14)
        Me.Panel228.Name = "Panel228"
        Me.Panel228.Size = New System.Drawing.Size(303, 21)
        Me.Panel228.TabIndex = 49
        '
        'RadioButton650
        '
        Me.RadioButton650.AutoSize = True
        Me.RadioButton650.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton650.Name = "RadioButton650"
        Me.RadioButton650.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton650.TabIndex = 2
        Me.RadioButton650.TabStop = True
        Me.RadioButton650.Tag = "詳細_短期特定施設_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton650.Text = "3.介護職員"
        Me.RadioButton650.UseVisualStyleBackColor = True
        '
        'RadioButton651
        '
        Me.RadioButton651.AutoSize = True
        Me.RadioButton651.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton651.Name = "RadioButton651"
        Me.RadioButton651.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton651.TabIndex = 1
        Me.RadioButton651.TabStop = True
        Me.RadioButton651.Tag = "詳細_短期特定施設_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton651.Text = "2.看護職員"
        Me.RadioButton651.UseVisualStyleBackColor = True
        '
        'RadioButton652
        '
        Me.RadioButton652.AutoSize = True
        Me.RadioButton652.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton652.Name = "RadioButton652"
        Me.RadioButton652.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton652.TabIndex = 0
        Me.RadioButton652.TabStop = True
        Me.RadioButton652.Tag = "詳細_短期特定施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton652.Text = "1.なし"
        Me.RadioButton652.UseVisualStyleBackColor = True
        '
        'Panel229
        '
        Me.Panel229.Controls.Add(Me.RadioButton653)
        Me.Panel229.Controls.Add(Me.RadioButton654)
        Me.Panel229.Location = New System.Drawing.Point(200, 37)
        Me.Panel229.Name = "Panel229"
        Me.Panel229.Size = New System.Drawing.Size(306, 20)
        Me.Panel229.TabIndex = 9
        '
        'RadioButton653
        '
        Me.RadioButton653.AutoSize = True
        Me.RadioButton653.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton653.Name = "RadioButton653"
        Me.RadioButton653.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton653.TabIndex = 1
        Me.RadioButton653.Tag = "詳細_短期特定施設_夜間看護体制,varchar,25,2.対応可"
        Me.RadioButton653.Text = "2.対応可"
        Me.RadioButton653.UseVisualStyleBackColor = True
        '
        'RadioButton654
        '
        Me.RadioButton654.AutoSize = True
        Me.RadioButton654.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton654.Name = "RadioButton654"
        Me.RadioButton654.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton654.TabIndex = 0
        Me.RadioButton654.Tag = "詳細_短期特定施設_夜間看護体制,varchar,25,1.対応不可"
        Me.RadioButton654.Text = "1.対応不可"
        Me.RadioButton654.UseVisualStyleBackColor = True
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(16, 19)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(148, 12)
        Me.Label347.TabIndex = 2
        Me.Label347.Text = "職員の欠員による減算の状況"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(16, 42)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(77, 12)
        Me.Label348.TabIndex = 1
        Me.Label348.Text = "夜間看護体制"
        '
        'grp33_特定施設
        '
        Me.grp33_特定施設.Controls.Add(Me.GroupBox5)
        Me.grp33_特定施設.Controls.Add(Me.GroupBox43)
        Me.grp33_特定施設.Controls.Add(Me.GroupBox26)
        Me.grp33_特定施設.Controls.Add(Me.GroupBox40)
        Me.grp33_特定施設.Location = New System.Drawing.Point(5, 7725)
        Me.grp33_特定施設.Name = "grp33_特定施設"
        Me.grp33_特定施設.Size = New System.Drawing.Size(915, 363)
        Me.grp33_特定施設.TabIndex = 129
        Me.grp33_特定施設.TabStop = False
        Me.grp33_特定施設.Text = "33.特定施設入居者生活介護"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel100)
        Me.GroupBox5.Controls.Add(Me.Label122)
        Me.GroupBox5.Location = New System.Drawing.Point(275, 288)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(616, 53)
        Me.GroupBox5.TabIndex = 208
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "その他"
        '
        'Panel100
        '
        Me.Panel100.Controls.Add(Me.rb33_口腔衛生管理体制加算_2)
        Me.Panel100.Controls.Add(Me.rb33_口腔衛生管理体制加算_1)
        Me.Panel100.Location = New System.Drawing.Point(199, 18)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(297, 20)
        Me.Panel100.TabIndex = 112
        '
        'rb33_口腔衛生管理体制加算_2
        '
        Me.rb33_口腔衛生管理体制加算_2.AutoSize = True
        Me.rb33_口腔衛生管理体制加算_2.Location = New System.Drawing.Point(96, 3)
        Me.rb33_口腔衛生管理体制加算_2.Name = "rb33_口腔衛生管理体制加算_2"
        Me.rb33_口腔衛生管理体制加算_2.Size = New System.Drawing.Size(49, 16)
        Me.rb33_口腔衛生管理体制加算_2.TabIndex = 1
        Me.rb33_口腔衛生管理体制加算_2.TabStop = True
        Me.rb33_口腔衛生管理体制加算_2.Tag = "詳細_特定施設_口腔衛生管理体制加算,varchar,50,2.あり"
        Me.rb33_口腔衛生管理体制加算_2.Text = "2.あり"
        Me.rb33_口腔衛生管理体制加算_2.UseVisualStyleBackColor = True
        '
        'rb33_口腔衛生管理体制加算_1
        '
        Me.rb33_口腔衛生管理体制加算_1.AutoSize = True
        Me.rb33_口腔衛生管理体制加算_1.Location = New System.Drawing.Point(3, 3)
        Me.rb33_口腔衛生管理体制加算_1.Name = "rb33_口腔衛生管理体制加算_1"
        Me.rb33_口腔衛生管理体制加算_1.Size = New System.Drawing.Size(50, 16)
        Me.rb33_口腔衛生管理体制加算_1.TabIndex = 0
        Me.rb33_口腔衛生管理体制加算_1.TabStop = True
        Me.rb33_口腔衛生管理体制加算_1.Tag = "詳細_特定施設_口腔衛生管理体制加算,varchar,50,1.なし"
        Me.rb33_口腔衛生管理体制加算_1.Text = "1.なし"
        Me.rb33_口腔衛生管理体制加算_1.UseVisualStyleBackColor = True
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(16, 24)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(125, 12)
        Me.Label122.TabIndex = 111
        Me.Label122.Text = "口腔衛生管理体制加算"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.RadioButton349)
        Me.GroupBox43.Controls.Add(Me.RadioButton350)
        Me.GroupBox43.Location = New System.Drawing.Point(165, 19)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(106, 74)
        Me.GroupBox43.TabIndex = 42
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "人員配置区分"
        '
        'RadioButton349
        '
        Me.RadioButton349.AutoSize = True
        Me.RadioButton349.Location = New System.Drawing.Point(5, 37)
        Me.RadioButton349.Name = "RadioButton349"
        Me.RadioButton349.Size = New System.Drawing.Size(92, 28)
        Me.RadioButton349.TabIndex = 4
        Me.RadioButton349.TabStop = True
        Me.RadioButton349.Tag = "詳細_特定施設_人員区分,varchar,50,2.外部サービス利用型"
        Me.RadioButton349.Text = "2.外部サービス" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　利用型"
        Me.RadioButton349.UseVisualStyleBackColor = True
        '
        'RadioButton350
        '
        Me.RadioButton350.AutoSize = True
        Me.RadioButton350.Location = New System.Drawing.Point(5, 20)
        Me.RadioButton350.Name = "RadioButton350"
        Me.RadioButton350.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton350.TabIndex = 0
        Me.RadioButton350.TabStop = True
        Me.RadioButton350.Tag = "詳細_特定施設_人員区分,varchar,50,1.一般型"
        Me.RadioButton350.Text = "1.一般型"
        Me.RadioButton350.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.RadioButton443)
        Me.GroupBox26.Controls.Add(Me.RadioButton442)
        Me.GroupBox26.Controls.Add(Me.RadioButton17)
        Me.GroupBox26.Controls.Add(Me.RadioButton16)
        Me.GroupBox26.Controls.Add(Me.RadioButton339)
        Me.GroupBox26.Controls.Add(Me.RadioButton340)
        Me.GroupBox26.Controls.Add(Me.RadioButton341)
        Me.GroupBox26.Controls.Add(Me.RadioButton342)
        Me.GroupBox26.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(155, 293)
        Me.GroupBox26.TabIndex = 41
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "施設等の区分"
        '
        'RadioButton443
        '
        Me.RadioButton443.AutoSize = True
        Me.RadioButton443.Location = New System.Drawing.Point(8, 250)
        Me.RadioButton443.Name = "RadioButton443"
        Me.RadioButton443.Size = New System.Drawing.Size(139, 28)
        Me.RadioButton443.TabIndex = 14
        Me.RadioButton443.TabStop = True
        Me.RadioButton443.Tag = "詳細_特定施設_施設区分,varchar,50,8.高齢者専用賃貸住宅"
        Me.RadioButton443.Text = "8.高齢者専用賃貸住宅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（混合型）"
        Me.RadioButton443.UseVisualStyleBackColor = True
        '
        'RadioButton442
        '
        Me.RadioButton442.AutoSize = True
        Me.RadioButton442.Location = New System.Drawing.Point(8, 217)
        Me.RadioButton442.Name = "RadioButton442"
        Me.RadioButton442.Size = New System.Drawing.Size(109, 28)
        Me.RadioButton442.TabIndex = 13
        Me.RadioButton442.TabStop = True
        Me.RadioButton442.Tag = "詳細_特定施設_施設区分,varchar,50,7.養護老人ホーム"
        Me.RadioButton442.Text = "7.養護老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（混合型）"
        Me.RadioButton442.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(8, 183)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(109, 28)
        Me.RadioButton17.TabIndex = 12
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "詳細_特定施設_施設区分,varchar,50,6.軽費老人ホーム"
        Me.RadioButton17.Text = "6.軽費老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（混合型）"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(8, 148)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(109, 28)
        Me.RadioButton16.TabIndex = 11
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "詳細_特定施設_施設区分,varchar,50,5.有料老人ホーム"
        Me.RadioButton16.Text = "5.有料老人ホーム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（混合型）"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton339
        '
        Me.RadioButton339.AutoSize = True
        Me.RadioButton339.Location = New System.Drawing.Point(8, 117)
        Me.RadioButton339.Name = "RadioButton339"
        End Sub
    End Class
