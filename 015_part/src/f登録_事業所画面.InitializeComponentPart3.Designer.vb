Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f登録_事業所画面))
        Me.chkサービス99.Size = New System.Drawing.Size(133, 16)
        Me.chkサービス99.TabIndex = 208
        Me.chkサービス99.Text = "保険外サービス"
        Me.chkサービス99.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.txtサービス種類別事業所名1)
        Me.Panel14.Controls.Add(Me.lblサービス名1)
        Me.Panel14.Controls.Add(Me.scrlサービス種類リスト)
        Me.Panel14.Controls.Add(Me.cmbレベル1)
        Me.Panel14.Controls.Add(Me.chkサービス1)
        Me.Panel14.Controls.Add(Me.Label19)
        Me.Panel14.Controls.Add(Me.Label33)
        Me.Panel14.Controls.Add(Me.PictureBox3)
        Me.Panel14.Controls.Add(Me.baseサービス種類リスト)
        Me.Panel14.Location = New System.Drawing.Point(8, 21)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(433, 136)
        Me.Panel14.TabIndex = 194
        '
        'txtサービス種類別事業所名1
        '
        Me.txtサービス種類別事業所名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサービス種類別事業所名1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtサービス種類別事業所名1.Location = New System.Drawing.Point(146, 22)
        Me.txtサービス種類別事業所名1.Name = "txtサービス種類別事業所名1"
        Me.txtサービス種類別事業所名1.Size = New System.Drawing.Size(264, 19)
        Me.txtサービス種類別事業所名1.TabIndex = 195
        Me.txtサービス種類別事業所名1.Tag = ""
        '
        'lblサービス名1
        '
        Me.lblサービス名1.Location = New System.Drawing.Point(24, 23)
        Me.lblサービス名1.Name = "lblサービス名1"
        Me.lblサービス名1.Size = New System.Drawing.Size(132, 16)
        Me.lblサービス名1.TabIndex = 207
        Me.lblサービス名1.Text = "43.居宅介護支援"
        Me.lblサービス名1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'scrlサービス種類リスト
        '
        Me.scrlサービス種類リスト.Location = New System.Drawing.Point(414, 20)
        Me.scrlサービス種類リスト.Name = "scrlサービス種類リスト"
        Me.scrlサービス種類リスト.Size = New System.Drawing.Size(16, 114)
        Me.scrlサービス種類リスト.TabIndex = 206
        '
        'cmbレベル1
        '
        Me.cmbレベル1.FormattingEnabled = True
        Me.cmbレベル1.Location = New System.Drawing.Point(368, 21)
        Me.cmbレベル1.Name = "cmbレベル1"
        Me.cmbレベル1.Size = New System.Drawing.Size(42, 20)
        Me.cmbレベル1.TabIndex = 200
        Me.cmbレベル1.Visible = False
        '
        'chkサービス1
        '
        Me.chkサービス1.Location = New System.Drawing.Point(7, 23)
        Me.chkサービス1.Name = "chkサービス1"
        Me.chkサービス1.Size = New System.Drawing.Size(16, 16)
        Me.chkサービス1.TabIndex = 183
        Me.chkサービス1.Text = "43.居宅介護支援"
        Me.chkサービス1.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(39, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 12)
        Me.Label19.TabIndex = 181
        Me.Label19.Text = "サービス名"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(189, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(124, 12)
        Me.Label33.TabIndex = 180
        Me.Label33.Text = "サービス毎の事業所名称"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(430, 19)
        Me.PictureBox3.TabIndex = 182
        Me.PictureBox3.TabStop = False
        '
        'baseサービス種類リスト
        '
        Me.baseサービス種類リスト.Location = New System.Drawing.Point(1, 19)
        Me.baseサービス種類リスト.Name = "baseサービス種類リスト"
        Me.baseサービス種類リスト.Size = New System.Drawing.Size(410, 114)
        Me.baseサービス種類リスト.TabIndex = 205
        Me.baseサービス種類リスト.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(176, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "（数字10桁）"
        '
        'txt名称ふりがな
        '
        Me.txt名称ふりがな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名称ふりがな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名称ふりがな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt名称ふりがな.Location = New System.Drawing.Point(68, 31)
        Me.txt名称ふりがな.Name = "txt名称ふりがな"
        Me.txt名称ふりがな.Size = New System.Drawing.Size(409, 19)
        Me.txt名称ふりがな.TabIndex = 2
        Me.txt名称ふりがな.Tag = "名称_ﾌﾘｶﾞﾅ,varchar,100"
        '
        'txt名称
        '
        Me.txt名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名称.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt名称.Location = New System.Drawing.Point(68, 51)
        Me.txt名称.Name = "txt名称"
        Me.txt名称.Size = New System.Drawing.Size(409, 23)
        Me.txt名称.TabIndex = 1
        Me.txt名称.Tag = "名称,varchar,100"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 144
        Me.Label10.Text = "名称"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(165, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 134
        Me.Label5.Text = "FAX"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(22, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 142
        Me.Label1.Text = "事業所番号"
        '
        'txt事業所番号
        '
        Me.txt事業所番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt事業所番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt事業所番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt事業所番号.Location = New System.Drawing.Point(88, 9)
        Me.txt事業所番号.MaxLength = 10
        Me.txt事業所番号.Name = "txt事業所番号"
        Me.txt事業所番号.Size = New System.Drawing.Size(80, 20)
        Me.txt事業所番号.TabIndex = 0
        Me.txt事業所番号.Tag = "事業所番号,varchar,10"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(41, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 133
        Me.Label4.Text = "TEL"
        '
        '住所
        '
        Me.住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.住所.Controls.Add(Me.hist市区町村)
        Me.住所.Controls.Add(Me.hist都道府県)
        Me.住所.Controls.Add(Me.CMy郵便番号1)
        Me.住所.Controls.Add(Me.txt住所2)
        Me.住所.Controls.Add(Me.txt住所１)
        Me.住所.Controls.Add(Me.Label3)
        Me.住所.Location = New System.Drawing.Point(35, 104)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(365, 79)
        Me.住所.TabIndex = 11
        Me.住所.TabStop = False
        Me.住所.Text = "住所"
        '
        'hist市区町村
        '
        Me.hist市区町村._MyMax漢字文字数 = 0
        Me.hist市区町村._Myかな漢字モード = True
        Me.hist市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村._Myツールチップ = Nothing
        Me.hist市区町村._Myデータ取得または設定 = ""
        Me.hist市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村.BackColor = System.Drawing.Color.White
        Me.hist市区町村.Location = New System.Drawing.Point(198, 11)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村.TabIndex = 25
        Me.hist市区町村.Tag = "住所_市区町村,varchar,25"
        '
        'hist都道府県
        '
        Me.hist都道府県._MyMax漢字文字数 = 0
        Me.hist都道府県._Myかな漢字モード = True
        Me.hist都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県._Myツールチップ = Nothing
        Me.hist都道府県._Myデータ取得または設定 = ""
        Me.hist都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県.BackColor = System.Drawing.Color.White
        Me.hist都道府県.Location = New System.Drawing.Point(109, 11)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県.TabIndex = 24
        Me.hist都道府県.Tag = "住所_都道府県,varchar,25"
        '
        'CMy郵便番号1
        '
        Me.CMy郵便番号1._My郵便番号 = ""
        Me.CMy郵便番号1._p入力_住所 = Me.txt住所１
        Me.CMy郵便番号1._p入力_市区町村 = Me.hist市区町村
        Me.CMy郵便番号1._p入力_都道府県 = Me.hist都道府県
        Me.CMy郵便番号1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CMy郵便番号1.is郵便番号住所取得可能 = False
        Me.CMy郵便番号1.Location = New System.Drawing.Point(38, 11)
        Me.CMy郵便番号1.Name = "CMy郵便番号1"
        Me.CMy郵便番号1.Size = New System.Drawing.Size(63, 20)
        Me.CMy郵便番号1.TabIndex = 23
        Me.CMy郵便番号1.Tag = "住所_郵便番号,varchar,8"
        '
        'txt住所１
        '
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１.Location = New System.Drawing.Point(38, 33)
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.Size = New System.Drawing.Size(314, 20)
        Me.txt住所１.TabIndex = 4
        Me.txt住所１.Tag = "住所_その他,varchar,100"
        '
        'txt住所2
        '
        Me.txt住所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2.Location = New System.Drawing.Point(38, 54)
        Me.txt住所2.Name = "txt住所2"
        Me.txt住所2.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2.TabIndex = 4
        Me.txt住所2.Tag = "住所_その他2,varchar,100"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "〒"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(86, 139)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(263, 20)
        Me.TextBox7.TabIndex = 10
        Me.TextBox7.Tag = "eメール,varchar,100"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(86, 114)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(263, 20)
        Me.TextBox5.TabIndex = 9
        Me.TextBox5.Tag = "HomePage,varchar,200"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.MyTel7)
        Me.GroupBox4.Controls.Add(Me.MyTel8)
        Me.GroupBox4.Controls.Add(Me.MyTel5)
        Me.GroupBox4.Controls.Add(Me.MyTel6)
        Me.GroupBox4.Controls.Add(Me.MyTel4)
        Me.GroupBox4.Controls.Add(Me.MyTel3)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(453, 83)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "主担当・副担当"
        '
        'MyTel7
        '
        Me.MyTel7._My電話番号 = ""
        Me.MyTel7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel7.Location = New System.Drawing.Point(358, 57)
        Me.MyTel7.Name = "MyTel7"
        Me.MyTel7.Size = New System.Drawing.Size(88, 20)
        Me.MyTel7.TabIndex = 224
        Me.MyTel7.Tag = "担当_2_携帯,varchar,18"
        '
        'MyTel8
        '
        Me.MyTel8._My電話番号 = ""
        Me.MyTel8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel8.Location = New System.Drawing.Point(358, 36)
        Me.MyTel8.Name = "MyTel8"
        Me.MyTel8.Size = New System.Drawing.Size(85, 20)
        Me.MyTel8.TabIndex = 223
        Me.MyTel8.Tag = "担当_1_携帯,varchar,18"
        '
        'MyTel5
        '
        Me.MyTel5._My電話番号 = ""
        Me.MyTel5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel5.Location = New System.Drawing.Point(273, 57)
        Me.MyTel5.Name = "MyTel5"
        Me.MyTel5.Size = New System.Drawing.Size(85, 20)
        Me.MyTel5.TabIndex = 222
        Me.MyTel5.Tag = "担当_2_FAX,varchar,18"
        '
        'MyTel6
        '
        Me.MyTel6._My電話番号 = ""
        Me.MyTel6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel6.Location = New System.Drawing.Point(273, 36)
        Me.MyTel6.Name = "MyTel6"
        Me.MyTel6.Size = New System.Drawing.Size(85, 20)
        Me.MyTel6.TabIndex = 221
        Me.MyTel6.Tag = "担当_1_FAX,varchar,18"
        '
        'MyTel4
        '
        Me.MyTel4._My電話番号 = ""
        Me.MyTel4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel4.Location = New System.Drawing.Point(187, 57)
        Me.MyTel4.Name = "MyTel4"
        Me.MyTel4.Size = New System.Drawing.Size(86, 20)
        Me.MyTel4.TabIndex = 220
        Me.MyTel4.Tag = "担当_2_TEL,varchar,18"
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(187, 36)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(86, 20)
        Me.MyTel3.TabIndex = 219
        Me.MyTel3.Tag = "担当_1_TEL,varchar,18"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 25
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "肩書き"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(21, 57)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(78, 20)
        Me.MyHistoryCombo2.TabIndex = 218
        Me.MyHistoryCombo2.Tag = "担当_2_肩書き,varchar,25"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 25
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "肩書き"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(21, 36)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(78, 20)
        Me.MyHistoryCombo1.TabIndex = 217
        Me.MyHistoryCombo1.Tag = "担当_1_肩書き,varchar,25"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox9.Location = New System.Drawing.Point(99, 56)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(88, 20)
        Me.TextBox9.TabIndex = 6
        Me.TextBox9.Tag = "担当_2_氏名,varchar,25"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(99, 36)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(88, 20)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.Tag = "担当_1_氏名,varchar,25"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(47, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 212
        Me.Label18.Text = "役職"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(133, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 211
        Me.Label7.Text = "氏名"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(376, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 12)
        Me.Label36.TabIndex = 207
        Me.Label36.Text = "携帯TEL"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(304, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 12)
        Me.Label31.TabIndex = 205
        Me.Label31.Text = "FAX"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(221, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 12)
        Me.Label29.TabIndex = 203
        Me.Label29.Text = "TEL"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(21, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(425, 19)
        Me.PictureBox4.TabIndex = 216
        Me.PictureBox4.TabStop = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(4, 61)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 12)
        Me.Label38.TabIndex = 210
        Me.Label38.Text = "副"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(4, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 209
        Me.Label37.Text = "主"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(477, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 200
        Me.Label30.Text = "備考"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(509, 18)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(428, 267)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Tag = "備考,varchar,1400"
        '
        'panel地域区分
        '
        Me.panel地域区分.Controls.Add(Me.cmb地域区分)
        Me.panel地域区分.Location = New System.Drawing.Point(58, 2)
        Me.panel地域区分.Name = "panel地域区分"
        Me.panel地域区分.Size = New System.Drawing.Size(168, 21)
        Me.panel地域区分.TabIndex = 4
        '
        'cmb地域区分
        '
        Me.cmb地域区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb地域区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb地域区分.FormattingEnabled = True
        Me.cmb地域区分.Location = New System.Drawing.Point(7, 0)
        Me.cmb地域区分.Name = "cmb地域区分"
        Me.cmb地域区分.Size = New System.Drawing.Size(139, 20)
        Me.cmb地域区分.TabIndex = 9
        Me.cmb地域区分.Tag = "地域区分,varchar,20"
        '
        'panel事業区分
        '
        Me.panel事業区分.Controls.Add(Me.RadioButton34)
        Me.panel事業区分.Controls.Add(Me.RadioButton27)
        Me.panel事業区分.Controls.Add(Me.RadioButton28)
        Me.panel事業区分.Location = New System.Drawing.Point(471, 2)
        Me.panel事業区分.Name = "panel事業区分"
        Me.panel事業区分.Size = New System.Drawing.Size(232, 21)
        Me.panel事業区分.TabIndex = 5
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(139, 2)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton34.TabIndex = 2
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "事業区分,varchar,20,5.地域密着型"
        Me.RadioButton34.Text = "5.地域密着型"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(63, 2)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "事業区分,varchar,20,2.基準該当"
        Me.RadioButton27.Text = "2.基準該当"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton28.TabIndex = 0
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "事業区分,varchar,20,1.指定"
        Me.RadioButton28.Text = "1.指定"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(14, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 159
        Me.Label16.Text = "法人名称"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(73, 168)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(395, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Tag = "正式名称,varchar,100"
        '
        'lbl生活保護法指定
        '
        Me.lbl生活保護法指定.AutoSize = True
        Me.lbl生活保護法指定.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl生活保護法指定.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl生活保護法指定.Location = New System.Drawing.Point(724, 5)
        Me.lbl生活保護法指定.Name = "lbl生活保護法指定"
        Me.lbl生活保護法指定.Size = New System.Drawing.Size(95, 12)
        Me.lbl生活保護法指定.TabIndex = 154
        Me.lbl生活保護法指定.Text = "生活保護法指定："
        '
        'panel生活保護法指定
        '
        Me.panel生活保護法指定.Controls.Add(Me.RadioButton2)
        Me.panel生活保護法指定.Controls.Add(Me.RadioButton1)
        Me.panel生活保護法指定.Location = New System.Drawing.Point(825, 0)
        Me.panel生活保護法指定.Name = "panel生活保護法指定"
        Me.panel生活保護法指定.Size = New System.Drawing.Size(89, 21)
        Me.panel生活保護法指定.TabIndex = 6
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(46, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "詳細_生活保護法指定,varchar,10,1.なし"
        Me.RadioButton2.Text = "なし"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "詳細_生活保護法指定,varchar,10,2.あり"
        Me.RadioButton1.Text = "あり"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'lbl事業区分
        '
        Me.lbl事業区分.AutoSize = True
        Me.lbl事業区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl事業区分.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl事業区分.Location = New System.Drawing.Point(417, 6)
        Me.lbl事業区分.Name = "lbl事業区分"
        Me.lbl事業区分.Size = New System.Drawing.Size(59, 12)
        Me.lbl事業区分.TabIndex = 152
        Me.lbl事業区分.Text = "事業区分："
        '
        'lbl地域区分
        '
        Me.lbl地域区分.AutoSize = True
        Me.lbl地域区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl地域区分.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl地域区分.Location = New System.Drawing.Point(4, 6)
        Me.lbl地域区分.Name = "lbl地域区分"
        Me.lbl地域区分.Size = New System.Drawing.Size(59, 12)
        Me.lbl地域区分.TabIndex = 150
        Me.lbl地域区分.Text = "地域区分："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 12)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "E-Mail"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "ホームページ"
        '
        'baseサービス種類別プロパティ
        '
        Me.baseサービス種類別プロパティ.AutoScroll = True
        Me.baseサービス種類別プロパティ.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp2B_予防短期医療院)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp2A_短期医療院)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp55_介護医療院)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp54_小規模特養)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp25_予防短期老健)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp52_老人保健施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp24_予防短期入所)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp21_短期入所)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp36_地域密着型特定施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp35_介護予防特定施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp43_居宅介護支援)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp28_短期地域密着型特定施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp27_短期特定施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp33_特定施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp37_介護予防認知症GH)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp39_介護予防短期認知GH)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp51_老人福祉施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp22_短期老健)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp38_短期認知GH)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp32_認知症GH)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.panel地域区分ほか)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.base非表示用)
        Me.baseサービス種類別プロパティ.Location = New System.Drawing.Point(-2, -2)
        Me.baseサービス種類別プロパティ.Name = "baseサービス種類別プロパティ"
        Me.baseサービス種類別プロパティ.Size = New System.Drawing.Size(945, 301)
        Me.baseサービス種類別プロパティ.TabIndex = 132
        '
        'grp2B_予防短期医療院
        '
        Me.grp2B_予防短期医療院.Controls.Add(Me.GroupBox38)
        Me.grp2B_予防短期医療院.Controls.Add(Me.GroupBox46)
        Me.grp2B_予防短期医療院.Controls.Add(Me.GroupBox47)
        Me.grp2B_予防短期医療院.Controls.Add(Me.GroupBox49)
        Me.grp2B_予防短期医療院.Controls.Add(Me.GroupBox50)
        Me.grp2B_予防短期医療院.Location = New System.Drawing.Point(3, 2000)
        Me.grp2B_予防短期医療院.Name = "grp2B_予防短期医療院"
        Me.grp2B_予防短期医療院.Size = New System.Drawing.Size(915, 433)
        Me.grp2B_予防短期医療院.TabIndex = 207
        Me.grp2B_予防短期医療院.TabStop = False
        Me.grp2B_予防短期医療院.Text = "2B.介護予防短期入所介護医療院"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RadioButton748)
        Me.GroupBox38.Location = New System.Drawing.Point(225, 124)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(122, 100)
        Me.GroupBox38.TabIndex = 3
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "人員区分(ユニット型)"
        '
        'RadioButton748
        '
        Me.RadioButton748.AutoSize = True
        Me.RadioButton748.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton748.Name = "RadioButton748"
        Me.RadioButton748.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton748.TabIndex = 4
        Me.RadioButton748.TabStop = True
        Me.RadioButton748.Tag = "詳細_介護予防短期医療院_人員区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton748.Text = "なし"
        Me.RadioButton748.UseVisualStyleBackColor = True
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.RadioButton749)
        Me.GroupBox46.Controls.Add(Me.RadioButton788)
        Me.GroupBox46.Controls.Add(Me.RadioButton789)
        Me.GroupBox46.Controls.Add(Me.RadioButton811)
        Me.GroupBox46.Location = New System.Drawing.Point(225, 20)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(122, 100)
        Me.GroupBox46.TabIndex = 2
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "人員区分(従来型)"
        '
        'RadioButton749
        '
        Me.RadioButton749.AutoSize = True
        Me.RadioButton749.Location = New System.Drawing.Point(15, 73)
        Me.RadioButton749.Name = "RadioButton749"
        Me.RadioButton749.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton749.TabIndex = 10
        Me.RadioButton749.TabStop = True
        Me.RadioButton749.Tag = "詳細_介護予防短期医療院_人員区分,varchar,50,3.Ⅱ型（Ⅲ）"
        Me.RadioButton749.Text = "3.Ⅱ型（Ⅲ）"
        Me.RadioButton749.UseVisualStyleBackColor = True
        '
        'RadioButton788
        '
        Me.RadioButton788.AutoSize = True
        Me.RadioButton788.Location = New System.Drawing.Point(15, 53)
        Me.RadioButton788.Name = "RadioButton788"
        Me.RadioButton788.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton788.TabIndex = 9
        Me.RadioButton788.TabStop = True
        Me.RadioButton788.Tag = "詳細_介護予防短期医療院_人員区分,varchar,50,2.Ⅱ型（Ⅱ）"
        Me.RadioButton788.Text = "2.Ⅱ型（Ⅱ）"
        Me.RadioButton788.UseVisualStyleBackColor = True
        '
        'RadioButton789
        '
        Me.RadioButton789.AutoSize = True
        Me.RadioButton789.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton789.Name = "RadioButton789"
        Me.RadioButton789.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton789.TabIndex = 4
        Me.RadioButton789.TabStop = True
        Me.RadioButton789.Tag = "詳細_介護予防短期医療院_人員区分,varchar,50,0.なし"
        Me.RadioButton789.Text = "なし"
        Me.RadioButton789.UseVisualStyleBackColor = True
        '
        'RadioButton811
        '
        Me.RadioButton811.AutoSize = True
        Me.RadioButton811.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton811.Name = "RadioButton811"
        Me.RadioButton811.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton811.TabIndex = 0
        Me.RadioButton811.TabStop = True
        Me.RadioButton811.Tag = "詳細_介護予防短期医療院_人員区分,varchar,50,1.Ⅱ型（Ⅰ）"
        Me.RadioButton811.Text = "1.Ⅱ型（Ⅰ）"
        Me.RadioButton811.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.RadioButton812)
        Me.GroupBox47.Controls.Add(Me.RadioButton830)
        Me.GroupBox47.Controls.Add(Me.RadioButton831)
        Me.GroupBox47.Controls.Add(Me.RadioButton832)
        Me.GroupBox47.Location = New System.Drawing.Point(7, 124)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox47.TabIndex = 1
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "施設等の区分(ユニット型)"
        '
        'RadioButton812
        '
        Me.RadioButton812.AutoSize = True
        Me.RadioButton812.Enabled = False
        Me.RadioButton812.Location = New System.Drawing.Point(11, 76)
        Me.RadioButton812.Name = "RadioButton812"
        Me.RadioButton812.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton812.TabIndex = 12
        Me.RadioButton812.TabStop = True
        Me.RadioButton812.Tag = "詳細_介護予防短期医療院_施設区分_ユニット型,varchar,50,6.ユニット型特別介護医療院"
        Me.RadioButton812.Text = "6.ユニット型特別介護医療院"
        Me.RadioButton812.UseVisualStyleBackColor = True
        '
        'RadioButton830
        '
        Me.RadioButton830.AutoSize = True
        Me.RadioButton830.Location = New System.Drawing.Point(11, 56)
        Me.RadioButton830.Name = "RadioButton830"
        Me.RadioButton830.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton830.TabIndex = 10
        Me.RadioButton830.TabStop = True
        Me.RadioButton830.Tag = "詳細_介護予防短期医療院_施設区分_ユニット型,varchar,50,5.ユニット型Ⅱ型介護医療院"
        Me.RadioButton830.Text = "5.ユニット型Ⅱ型介護医療院"
        Me.RadioButton830.UseVisualStyleBackColor = True
        '
        'RadioButton831
        '
        Me.RadioButton831.AutoSize = True
        Me.RadioButton831.Enabled = False
        Me.RadioButton831.Location = New System.Drawing.Point(11, 36)
        Me.RadioButton831.Name = "RadioButton831"
        Me.RadioButton831.Size = New System.Drawing.Size(161, 16)
        Me.RadioButton831.TabIndex = 4
        Me.RadioButton831.TabStop = True
        Me.RadioButton831.Tag = "詳細_介護予防短期医療院_施設区分_ユニット型,varchar,50,4.ユニット型Ⅰ型介護医療院"
        Me.RadioButton831.Text = "4.ユニット型Ⅰ型介護医療院"
        Me.RadioButton831.UseVisualStyleBackColor = True
        '
        'RadioButton832
        '
        Me.RadioButton832.AutoSize = True
        Me.RadioButton832.Location = New System.Drawing.Point(11, 17)
        Me.RadioButton832.Name = "RadioButton832"
        Me.RadioButton832.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton832.TabIndex = 0
        Me.RadioButton832.TabStop = True
        Me.RadioButton832.Tag = "詳細_介護予防短期医療院_施設区分_ユニット型,varchar,50,0.なし"
        Me.RadioButton832.Text = "なし"
        Me.RadioButton832.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.RadioButton844)
        Me.GroupBox49.Controls.Add(Me.RadioButton845)
        Me.GroupBox49.Controls.Add(Me.RadioButton846)
        Me.GroupBox49.Controls.Add(Me.RadioButton847)
        Me.GroupBox49.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox49.TabIndex = 0
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "施設等の区分(従来型)"
        '
        'RadioButton844
        '
        Me.RadioButton844.AutoSize = True
        Me.RadioButton844.Enabled = False
        Me.RadioButton844.Location = New System.Drawing.Point(11, 73)
        Me.RadioButton844.Name = "RadioButton844"
        Me.RadioButton844.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton844.TabIndex = 11
        Me.RadioButton844.TabStop = True
        Me.RadioButton844.Tag = "詳細_介護予防短期医療院_施設区分,varchar,50,3.特別介護医療院"
        Me.RadioButton844.Text = "3.特別介護医療院"
        Me.RadioButton844.UseVisualStyleBackColor = True
        '
        'RadioButton845
        '
        Me.RadioButton845.AutoSize = True
        Me.RadioButton845.Location = New System.Drawing.Point(11, 53)
        Me.RadioButton845.Name = "RadioButton845"
        Me.RadioButton845.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton845.TabIndex = 9
        Me.RadioButton845.TabStop = True
        Me.RadioButton845.Tag = "詳細_介護予防短期医療院_施設区分,varchar,50,2.Ⅱ型介護医療院"
        Me.RadioButton845.Text = "2.Ⅱ型介護医療院"
        Me.RadioButton845.UseVisualStyleBackColor = True
        '
        'RadioButton846
        '
        Me.RadioButton846.AutoSize = True
        Me.RadioButton846.Location = New System.Drawing.Point(11, 16)
        Me.RadioButton846.Name = "RadioButton846"
        Me.RadioButton846.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton846.TabIndex = 4
        Me.RadioButton846.TabStop = True
        Me.RadioButton846.Tag = "詳細_介護予防短期医療院_施設区分,varchar,50,0.なし"
        Me.RadioButton846.Text = "なし"
        Me.RadioButton846.UseVisualStyleBackColor = True
        '
        'RadioButton847
        '
        Me.RadioButton847.AutoSize = True
        Me.RadioButton847.Enabled = False
        Me.RadioButton847.Location = New System.Drawing.Point(11, 34)
        Me.RadioButton847.Name = "RadioButton847"
        Me.RadioButton847.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton847.TabIndex = 0
        Me.RadioButton847.TabStop = True
        Me.RadioButton847.Tag = "詳細_介護予防短期医療院_施設区分,varchar,50,1.Ⅰ型介護医療院"
        Me.RadioButton847.Text = "1.Ⅰ型介護医療院"
        Me.RadioButton847.UseVisualStyleBackColor = True
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Panel157)
        Me.GroupBox50.Controls.Add(Me.Label138)
        Me.GroupBox50.Controls.Add(Me.Panel176)
        Me.GroupBox50.Controls.Add(Me.Panel177)
        Me.GroupBox50.Controls.Add(Me.Panel224)
        Me.GroupBox50.Controls.Add(Me.Label145)
        Me.GroupBox50.Controls.Add(Me.Panel256)
        Me.GroupBox50.Controls.Add(Me.Label146)
        Me.GroupBox50.Controls.Add(Me.Label163)
        Me.GroupBox50.Controls.Add(Me.Label166)
        Me.GroupBox50.Controls.Add(Me.Panel261)
        Me.GroupBox50.Controls.Add(Me.Label167)
        Me.GroupBox50.Controls.Add(Me.Panel262)
        Me.GroupBox50.Controls.Add(Me.Label168)
        Me.GroupBox50.Controls.Add(Me.Panel263)
        Me.GroupBox50.Controls.Add(Me.Label169)
        Me.GroupBox50.Controls.Add(Me.Panel264)
        Me.GroupBox50.Controls.Add(Me.Label170)
        Me.GroupBox50.Controls.Add(Me.Panel265)
        Me.GroupBox50.Controls.Add(Me.Label171)
        Me.GroupBox50.Controls.Add(Me.Panel266)
        Me.GroupBox50.Controls.Add(Me.Label172)
        Me.GroupBox50.Controls.Add(Me.Panel267)
        Me.GroupBox50.Controls.Add(Me.Panel268)
        Me.GroupBox50.Controls.Add(Me.Label173)
        Me.GroupBox50.Controls.Add(Me.Label174)
        Me.GroupBox50.Location = New System.Drawing.Point(354, 20)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(555, 401)
        Me.GroupBox50.TabIndex = 4
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "その他該当する体制等"
        '
        'Panel157
        '
        Me.Panel157.Controls.Add(Me.RadioButton848)
        Me.Panel157.Controls.Add(Me.RadioButton849)
        Me.Panel157.Location = New System.Drawing.Point(202, 195)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(300, 20)
        Me.Panel157.TabIndex = 15
        '
        'RadioButton848
        '
        Me.RadioButton848.AutoSize = True
        Me.RadioButton848.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton848.Name = "RadioButton848"
        Me.RadioButton848.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton848.TabIndex = 1
        Me.RadioButton848.TabStop = True
        Me.RadioButton848.Tag = "詳細_介護予防短期医療院_療養食加算,varchar,50,2.あり"
        Me.RadioButton848.Text = "2.あり"
        Me.RadioButton848.UseVisualStyleBackColor = True
        '
        'RadioButton849
        '
        Me.RadioButton849.AutoSize = True
        Me.RadioButton849.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton849.Name = "RadioButton849"
        Me.RadioButton849.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton849.TabIndex = 0
        Me.RadioButton849.TabStop = True
        Me.RadioButton849.Tag = "詳細_介護予防短期医療院_療養食加算,varchar,50,1.なし"
        Me.RadioButton849.Text = "1.なし"
        Me.RadioButton849.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(16, 200)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(65, 12)
        Me.Label138.TabIndex = 14
        Me.Label138.Text = "療養食加算"
        '
        'Panel176
        '
        Me.Panel176.Controls.Add(Me.RadioButton850)
        Me.Panel176.Controls.Add(Me.RadioButton851)
        Me.Panel176.Controls.Add(Me.RadioButton852)
        Me.Panel176.Location = New System.Drawing.Point(202, 215)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(300, 20)
        Me.Panel176.TabIndex = 17
        '
        'RadioButton850
        '
        Me.RadioButton850.AutoSize = True
        Me.RadioButton850.Location = New System.Drawing.Point(191, 2)
        Me.RadioButton850.Name = "RadioButton850"
        Me.RadioButton850.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton850.TabIndex = 2
        Me.RadioButton850.TabStop = True
        Me.RadioButton850.Tag = "詳細_介護予防短期医療院_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton850.Text = "3.加算Ⅱ"
        Me.RadioButton850.UseVisualStyleBackColor = True
        '
        'RadioButton851
        '
        Me.RadioButton851.AutoSize = True
        Me.RadioButton851.Location = New System.Drawing.Point(97, 2)
        Me.RadioButton851.Name = "RadioButton851"
        Me.RadioButton851.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton851.TabIndex = 1
        Me.RadioButton851.TabStop = True
        Me.RadioButton851.Tag = "詳細_介護予防短期医療院_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton851.Text = "2.加算Ⅰ"
        Me.RadioButton851.UseVisualStyleBackColor = True
        '
        'RadioButton852
        '
        Me.RadioButton852.AutoSize = True
        Me.RadioButton852.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton852.Name = "RadioButton852"
        Me.RadioButton852.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton852.TabIndex = 0
        Me.RadioButton852.TabStop = True
        Me.RadioButton852.Tag = "詳細_介護予防短期医療院_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton852.Text = "1.なし"
        Me.RadioButton852.UseVisualStyleBackColor = True
        '
        'Panel177
        '
        Me.Panel177.Controls.Add(Me.RadioButton853)
        Me.Panel177.Controls.Add(Me.RadioButton854)
        Me.Panel177.Controls.Add(Me.RadioButton855)
        Me.Panel177.Controls.Add(Me.RadioButton856)
        Me.Panel177.Controls.Add(Me.RadioButton857)
        Me.Panel177.Controls.Add(Me.RadioButton858)
        Me.Panel177.Location = New System.Drawing.Point(202, 355)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(300, 40)
        Me.Panel177.TabIndex = 27
        '
        'RadioButton853
        '
        Me.RadioButton853.AutoSize = True
        Me.RadioButton853.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton853.Name = "RadioButton853"
        Me.RadioButton853.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton853.TabIndex = 1
        Me.RadioButton853.TabStop = True
        Me.RadioButton853.Tag = "詳細_介護予防短期医療院_介護職員処遇改善加算,varchar,10,6.加算Ⅰ"
        Me.RadioButton853.Text = "6.加算Ⅰ"
        Me.RadioButton853.UseVisualStyleBackColor = True
        '
        'RadioButton854
        '
        Me.RadioButton854.AutoSize = True
        Me.RadioButton854.Location = New System.Drawing.Point(191, 3)
        Me.RadioButton854.Name = "RadioButton854"
        Me.RadioButton854.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton854.TabIndex = 2
        Me.RadioButton854.TabStop = True
        Me.RadioButton854.Tag = "詳細_介護予防短期医療院_介護職員処遇改善加算,varchar,10,5.加算Ⅱ"
        Me.RadioButton854.Text = "5.加算Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton854.UseVisualStyleBackColor = True
        '
        'RadioButton855
        '
        Me.RadioButton855.AutoSize = True
        Me.RadioButton855.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton855.Name = "RadioButton855"
        Me.RadioButton855.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton855.TabIndex = 5
        Me.RadioButton855.TabStop = True
        Me.RadioButton855.Tag = "詳細_介護予防短期医療院_介護職員処遇改善加算,varchar,10,4.加算Ⅴ"
        Me.RadioButton855.Text = "4.加算Ⅴ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton855.UseVisualStyleBackColor = True
        '
        'RadioButton856
        '
        Me.RadioButton856.AutoSize = True
        Me.RadioButton856.Location = New System.Drawing.Point(97, 20)
        Me.RadioButton856.Name = "RadioButton856"
        Me.RadioButton856.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton856.TabIndex = 4
        Me.RadioButton856.TabStop = True
        Me.RadioButton856.Tag = "詳細_介護予防短期医療院_介護職員処遇改善加算,varchar,10,3.加算Ⅳ"
        Me.RadioButton856.Text = "3.加算Ⅳ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton856.UseVisualStyleBackColor = True
        '
        'RadioButton857
        '
        Me.RadioButton857.AutoSize = True
        Me.RadioButton857.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton857.Name = "RadioButton857"
        Me.RadioButton857.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton857.TabIndex = 3
        Me.RadioButton857.TabStop = True
        Me.RadioButton857.Tag = "詳細_介護予防短期医療院_介護職員処遇改善加算,varchar,10,2.加算Ⅲ"
        Me.RadioButton857.Text = "2.加算Ⅲ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton857.UseVisualStyleBackColor = True
        '
        'RadioButton858
        '
        Me.RadioButton858.AutoSize = True
        Me.RadioButton858.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton858.Name = "RadioButton858"
        Me.RadioButton858.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton858.TabIndex = 0
        Me.RadioButton858.TabStop = True
        Me.RadioButton858.Tag = "詳細_介護予防短期医療院_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton858.Text = "1.なし"
        Me.RadioButton858.UseVisualStyleBackColor = True
        '
        'Panel224
        '
        Me.Panel224.Controls.Add(Me.RadioButton859)
        Me.Panel224.Controls.Add(Me.RadioButton860)
        Me.Panel224.Controls.Add(Me.RadioButton861)
        Me.Panel224.Controls.Add(Me.RadioButton862)
        Me.Panel224.Controls.Add(Me.RadioButton863)
        Me.Panel224.Location = New System.Drawing.Point(202, 315)
        Me.Panel224.Name = "Panel224"
    End Sub

End Class
