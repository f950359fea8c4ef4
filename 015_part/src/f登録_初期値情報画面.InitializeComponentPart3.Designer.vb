Partial Class f登録_初期値情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'MyNumeric11
        '
        Me.MyNumeric11.BackColor = System.Drawing.Color.White
        Me.MyNumeric11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric11.Isピリオドを許可する = False
        Me.MyNumeric11.Isマイナスを許可する = False
        Me.MyNumeric11.Location = New System.Drawing.Point(86, 97)
        Me.MyNumeric11.Name = "MyNumeric11"
        Me.MyNumeric11.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric11.TabIndex = 226
        Me.MyNumeric11.Tag = "バイタル_初期値_血圧低_適正下限値,varchar,3"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(27, 102)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 12)
        Me.Label19.TabIndex = 235
        Me.Label19.Text = "血圧  低："
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.Location = New System.Drawing.Point(139, 16)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(41, 12)
        Me.Label415.TabIndex = 234
        Me.Label415.Text = "上限値"
        '
        'Label414
        '
        Me.Label414.AutoSize = True
        Me.Label414.Location = New System.Drawing.Point(81, 16)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(41, 12)
        Me.Label414.TabIndex = 233
        Me.Label414.Text = "下限値"
        '
        'MyNumeric9
        '
        Me.MyNumeric9._MyToolTip = ""
        Me.MyNumeric9.BackColor = System.Drawing.Color.White
        Me.MyNumeric9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric9.Isピリオドを許可する = False
        Me.MyNumeric9.Isマイナスを許可する = False
        Me.MyNumeric9.Location = New System.Drawing.Point(144, 141)
        Me.MyNumeric9.Name = "MyNumeric9"
        Me.MyNumeric9.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric9.TabIndex = 238
        Me.MyNumeric9.Tag = "バイタル_初期値_酸素_適正上限値,varchar,3"
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(121, 145)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(17, 12)
        Me.Label373.TabIndex = 230
        Me.Label373.Text = "～"
        '
        'MyNumeric10
        '
        Me.MyNumeric10._MyToolTip = ""
        Me.MyNumeric10.BackColor = System.Drawing.Color.White
        Me.MyNumeric10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric10.Isピリオドを許可する = False
        Me.MyNumeric10.Isマイナスを許可する = False
        Me.MyNumeric10.Location = New System.Drawing.Point(86, 141)
        Me.MyNumeric10.Name = "MyNumeric10"
        Me.MyNumeric10.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric10.TabIndex = 236
        Me.MyNumeric10.Tag = "バイタル_初期値_酸素_適正下限値,varchar,3"
        '
        'MyNumeric7
        '
        Me.MyNumeric7._MyToolTip = ""
        Me.MyNumeric7.BackColor = System.Drawing.Color.White
        Me.MyNumeric7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric7.Isピリオドを許可する = True
        Me.MyNumeric7.Isマイナスを許可する = False
        Me.MyNumeric7.Location = New System.Drawing.Point(144, 119)
        Me.MyNumeric7.Name = "MyNumeric7"
        Me.MyNumeric7.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric7.TabIndex = 231
        Me.MyNumeric7.Tag = "バイタル_初期値_体温_適正上限値,varchar,4"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(121, 123)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(17, 12)
        Me.Label372.TabIndex = 227
        Me.Label372.Text = "～"
        '
        'MyNumeric8
        '
        Me.MyNumeric8._MyToolTip = ""
        Me.MyNumeric8.BackColor = System.Drawing.Color.White
        Me.MyNumeric8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric8.Isピリオドを許可する = True
        Me.MyNumeric8.Isマイナスを許可する = False
        Me.MyNumeric8.Location = New System.Drawing.Point(86, 119)
        Me.MyNumeric8.Name = "MyNumeric8"
        Me.MyNumeric8.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric8.TabIndex = 229
        Me.MyNumeric8.Tag = "バイタル_初期値_体温_適正下限値,varchar,4"
        '
        'MyNumeric5
        '
        Me.MyNumeric5._MyToolTip = ""
        Me.MyNumeric5.BackColor = System.Drawing.Color.White
        Me.MyNumeric5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric5.Isピリオドを許可する = False
        Me.MyNumeric5.Isマイナスを許可する = False
        Me.MyNumeric5.Location = New System.Drawing.Point(144, 75)
        Me.MyNumeric5.Name = "MyNumeric5"
        Me.MyNumeric5.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric5.TabIndex = 225
        Me.MyNumeric5.Tag = "バイタル_初期値_血圧_適正上限値,varchar,3"
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(121, 79)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(17, 12)
        Me.Label371.TabIndex = 224
        Me.Label371.Text = "～"
        '
        'MyNumeric6
        '
        Me.MyNumeric6._MyToolTip = ""
        Me.MyNumeric6.BackColor = System.Drawing.Color.White
        Me.MyNumeric6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric6.Isピリオドを許可する = False
        Me.MyNumeric6.Isマイナスを許可する = False
        Me.MyNumeric6.Location = New System.Drawing.Point(86, 75)
        Me.MyNumeric6.Name = "MyNumeric6"
        Me.MyNumeric6.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric6.TabIndex = 223
        Me.MyNumeric6.Tag = "バイタル_初期値_血圧_適正下限値,varchar,3"
        '
        'MyNumeric3
        '
        Me.MyNumeric3._MyToolTip = ""
        Me.MyNumeric3.BackColor = System.Drawing.Color.White
        Me.MyNumeric3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric3.Isピリオドを許可する = False
        Me.MyNumeric3.Isマイナスを許可する = False
        Me.MyNumeric3.Location = New System.Drawing.Point(144, 53)
        Me.MyNumeric3.Name = "MyNumeric3"
        Me.MyNumeric3.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric3.TabIndex = 222
        Me.MyNumeric3.Tag = "バイタル_初期値_呼吸_適正上限値,varchar,3"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(121, 57)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(17, 12)
        Me.Label370.TabIndex = 221
        Me.Label370.Text = "～"
        '
        'MyNumeric4
        '
        Me.MyNumeric4._MyToolTip = ""
        Me.MyNumeric4.BackColor = System.Drawing.Color.White
        Me.MyNumeric4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric4.Isピリオドを許可する = False
        Me.MyNumeric4.Isマイナスを許可する = False
        Me.MyNumeric4.Location = New System.Drawing.Point(86, 53)
        Me.MyNumeric4.Name = "MyNumeric4"
        Me.MyNumeric4.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric4.TabIndex = 220
        Me.MyNumeric4.Tag = "バイタル_初期値_呼吸_適正下限値,varchar,3"
        '
        'MyNumeric2
        '
        Me.MyNumeric2._MyToolTip = ""
        Me.MyNumeric2.BackColor = System.Drawing.Color.White
        Me.MyNumeric2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric2.Isピリオドを許可する = False
        Me.MyNumeric2.Isマイナスを許可する = False
        Me.MyNumeric2.Location = New System.Drawing.Point(86, 32)
        Me.MyNumeric2.Name = "MyNumeric2"
        Me.MyNumeric2.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric2.TabIndex = 217
        Me.MyNumeric2.Tag = "バイタル_初期値_脈拍_適正下限値,varchar,3"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(121, 36)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(17, 12)
        Me.Label324.TabIndex = 218
        Me.Label324.Text = "～"
        '
        'MyNumeric1
        '
        Me.MyNumeric1._MyToolTip = ""
        Me.MyNumeric1.BackColor = System.Drawing.Color.White
        Me.MyNumeric1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric1.Isピリオドを許可する = False
        Me.MyNumeric1.Isマイナスを許可する = False
        Me.MyNumeric1.Location = New System.Drawing.Point(144, 32)
        Me.MyNumeric1.Name = "MyNumeric1"
        Me.MyNumeric1.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric1.TabIndex = 219
        Me.MyNumeric1.Tag = "バイタル_初期値_脈拍_適正上限値,varchar,3"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(11, 144)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(71, 12)
        Me.Label365.TabIndex = 8
        Me.Label365.Text = "酸素飽和度："
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(47, 125)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(35, 12)
        Me.Label366.TabIndex = 6
        Me.Label366.Text = "体温："
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(27, 80)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(55, 12)
        Me.Label367.TabIndex = 4
        Me.Label367.Text = "血圧  高："
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(47, 58)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(35, 12)
        Me.Label368.TabIndex = 2
        Me.Label368.Text = "呼吸："
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(47, 37)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(35, 12)
        Me.Label369.TabIndex = 0
        Me.Label369.Text = "脈拍："
        '
        'tabPage排泄関係
        '
        Me.tabPage排泄関係.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage排泄関係.Controls.Add(Me.LabelIconEx)
        Me.tabPage排泄関係.Controls.Add(Me.btn排泄_アイコン)
        Me.tabPage排泄関係.Controls.Add(Me.排泄記録_排泄アイコンリスト)
        Me.tabPage排泄関係.Controls.Add(Me.Label10)
        Me.tabPage排泄関係.Controls.Add(Me.Panel1)
        Me.tabPage排泄関係.Controls.Add(Me.Label13)
        Me.tabPage排泄関係.Controls.Add(Me.btn排泄記録_排泄用具)
        Me.tabPage排泄関係.Controls.Add(Me.dgv排泄記録_排泄用具)
        Me.tabPage排泄関係.Controls.Add(Me.Label17)
        Me.tabPage排泄関係.Controls.Add(Me.btn排泄記録_排便形態)
        Me.tabPage排泄関係.Controls.Add(Me.dgv排泄記録_排便形態)
        Me.tabPage排泄関係.Controls.Add(Me.Label15)
        Me.tabPage排泄関係.Controls.Add(Me.btn排泄記録_排便量)
        Me.tabPage排泄関係.Controls.Add(Me.dgv排泄記録_排便量)
        Me.tabPage排泄関係.Controls.Add(Me.Label16)
        Me.tabPage排泄関係.Controls.Add(Me.btn排泄記録_排尿形態)
        Me.tabPage排泄関係.Controls.Add(Me.dgv排泄記録_排尿形態)
        Me.tabPage排泄関係.Controls.Add(Me.Label14)
        Me.tabPage排泄関係.Controls.Add(Me.btn排泄記録_排尿量)
        Me.tabPage排泄関係.Controls.Add(Me.dgv排泄記録_排尿量)
        Me.tabPage排泄関係.Location = New System.Drawing.Point(4, 22)
        Me.tabPage排泄関係.Name = "tabPage排泄関係"
        Me.tabPage排泄関係.Size = New System.Drawing.Size(892, 421)
        Me.tabPage排泄関係.TabIndex = 4
        Me.tabPage排泄関係.Text = "排泄関係"
        '
        'LabelIconEx
        '
        Me.LabelIconEx.AutoSize = True
        Me.LabelIconEx.Location = New System.Drawing.Point(731, 33)
        Me.LabelIconEx.Name = "LabelIconEx"
        Me.LabelIconEx.Size = New System.Drawing.Size(136, 12)
        Me.LabelIconEx.TabIndex = 10
        Me.LabelIconEx.Text = "（ファーストケアポータブル用）"
        '
        'btn排泄_アイコン
        '
        Me.btn排泄_アイコン.Location = New System.Drawing.Point(784, 355)
        Me.btn排泄_アイコン.Name = "btn排泄_アイコン"
        Me.btn排泄_アイコン.Size = New System.Drawing.Size(75, 23)
        Me.btn排泄_アイコン.TabIndex = 4
        Me.btn排泄_アイコン.Text = "アイコン設定"
        Me.btn排泄_アイコン.UseVisualStyleBackColor = True
        '
        '排泄記録_排泄アイコンリスト
        '
        Me.排泄記録_排泄アイコンリスト.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.排泄記録_排泄アイコンリスト.DefaultCellStyle = DataGridViewCellStyle16
        Me.排泄記録_排泄アイコンリスト.Location = New System.Drawing.Point(669, 49)
        Me.排泄記録_排泄アイコンリスト.Name = "排泄記録_排泄アイコンリスト"
        Me.排泄記録_排泄アイコンリスト.RowTemplate.Height = 42
        Me.排泄記録_排泄アイコンリスト.Size = New System.Drawing.Size(190, 300)
        Me.排泄記録_排泄アイコンリスト.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(667, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = " 排泄アイコン"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(655, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(221, 365)
        Me.Panel1.TabIndex = 383
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 12)
        Me.Label13.TabIndex = 382
        Me.Label13.Text = " 排尿量"
        '
        'btn排泄記録_排泄用具
        '
        Me.btn排泄記録_排泄用具.Location = New System.Drawing.Point(523, 223)
        Me.btn排泄記録_排泄用具.Name = "btn排泄記録_排泄用具"
        Me.btn排泄記録_排泄用具.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排泄用具.TabIndex = 381
        Me.btn排泄記録_排泄用具.Text = "排泄用具設定"
        Me.btn排泄記録_排泄用具.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排泄用具
        '
        Me.dgv排泄記録_排泄用具.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排泄用具.Location = New System.Drawing.Point(392, 24)
        Me.dgv排泄記録_排泄用具.Name = "dgv排泄記録_排泄用具"
        Me.dgv排泄記録_排泄用具.RowTemplate.Height = 21
        Me.dgv排泄記録_排泄用具.Size = New System.Drawing.Size(221, 192)
        Me.dgv排泄記録_排泄用具.TabIndex = 380
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(390, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 12)
        Me.Label17.TabIndex = 379
        Me.Label17.Text = " 排泄用具"
        '
        'btn排泄記録_排便形態
        '
        Me.btn排泄記録_排便形態.Location = New System.Drawing.Point(285, 392)
        Me.btn排泄記録_排便形態.Name = "btn排泄記録_排便形態"
        Me.btn排泄記録_排便形態.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排便形態.TabIndex = 378
        Me.btn排泄記録_排便形態.Text = "排便形態設定"
        Me.btn排泄記録_排便形態.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排便形態
        '
        Me.dgv排泄記録_排便形態.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排便形態.Location = New System.Drawing.Point(204, 239)
        Me.dgv排泄記録_排便形態.Name = "dgv排泄記録_排便形態"
        Me.dgv排泄記録_排便形態.RowTemplate.Height = 21
        Me.dgv排泄記録_排便形態.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排便形態.TabIndex = 377
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(202, 223)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 376
        Me.Label15.Text = " 排便形態"
        '
        'btn排泄記録_排便量
        '
        Me.btn排泄記録_排便量.Location = New System.Drawing.Point(98, 392)
        Me.btn排泄記録_排便量.Name = "btn排泄記録_排便量"
        Me.btn排泄記録_排便量.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排便量.TabIndex = 375
        Me.btn排泄記録_排便量.Text = "排便量設定"
        Me.btn排泄記録_排便量.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排便量
        '
        Me.dgv排泄記録_排便量.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排便量.Location = New System.Drawing.Point(17, 239)
        Me.dgv排泄記録_排便量.Name = "dgv排泄記録_排便量"
        Me.dgv排泄記録_排便量.RowTemplate.Height = 21
        Me.dgv排泄記録_排便量.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排便量.TabIndex = 374
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 223)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 12)
        Me.Label16.TabIndex = 373
        Me.Label16.Text = " 排便量"
        '
        'btn排泄記録_排尿形態
        '
        Me.btn排泄記録_排尿形態.Location = New System.Drawing.Point(285, 177)
        Me.btn排泄記録_排尿形態.Name = "btn排泄記録_排尿形態"
        Me.btn排泄記録_排尿形態.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排尿形態.TabIndex = 372
        Me.btn排泄記録_排尿形態.Text = "排尿形態設定"
        Me.btn排泄記録_排尿形態.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排尿形態
        '
        Me.dgv排泄記録_排尿形態.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排尿形態.Location = New System.Drawing.Point(204, 24)
        Me.dgv排泄記録_排尿形態.Name = "dgv排泄記録_排尿形態"
        Me.dgv排泄記録_排尿形態.RowTemplate.Height = 21
        Me.dgv排泄記録_排尿形態.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排尿形態.TabIndex = 371
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(202, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 12)
        Me.Label14.TabIndex = 370
        Me.Label14.Text = " 排尿形態"
        '
        'btn排泄記録_排尿量
        '
        Me.btn排泄記録_排尿量.Location = New System.Drawing.Point(98, 177)
        Me.btn排泄記録_排尿量.Name = "btn排泄記録_排尿量"
        Me.btn排泄記録_排尿量.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排尿量.TabIndex = 369
        Me.btn排泄記録_排尿量.Text = "排尿量設定"
        Me.btn排泄記録_排尿量.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排尿量
        '
        Me.dgv排泄記録_排尿量.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排尿量.Location = New System.Drawing.Point(17, 24)
        Me.dgv排泄記録_排尿量.Name = "dgv排泄記録_排尿量"
        Me.dgv排泄記録_排尿量.RowTemplate.Height = 21
        Me.dgv排泄記録_排尿量.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排尿量.TabIndex = 368
        '
        'tabPage入浴
        '
        Me.tabPage入浴.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage入浴.Controls.Add(Me.btn入浴記録_入浴方法)
        Me.tabPage入浴.Controls.Add(Me.dgv入浴記録_入浴方法)
        Me.tabPage入浴.Controls.Add(Me.Label11)
        Me.tabPage入浴.Location = New System.Drawing.Point(4, 22)
        Me.tabPage入浴.Name = "tabPage入浴"
        Me.tabPage入浴.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage入浴.Size = New System.Drawing.Size(892, 421)
        Me.tabPage入浴.TabIndex = 6
        Me.tabPage入浴.Text = "入浴関係"
        '
        'btn入浴記録_入浴方法
        '
        Me.btn入浴記録_入浴方法.Location = New System.Drawing.Point(56, 300)
        Me.btn入浴記録_入浴方法.Name = "btn入浴記録_入浴方法"
        Me.btn入浴記録_入浴方法.Size = New System.Drawing.Size(90, 23)
        Me.btn入浴記録_入浴方法.TabIndex = 369
        Me.btn入浴記録_入浴方法.Text = "入浴方法設定"
        Me.btn入浴記録_入浴方法.UseVisualStyleBackColor = True
        '
        'dgv入浴記録_入浴方法
        '
        Me.dgv入浴記録_入浴方法.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv入浴記録_入浴方法.Location = New System.Drawing.Point(56, 59)
        Me.dgv入浴記録_入浴方法.Name = "dgv入浴記録_入浴方法"
        Me.dgv入浴記録_入浴方法.RowTemplate.Height = 21
        Me.dgv入浴記録_入浴方法.Size = New System.Drawing.Size(251, 234)
        Me.dgv入浴記録_入浴方法.TabIndex = 368
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(54, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 367
        Me.Label11.Text = "入浴方法"
        '
        'tabPage勤務帯
        '
        Me.tabPage勤務帯.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage勤務帯.Controls.Add(Me.Label6)
        Me.tabPage勤務帯.Controls.Add(Me.Label2)
        Me.tabPage勤務帯.Controls.Add(Me.txt夜勤2)
        Me.tabPage勤務帯.Location = New System.Drawing.Point(4, 22)
        Me.tabPage勤務帯.Name = "tabPage勤務帯"
        Me.tabPage勤務帯.Size = New System.Drawing.Size(892, 421)
        Me.tabPage勤務帯.TabIndex = 5
        Me.tabPage勤務帯.Text = "レポート"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(33, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(526, 42)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "「レポート」は≪日常業務≫〈レポート〉画面に表示する記録のレポート期限に関連します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "例）「夜勤終了時刻」を8：30と指定し、レポート期限を3日間とした場合、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　 4日目の夜勤終了時刻までをレポート表示期限とします。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "夜勤終了時刻"
        '
        'tabPage送迎車
        '
        Me.tabPage送迎車.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage送迎車.Controls.Add(Me.btn送迎車_送迎車設定)
        Me.tabPage送迎車.Controls.Add(Me.dgv送迎車_送迎車)
        Me.tabPage送迎車.Controls.Add(Me.Label18)
        Me.tabPage送迎車.Location = New System.Drawing.Point(4, 22)
        Me.tabPage送迎車.Name = "tabPage送迎車"
        Me.tabPage送迎車.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage送迎車.Size = New System.Drawing.Size(892, 421)
        Me.tabPage送迎車.TabIndex = 8
        Me.tabPage送迎車.Text = "送迎車"
        '
        'btn送迎車_送迎車設定
        '
        Me.btn送迎車_送迎車設定.Location = New System.Drawing.Point(56, 300)
        Me.btn送迎車_送迎車設定.Name = "btn送迎車_送迎車設定"
        Me.btn送迎車_送迎車設定.Size = New System.Drawing.Size(90, 23)
        Me.btn送迎車_送迎車設定.TabIndex = 372
        Me.btn送迎車_送迎車設定.Text = "送迎車設定"
        Me.btn送迎車_送迎車設定.UseVisualStyleBackColor = True
        '
        'dgv送迎車_送迎車
        '
        Me.dgv送迎車_送迎車.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv送迎車_送迎車.Location = New System.Drawing.Point(56, 59)
        Me.dgv送迎車_送迎車.Name = "dgv送迎車_送迎車"
        Me.dgv送迎車_送迎車.RowTemplate.Height = 21
        Me.dgv送迎車_送迎車.Size = New System.Drawing.Size(251, 234)
        Me.dgv送迎車_送迎車.TabIndex = 371
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(54, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 370
        Me.Label18.Text = "送迎車"
        '
        'tabPage療養食
        '
        Me.tabPage療養食.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage療養食.Controls.Add(Me.Link療養食加算)
        Me.tabPage療養食.Controls.Add(Me.gb療養食加算)
        Me.tabPage療養食.Location = New System.Drawing.Point(4, 22)
        Me.tabPage療養食.Name = "tabPage療養食"
        Me.tabPage療養食.Size = New System.Drawing.Size(892, 421)
        Me.tabPage療養食.TabIndex = 9
        Me.tabPage療養食.Text = "療養食"
        '
        'gb療養食加算
        '
        Me.gb療養食加算.Controls.Add(Me.Label32)
        Me.gb療養食加算.Controls.Add(Me.Label31)
        Me.gb療養食加算.Controls.Add(Me.Label30)
        Me.gb療養食加算.Controls.Add(Me.Label29)
        Me.gb療養食加算.Controls.Add(Me.Label28)
        Me.gb療養食加算.Controls.Add(Me.Panel11)
        Me.gb療養食加算.Location = New System.Drawing.Point(16, 13)
        Me.gb療養食加算.Name = "gb療養食加算"
        Me.gb療養食加算.Size = New System.Drawing.Size(827, 226)
        Me.gb療養食加算.TabIndex = 243
        Me.gb療養食加算.TabStop = False
        Me.gb療養食加算.Text = "療養食加算の算定"
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(9, 100)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(798, 14)
        Me.Label28.TabIndex = 612
        Me.Label28.Text = "※事業所情報で療養食加算を「算定しない」とした場合、いずれかが選択されていても自動的に療養食加算を算定することはありません。"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Controls.Add(Me.Label27)
        Me.Panel11.Controls.Add(Me.Label26)
        Me.Panel11.Controls.Add(Me.Label25)
        Me.Panel11.Controls.Add(Me.Label24)
        Me.Panel11.Controls.Add(Me.Label22)
        Me.Panel11.Controls.Add(Me.Label21)
        Me.Panel11.Controls.Add(Me.rdoBtn療養食加算_食事箋なし_記録なし)
        Me.Panel11.Controls.Add(Me.rdoBtn療養食加算_食事箋あり_記録なし)
        Me.Panel11.Controls.Add(Me.rdoBtn療養食加算_食事箋あり_記録あり)
        Me.Panel11.Location = New System.Drawing.Point(6, 21)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(801, 74)
        Me.Panel11.TabIndex = 375
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(418, 53)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(153, 12)
        Me.Label27.TabIndex = 610
        Me.Label27.Text = "入所期間管理 部屋予約画面"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(418, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 12)
        Me.Label26.TabIndex = 609
        Me.Label26.Text = "食事箋登録画面"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(418, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 12)
        Me.Label25.TabIndex = 608
        Me.Label25.Text = "食事箋登録画面"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(332, 51)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(439, 17)
        Me.Label24.TabIndex = 607
        Me.Label24.Text = "→　利用者毎に、入所期間管理 部屋予約画面 で算定回数の設定が必要です。"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(332, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(439, 17)
        Me.Label22.TabIndex = 606
        Me.Label22.Text = "→　利用者毎に、食事箋登録画面 で算定回数の設定が必要です。"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(332, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(439, 17)
        Me.Label21.TabIndex = 605
        Me.Label21.Text = "→　利用者毎に、食事箋登録画面 で算定回数の設定が必要です。"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoBtn療養食加算_食事箋なし_記録なし
        '
        Me.rdoBtn療養食加算_食事箋なし_記録なし.AutoSize = True
        Me.rdoBtn療養食加算_食事箋なし_記録なし.Location = New System.Drawing.Point(5, 51)
        Me.rdoBtn療養食加算_食事箋なし_記録なし.Name = "rdoBtn療養食加算_食事箋なし_記録なし"
        Me.rdoBtn療養食加算_食事箋なし_記録なし.Size = New System.Drawing.Size(321, 16)
        Me.rdoBtn療養食加算_食事箋なし_記録なし.TabIndex = 2
        Me.rdoBtn療養食加算_食事箋なし_記録なし.TabStop = True
        Me.rdoBtn療養食加算_食事箋なし_記録なし.Tag = "療養食加算_食事箋記録連動,varchar,1,2"
        Me.rdoBtn療養食加算_食事箋なし_記録なし.Text = "部屋予約で算定有無・回数を設定する（食事箋を使用しない）"
        Me.rdoBtn療養食加算_食事箋なし_記録なし.UseVisualStyleBackColor = True
        '
        'rdoBtn療養食加算_食事箋あり_記録なし
        '
        Me.rdoBtn療養食加算_食事箋あり_記録なし.AutoSize = True
        Me.rdoBtn療養食加算_食事箋あり_記録なし.Location = New System.Drawing.Point(5, 29)
        Me.rdoBtn療養食加算_食事箋あり_記録なし.Name = "rdoBtn療養食加算_食事箋あり_記録なし"
        Me.rdoBtn療養食加算_食事箋あり_記録なし.Size = New System.Drawing.Size(321, 16)
        Me.rdoBtn療養食加算_食事箋あり_記録なし.TabIndex = 1
        Me.rdoBtn療養食加算_食事箋あり_記録なし.TabStop = True
        Me.rdoBtn療養食加算_食事箋あり_記録なし.Tag = "療養食加算_食事箋記録連動,varchar,1,1"
        Me.rdoBtn療養食加算_食事箋あり_記録なし.Text = "食事箋で算定有無・回数を設定する（食事記録を使用しない）"
        Me.rdoBtn療養食加算_食事箋あり_記録なし.UseVisualStyleBackColor = True
        '
        'rdoBtn療養食加算_食事箋あり_記録あり
        '
        Me.rdoBtn療養食加算_食事箋あり_記録あり.AutoSize = True
        Me.rdoBtn療養食加算_食事箋あり_記録あり.Location = New System.Drawing.Point(5, 7)
        Me.rdoBtn療養食加算_食事箋あり_記録あり.Name = "rdoBtn療養食加算_食事箋あり_記録あり"
        Me.rdoBtn療養食加算_食事箋あり_記録あり.Size = New System.Drawing.Size(311, 16)
        Me.rdoBtn療養食加算_食事箋あり_記録あり.TabIndex = 0
        Me.rdoBtn療養食加算_食事箋あり_記録あり.TabStop = True
        Me.rdoBtn療養食加算_食事箋あり_記録あり.Tag = "療養食加算_食事箋記録連動,varchar,1,0"
        Me.rdoBtn療養食加算_食事箋あり_記録あり.Text = "食事箋で算定有無・回数を設定する（食事記録を使用する）"
        Me.rdoBtn療養食加算_食事箋あり_記録あり.UseVisualStyleBackColor = True
        '
        'tabPageショートステイ_付帯サービス
        '
        Me.tabPageショートステイ_付帯サービス.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPageショートステイ_付帯サービス.Controls.Add(Me.GroupBox2)
        Me.tabPageショートステイ_付帯サービス.Controls.Add(Me.TabControl11)
        Me.tabPageショートステイ_付帯サービス.Location = New System.Drawing.Point(4, 22)
        Me.tabPageショートステイ_付帯サービス.Name = "tabPageショートステイ_付帯サービス"
        Me.tabPageショートステイ_付帯サービス.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageショートステイ_付帯サービス.Size = New System.Drawing.Size(941, 502)
        Me.tabPageショートステイ_付帯サービス.TabIndex = 1
        Me.tabPageショートステイ_付帯サービス.Text = "ショートステイ・付帯サービス"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 395)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(398, 58)
        Me.GroupBox2.TabIndex = 593
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "利用者請求"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(21, 26)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(307, 16)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Tag = "利用者請求_ショートステイ限度単位数超過時の食費居住費は保険単価で請求する,varchar" &
    ",1"
        Me.CheckBox4.Text = "限度単位数超過時の食費・居住費は保険単価で請求する"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TabControl11
        '
        Me.TabControl11.Controls.Add(Me.TabPage24)
        Me.TabControl11.Controls.Add(Me.TabPage25)
        Me.TabControl11.Location = New System.Drawing.Point(8, 10)
        Me.TabControl11.Name = "TabControl11"
        Me.TabControl11.SelectedIndex = 0
        Me.TabControl11.Size = New System.Drawing.Size(900, 369)
        Me.TabControl11.TabIndex = 592
        '
        'TabPage24
        '
        Me.TabPage24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage24.Controls.Add(Me.GroupBox59)
        Me.TabPage24.Controls.Add(Me.GroupBox60)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage24.Size = New System.Drawing.Size(892, 343)
        Me.TabPage24.TabIndex = 0
        Me.TabPage24.Text = "介護給付"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.Label249)
        Me.GroupBox59.Controls.Add(Me.Label250)
        Me.GroupBox59.Controls.Add(Me.ComboBox115)
        Me.GroupBox59.Controls.Add(Me.Label251)
        Me.GroupBox59.Controls.Add(Me.ComboBox116)
        Me.GroupBox59.Controls.Add(Me.ComboBox117)
        Me.GroupBox59.Controls.Add(Me.Label252)
        Me.GroupBox59.Controls.Add(Me.Label253)
        Me.GroupBox59.Controls.Add(Me.ComboBox118)
        Me.GroupBox59.Controls.Add(Me.ComboBox119)
        Me.GroupBox59.Controls.Add(Me.Label254)
        Me.GroupBox59.Controls.Add(Me.ComboBox120)
        Me.GroupBox59.Controls.Add(Me.ComboBox121)
        Me.GroupBox59.Controls.Add(Me.ComboBox122)
        Me.GroupBox59.Controls.Add(Me.Label260)
        Me.GroupBox59.Controls.Add(Me.Label261)
        Me.GroupBox59.Controls.Add(Me.ComboBox123)
        Me.GroupBox59.Controls.Add(Me.Label262)
        Me.GroupBox59.Controls.Add(Me.Label263)
        Me.GroupBox59.Controls.Add(Me.ComboBox124)
        Me.GroupBox59.Controls.Add(Me.Label264)
        Me.GroupBox59.Controls.Add(Me.ComboBox125)
        Me.GroupBox59.Controls.Add(Me.ComboBox126)
        Me.GroupBox59.Controls.Add(Me.Label274)
        Me.GroupBox59.Location = New System.Drawing.Point(16, 79)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(861, 83)
        Me.GroupBox59.TabIndex = 241
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label249.Location = New System.Drawing.Point(14, 30)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(29, 12)
        Me.Label249.TabIndex = 593
        Me.Label249.Text = "分類"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label250.Location = New System.Drawing.Point(684, 56)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(29, 12)
        Me.Label250.TabIndex = 615
        Me.Label250.Text = "名称"
        '
        'ComboBox115
        '
        Me.ComboBox115.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox115.FormattingEnabled = True
        Me.ComboBox115.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox115.Name = "ComboBox115"
        Me.ComboBox115.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox115.TabIndex = 608
        Me.ComboBox115.Tag = ""
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label251.Location = New System.Drawing.Point(148, 58)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(29, 12)
        Me.Label251.TabIndex = 599
        Me.Label251.Text = "名称"
        '
        'ComboBox116
        '
        Me.ComboBox116.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox116.FormattingEnabled = True
        Me.ComboBox116.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox116.Name = "ComboBox116"
        Me.ComboBox116.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox116.TabIndex = 600
        Me.ComboBox116.Tag = ""
        '
        'ComboBox117
        '
        Me.ComboBox117.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox117.FormattingEnabled = True
        Me.ComboBox117.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox117.Name = "ComboBox117"
        Me.ComboBox117.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox117.TabIndex = 592
        Me.ComboBox117.Tag = ""
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label252.Location = New System.Drawing.Point(550, 28)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(29, 12)
        Me.Label252.TabIndex = 609
        Me.Label252.Text = "分類"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label253.Location = New System.Drawing.Point(416, 56)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(29, 12)
        Me.Label253.TabIndex = 607
        Me.Label253.Text = "名称"
        '
        'ComboBox118
        '
        Me.ComboBox118.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox118.FormattingEnabled = True
        Me.ComboBox118.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox118.Name = "ComboBox118"
        Me.ComboBox118.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox118.TabIndex = 614
        Me.ComboBox118.Tag = ""
        '
        'ComboBox119
        '
        Me.ComboBox119.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox119.FormattingEnabled = True
        Me.ComboBox119.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox119.Name = "ComboBox119"
        Me.ComboBox119.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox119.TabIndex = 598
        Me.ComboBox119.Tag = ""
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label254.Location = New System.Drawing.Point(282, 30)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(29, 12)
        Me.Label254.TabIndex = 601
        Me.Label254.Text = "分類"
        '
        'ComboBox120
        '
        Me.ComboBox120.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox120.FormattingEnabled = True
        Me.ComboBox120.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox120.Name = "ComboBox120"
        Me.ComboBox120.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox120.TabIndex = 594
        Me.ComboBox120.Tag = ""
        '
        'ComboBox121
        '
        Me.ComboBox121.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox121.FormattingEnabled = True
        Me.ComboBox121.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox121.Name = "ComboBox121"
        Me.ComboBox121.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox121.TabIndex = 610
        Me.ComboBox121.Tag = ""
        '
        'ComboBox122
        '
        Me.ComboBox122.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox122.FormattingEnabled = True
        Me.ComboBox122.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox122.Name = "ComboBox122"
        Me.ComboBox122.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox122.TabIndex = 606
        Me.ComboBox122.Tag = ""
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label260.Location = New System.Drawing.Point(684, 28)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(29, 12)
        Me.Label260.TabIndex = 613
        Me.Label260.Text = "分類"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label261.Location = New System.Drawing.Point(148, 30)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(29, 12)
        Me.Label261.TabIndex = 597
        Me.Label261.Text = "分類"
        '
        'ComboBox123
        '
        Me.ComboBox123.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox123.FormattingEnabled = True
        Me.ComboBox123.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox123.Name = "ComboBox123"
        Me.ComboBox123.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox123.TabIndex = 602
        Me.ComboBox123.Tag = ""
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label262.Location = New System.Drawing.Point(14, 56)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(29, 12)
        Me.Label262.TabIndex = 595
        Me.Label262.Text = "名称"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label263.Location = New System.Drawing.Point(550, 56)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(29, 12)
        Me.Label263.TabIndex = 611
        Me.Label263.Text = "名称"
        '
        'ComboBox124
        '
        Me.ComboBox124.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox124.FormattingEnabled = True
        Me.ComboBox124.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox124.Name = "ComboBox124"
        Me.ComboBox124.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox124.TabIndex = 604
        Me.ComboBox124.Tag = ""
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label264.Location = New System.Drawing.Point(416, 30)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(29, 12)
        Me.Label264.TabIndex = 605
        Me.Label264.Text = "分類"
        '
        'ComboBox125
        '
        Me.ComboBox125.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox125.FormattingEnabled = True
        Me.ComboBox125.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox125.Name = "ComboBox125"
        Me.ComboBox125.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox125.TabIndex = 612
        Me.ComboBox125.Tag = ""
        '
        'ComboBox126
        '
        Me.ComboBox126.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox126.FormattingEnabled = True
        Me.ComboBox126.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox126.Name = "ComboBox126"
        Me.ComboBox126.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox126.TabIndex = 596
        Me.ComboBox126.Tag = ""
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label274.Location = New System.Drawing.Point(282, 58)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(29, 12)
        Me.Label274.TabIndex = 603
        Me.Label274.Text = "名称"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Panel52)
        Me.GroupBox60.Controls.Add(Me.Label289)
        Me.GroupBox60.Controls.Add(Me.Panel61)
        Me.GroupBox60.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(861, 58)
        Me.GroupBox60.TabIndex = 242
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "加減算サービス（介護保険対象サービス）"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.Silver
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel52.Controls.Add(Me.GroupBox62)
        Me.Panel52.Controls.Add(Me.GroupBox61)
        Me.Panel52.Controls.Add(Me.Label283)
        Me.Panel52.Location = New System.Drawing.Point(8, 81)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(843, 221)
        Me.Panel52.TabIndex = 406
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.radio短期老健_施設区分_8)
        Me.GroupBox62.Controls.Add(Me.radio短期老健_施設区分_7)
        Me.GroupBox62.Controls.Add(Me.radio短期老健_施設区分_6)
        Me.GroupBox62.Controls.Add(Me.radio短期老健_施設区分_5)
        Me.GroupBox62.Controls.Add(Me.radio短期老健_施設区分_2)
        Me.GroupBox62.Controls.Add(Me.radio短期老健_施設区分_1)
        Me.GroupBox62.Location = New System.Drawing.Point(20, 31)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(234, 140)
        Me.GroupBox62.TabIndex = 41
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "施設等の区分"
        '
        'radio短期老健_施設区分_8
        '
        Me.radio短期老健_施設区分_8.AutoSize = True
        Me.radio短期老健_施設区分_8.Location = New System.Drawing.Point(16, 106)
        Me.radio短期老健_施設区分_8.Name = "radio短期老健_施設区分_8"
        Me.radio短期老健_施設区分_8.Size = New System.Drawing.Size(197, 16)
        Me.radio短期老健_施設区分_8.TabIndex = 12
        Me.radio短期老健_施設区分_8.TabStop = True
        Me.radio短期老健_施設区分_8.Tag = ""
        Me.radio短期老健_施設区分_8.Text = "8.ユニット型介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_8.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_7
        '
        Me.radio短期老健_施設区分_7.AutoSize = True
        Me.radio短期老健_施設区分_7.Location = New System.Drawing.Point(16, 89)
        Me.radio短期老健_施設区分_7.Name = "radio短期老健_施設区分_7"
        Me.radio短期老健_施設区分_7.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_7.TabIndex = 11
        Me.radio短期老健_施設区分_7.TabStop = True
        Me.radio短期老健_施設区分_7.Tag = ""
        Me.radio短期老健_施設区分_7.Text = "7.介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_7.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_6
        '
        Me.radio短期老健_施設区分_6.AutoSize = True
        Me.radio短期老健_施設区分_6.Location = New System.Drawing.Point(16, 72)
        Me.radio短期老健_施設区分_6.Name = "radio短期老健_施設区分_6"
        Me.radio短期老健_施設区分_6.Size = New System.Drawing.Size(197, 16)
        Me.radio短期老健_施設区分_6.TabIndex = 10
        Me.radio短期老健_施設区分_6.TabStop = True
        Me.radio短期老健_施設区分_6.Tag = ""
        Me.radio短期老健_施設区分_6.Text = "6.ユニット型介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_6.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_5
        '
        Me.radio短期老健_施設区分_5.AutoSize = True
        Me.radio短期老健_施設区分_5.Location = New System.Drawing.Point(16, 56)
        Me.radio短期老健_施設区分_5.Name = "radio短期老健_施設区分_5"
        Me.radio短期老健_施設区分_5.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_5.TabIndex = 9
        Me.radio短期老健_施設区分_5.TabStop = True
        Me.radio短期老健_施設区分_5.Tag = ""
        Me.radio短期老健_施設区分_5.Text = "5.介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_5.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_2
        '
        Me.radio短期老健_施設区分_2.AutoSize = True
        Me.radio短期老健_施設区分_2.Location = New System.Drawing.Point(16, 38)
        Me.radio短期老健_施設区分_2.Name = "radio短期老健_施設区分_2"
        Me.radio短期老健_施設区分_2.Size = New System.Drawing.Size(197, 16)
        Me.radio短期老健_施設区分_2.TabIndex = 4
        Me.radio短期老健_施設区分_2.TabStop = True
        Me.radio短期老健_施設区分_2.Tag = ""
        Me.radio短期老健_施設区分_2.Text = "2.ユニット型介護老人保健施設（Ⅰ）"
        Me.radio短期老健_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_1
        '
        Me.radio短期老健_施設区分_1.AutoSize = True
    End Sub

End Class
