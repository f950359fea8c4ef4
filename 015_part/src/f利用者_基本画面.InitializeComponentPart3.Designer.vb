Partial Public Class f利用者_基本画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TabPage2
        '
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(937, 260)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "主治医・医療関係"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.zip医療情報3)
        Me.GroupBox12.Controls.Add(Me.hist市区町村_医療情報3)
        Me.GroupBox12.Controls.Add(Me.cmb医療情報3_病院名)
        Me.GroupBox12.Controls.Add(Me.hist都道府県_医療情報3)
        Me.GroupBox12.Controls.Add(Me.MyTel16)
        Me.GroupBox12.Controls.Add(Me.MyTel17)
        Me.GroupBox12.Controls.Add(Me.TextBox17)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.TextBox18)
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.GroupBox12.Controls.Add(Me.Label48)
        Me.GroupBox12.Controls.Add(Me.txt住所１_医療情報3)
        Me.GroupBox12.Controls.Add(Me.Label49)
        Me.GroupBox12.Location = New System.Drawing.Point(15, 132)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(907, 60)
        Me.GroupBox12.TabIndex = 35
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "主治医３ 連絡先"
        '
        'zip医療情報3
        '
        Me.zip医療情報3._My郵便番号 = ""
        Me.zip医療情報3._p入力_住所 = Me.txt住所１_医療情報3
        Me.zip医療情報3._p入力_市区町村 = Me.hist市区町村_医療情報3
        Me.zip医療情報3._p入力_都道府県 = Me.hist都道府県_医療情報3
        Me.zip医療情報3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip医療情報3.is郵便番号住所取得可能 = False
        Me.zip医療情報3.Location = New System.Drawing.Point(104, 35)
        Me.zip医療情報3.Name = "zip医療情報3"
        Me.zip医療情報3.Size = New System.Drawing.Size(63, 20)
        Me.zip医療情報3.TabIndex = 176
        Me.zip医療情報3.Tag = "医療情報3_郵便番号,varchar,8"
        Me.ToolTip1.SetToolTip(Me.zip医療情報3, "事業所情報に「31.居宅療養管理指導」として登録した")
        '
        'txt住所１_医療情報3
        '
        Me.txt住所１_医療情報3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_医療情報3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_医療情報3.Location = New System.Drawing.Point(415, 35)
        Me.txt住所１_医療情報3.Name = "txt住所１_医療情報3"
        Me.txt住所１_医療情報3.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_医療情報3.TabIndex = 17
        Me.txt住所１_医療情報3.Tag = "医療情報3_住所,varchar,100"
        Me.ToolTip1.SetToolTip(Me.txt住所１_医療情報3, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報画面の「住所１と住所２」がセットされます")
        '
        'hist市区町村_医療情報3
        '
        Me.hist市区町村_医療情報3._MyMax漢字文字数 = 0
        Me.hist市区町村_医療情報3._Myかな漢字モード = True
        Me.hist市区町村_医療情報3._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_医療情報3._Myツールチップ = Nothing
        Me.hist市区町村_医療情報3._Myデータ取得または設定 = ""
        Me.hist市区町村_医療情報3._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_医療情報3.BackColor = System.Drawing.Color.White
        Me.hist市区町村_医療情報3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_医療情報3.Location = New System.Drawing.Point(259, 37)
        Me.hist市区町村_医療情報3.Name = "hist市区町村_医療情報3"
        Me.hist市区町村_医療情報3.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_医療情報3.TabIndex = 16
        Me.hist市区町村_医療情報3.Tag = "医療情報3_市区町村,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist市区町村_医療情報3, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情" &
                "報画面の「住所市区町村」がセットされます")
        '
        'hist都道府県_医療情報3
        '
        Me.hist都道府県_医療情報3._MyMax漢字文字数 = 0
        Me.hist都道府県_医療情報3._Myかな漢字モード = True
        Me.hist都道府県_医療情報3._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_医療情報3._Myツールチップ = Nothing
        Me.hist都道府県_医療情報3._Myデータ取得または設定 = ""
        Me.hist都道府県_医療情報3._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_医療情報3.BackColor = System.Drawing.Color.White
        Me.hist都道府県_医療情報3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_医療情報3.Location = New System.Drawing.Point(170, 36)
        Me.hist都道府県_医療情報3.Name = "hist都道府県_医療情報3"
        Me.hist都道府県_医療情報3.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_医療情報3.TabIndex = 15
        Me.hist都道府県_医療情報3.Tag = "医療情報3_都道府県,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist都道府県_医療情報3, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報" &
                "画面の「住所都道府県」がセットされます")
        '
        'cmb医療情報3_病院名
        '
        Me.cmb医療情報3_病院名.FormattingEnabled = True
        Me.cmb医療情報3_病院名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb医療情報3_病院名.Location = New System.Drawing.Point(129, 11)
        Me.cmb医療情報3_病院名.Name = "cmb医療情報3_病院名"
        Me.cmb医療情報3_病院名.Size = New System.Drawing.Size(230, 20)
        Me.cmb医療情報3_病院名.TabIndex = 37
        Me.cmb医療情報3_病院名.Tag = "医療情報3_病院名,varchar,40"
        Me.ToolTip1.SetToolTip(Me.cmb医療情報3_病院名, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 病院名には、事業所情報画面の「" &
                "名称」がセットされます")
        '
        'MyTel16
        '
        Me.MyTel16._My電話番号 = ""
        Me.MyTel16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel16.Location = New System.Drawing.Point(815, 12)
        Me.MyTel16.Name = "MyTel16"
        Me.MyTel16.Size = New System.Drawing.Size(85, 22)
        Me.MyTel16.TabIndex = 13
        Me.MyTel16.Tag = "医療情報3_FAX,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel16, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ FAXには、事業所情報画面の「主担当のFA" &
                "X」がセットされます")
        '
        'MyTel17
        '
        Me.MyTel17._My電話番号 = ""
        Me.MyTel17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel17.Location = New System.Drawing.Point(690, 12)
        Me.MyTel17.Name = "MyTel17"
        Me.MyTel17.Size = New System.Drawing.Size(85, 22)
        Me.MyTel17.TabIndex = 12
        Me.MyTel17.Tag = "医療情報3_TEL,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel17, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ TELには、事業所情報画面の「主担当の" &
                "TEL」がセットされます")
        '
        'TextBox17
        '
        Me.TextBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox17.Location = New System.Drawing.Point(527, 10)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(120, 20)
        Me.TextBox17.TabIndex = 11
        Me.TextBox17.Tag = "医療情報3_科名,varchar,25"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(86, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 12)
        Me.Label45.TabIndex = 35
        Me.Label45.Text = "病院名"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(365, 14)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 33
        Me.Label46.Text = "医師名"
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox18.Location = New System.Drawing.Point(408, 10)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(112, 20)
        Me.TextBox18.TabIndex = 9
        Me.TextBox18.Tag = "医療情報3_氏名,varchar,25"
        Me.ToolTip1.SetToolTip(Me.TextBox18, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 医師名には、事業所情報画面の「主担当の" &
                "氏名」がセットされます")
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(782, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(27, 12)
        Me.Label47.TabIndex = 31
        Me.Label47.Text = "FAX"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(659, 15)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(25, 12)
        Me.Label48.TabIndex = 29
        Me.Label48.Text = "TEL"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(87, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 22
        Me.Label49.Text = "〒"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.zip歯科医)
        Me.GroupBox7.Controls.Add(Me.hist市区町村_歯科医)
        Me.GroupBox7.Controls.Add(Me.cmb歯科医_病院名)
        Me.GroupBox7.Controls.Add(Me.hist都道府県_歯科医)
        Me.GroupBox7.Controls.Add(Me.MyTel12)
        Me.GroupBox7.Controls.Add(Me.MyTel13)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.TextBox6)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.txt住所１_歯科医)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 69)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(907, 60)
        Me.GroupBox7.TabIndex = 34
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "主治医２ 連絡先"
        '
        'zip歯科医
        '
        Me.zip歯科医._My郵便番号 = ""
        Me.zip歯科医._p入力_住所 = Me.txt住所１_歯科医
        Me.zip歯科医._p入力_市区町村 = Me.hist市区町村_歯科医
        Me.zip歯科医._p入力_都道府県 = Me.hist都道府県_歯科医
        Me.zip歯科医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip歯科医.is郵便番号住所取得可能 = False
        Me.zip歯科医.Location = New System.Drawing.Point(104, 35)
        Me.zip歯科医.Name = "zip歯科医"
        Me.zip歯科医.Size = New System.Drawing.Size(63, 20)
        Me.zip歯科医.TabIndex = 175
        Me.zip歯科医.Tag = "歯科医_郵便番号,varchar,8"
        Me.ToolTip1.SetToolTip(Me.zip歯科医, "事業所情報に「31.居宅療養管理指導」として登録した")
        '
        'txt住所１_歯科医
        '
        Me.txt住所１_歯科医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_歯科医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_歯科医.Location = New System.Drawing.Point(415, 35)
        Me.txt住所１_歯科医.Name = "txt住所１_歯科医"
        Me.txt住所１_歯科医.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_歯科医.TabIndex = 17
        Me.txt住所１_歯科医.Tag = "歯科医_住所,varchar,100"
        Me.ToolTip1.SetToolTip(Me.txt住所１_歯科医, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報画面の「住所１と住所２」がセットされます")
        '
        'hist市区町村_歯科医
        '
        Me.hist市区町村_歯科医._MyMax漢字文字数 = 0
        Me.hist市区町村_歯科医._Myかな漢字モード = True
        Me.hist市区町村_歯科医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_歯科医._Myツールチップ = Nothing
        Me.hist市区町村_歯科医._Myデータ取得または設定 = ""
        Me.hist市区町村_歯科医._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_歯科医.BackColor = System.Drawing.Color.White
        Me.hist市区町村_歯科医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_歯科医.Location = New System.Drawing.Point(259, 37)
        Me.hist市区町村_歯科医.Name = "hist市区町村_歯科医"
        Me.hist市区町村_歯科医.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_歯科医.TabIndex = 16
        Me.hist市区町村_歯科医.Tag = "歯科医_市区町村,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist市区町村_歯科医, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報" &
                "画面の「住所市区町村」がセットされます")
        '
        'hist都道府県_歯科医
        '
        Me.hist都道府県_歯科医._MyMax漢字文字数 = 0
        Me.hist都道府県_歯科医._Myかな漢字モード = True
        Me.hist都道府県_歯科医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_歯科医._Myツールチップ = Nothing
        Me.hist都道府県_歯科医._Myデータ取得または設定 = ""
        Me.hist都道府県_歯科医._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_歯科医.BackColor = System.Drawing.Color.White
        Me.hist都道府県_歯科医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_歯科医.Location = New System.Drawing.Point(170, 36)
        Me.hist都道府県_歯科医.Name = "hist都道府県_歯科医"
        Me.hist都道府県_歯科医.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_歯科医.TabIndex = 15
        Me.hist都道府県_歯科医.Tag = "歯科医_都道府県,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist都道府県_歯科医, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報" &
                "画面の「住所都道府県」がセットされます")
        '
        'cmb歯科医_病院名
        '
        Me.cmb歯科医_病院名.FormattingEnabled = True
        Me.cmb歯科医_病院名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb歯科医_病院名.Location = New System.Drawing.Point(129, 11)
        Me.cmb歯科医_病院名.Name = "cmb歯科医_病院名"
        Me.cmb歯科医_病院名.Size = New System.Drawing.Size(230, 20)
        Me.cmb歯科医_病院名.TabIndex = 37
        Me.cmb歯科医_病院名.Tag = "歯科医_病院名,varchar,40"
        Me.ToolTip1.SetToolTip(Me.cmb歯科医_病院名, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 病院名には、事業所情報画面の「" &
                "名称」がセットされます")
        '
        'MyTel12
        '
        Me.MyTel12._My電話番号 = ""
        Me.MyTel12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel12.Location = New System.Drawing.Point(815, 12)
        Me.MyTel12.Name = "MyTel12"
        Me.MyTel12.Size = New System.Drawing.Size(85, 22)
        Me.MyTel12.TabIndex = 13
        Me.MyTel12.Tag = "歯科医_FAX,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel12, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ FAXには、事業所情報画面の「主担当のFA" &
                "X」がセットされます")
        '
        'MyTel13
        '
        Me.MyTel13._My電話番号 = ""
        Me.MyTel13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel13.Location = New System.Drawing.Point(690, 12)
        Me.MyTel13.Name = "MyTel13"
        Me.MyTel13.Size = New System.Drawing.Size(85, 22)
        Me.MyTel13.TabIndex = 12
        Me.MyTel13.Tag = "歯科医_TEL,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel13, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ TELには、事業所情報画面の「主担当の" &
                "TEL」がセットされます")
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(527, 10)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(120, 20)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Tag = "歯科医_科名,varchar,25"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(86, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "病院名"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(365, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 12)
        Me.Label25.TabIndex = 33
        Me.Label25.Text = "医師名"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(408, 10)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(112, 20)
        Me.TextBox6.TabIndex = 9
        Me.TextBox6.Tag = "歯科医_氏名,varchar,25"
        Me.ToolTip1.SetToolTip(Me.TextBox6, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 医師名には、事業所情報画面の「主担当の" &
                "氏名」がセットされます")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(782, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 12)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "FAX"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(659, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 12)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "TEL"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(87, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "〒"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.zip薬局)
        Me.GroupBox8.Controls.Add(Me.hist市区町村_薬局)
        Me.GroupBox8.Controls.Add(Me.cmb薬局名)
        Me.GroupBox8.Controls.Add(Me.hist都道府県_薬局)
        Me.GroupBox8.Controls.Add(Me.MyTel14)
        Me.GroupBox8.Controls.Add(Me.MyTel15)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        Me.GroupBox8.Controls.Add(Me.Label32)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.txt住所１_薬局)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 195)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(907, 60)
        Me.GroupBox8.TabIndex = 33
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "薬局 連絡先"
        '
        'zip薬局
        '
        Me.zip薬局._My郵便番号 = ""
        Me.zip薬局._p入力_住所 = Me.txt住所１_薬局
        Me.zip薬局._p入力_市区町村 = Me.hist市区町村_薬局
        Me.zip薬局._p入力_都道府県 = Me.hist都道府県_薬局
        Me.zip薬局.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip薬局.is郵便番号住所取得可能 = False
        Me.zip薬局.Location = New System.Drawing.Point(104, 35)
        Me.zip薬局.Name = "zip薬局"
        Me.zip薬局.Size = New System.Drawing.Size(63, 20)
        Me.zip薬局.TabIndex = 176
        Me.zip薬局.Tag = "薬局_郵便番号,varchar,8"
        Me.ToolTip1.SetToolTip(Me.zip薬局, "事業所情報に「31.居宅療養管理指導」として登録した")
        '
        'txt住所１_薬局
        '
        Me.txt住所１_薬局.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_薬局.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_薬局.Location = New System.Drawing.Point(415, 34)
        Me.txt住所１_薬局.Name = "txt住所１_薬局"
        Me.txt住所１_薬局.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_薬局.TabIndex = 25
        Me.txt住所１_薬局.Tag = "薬局_住所,varchar,100"
        Me.ToolTip1.SetToolTip(Me.txt住所１_薬局, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報画面の「住所１と住所２」がセットされます")
        '
        'hist市区町村_薬局
        '
        Me.hist市区町村_薬局._MyMax漢字文字数 = 0
        Me.hist市区町村_薬局._Myかな漢字モード = True
        Me.hist市区町村_薬局._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_薬局._Myツールチップ = Nothing
        Me.hist市区町村_薬局._Myデータ取得または設定 = ""
        Me.hist市区町村_薬局._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_薬局.BackColor = System.Drawing.Color.White
        Me.hist市区町村_薬局.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_薬局.Location = New System.Drawing.Point(259, 36)
        Me.hist市区町村_薬局.Name = "hist市区町村_薬局"
        Me.hist市区町村_薬局.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_薬局.TabIndex = 24
        Me.hist市区町村_薬局.Tag = "薬局_市区町村,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist市区町村_薬局, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報" &
                "画面の「住所市区町村」がセットされます")
        '
        'hist都道府県_薬局
        '
        Me.hist都道府県_薬局._MyMax漢字文字数 = 0
        Me.hist都道府県_薬局._Myかな漢字モード = True
        Me.hist都道府県_薬局._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_薬局._Myツールチップ = Nothing
        Me.hist都道府県_薬局._Myデータ取得または設定 = ""
        Me.hist都道府県_薬局._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_薬局.BackColor = System.Drawing.Color.White
        Me.hist都道府県_薬局.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_薬局.Location = New System.Drawing.Point(170, 35)
        Me.hist都道府県_薬局.Name = "hist都道府県_薬局"
        Me.hist都道府県_薬局.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_薬局.TabIndex = 23
        Me.hist都道府県_薬局.Tag = "薬局_都道府県,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist都道府県_薬局, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報" &
                "画面の「住所都道府県」がセットされます")
        '
        'cmb薬局名
        '
        Me.cmb薬局名.FormattingEnabled = True
        Me.cmb薬局名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb薬局名.Location = New System.Drawing.Point(129, 11)
        Me.cmb薬局名.Name = "cmb薬局名"
        Me.cmb薬局名.Size = New System.Drawing.Size(230, 20)
        Me.cmb薬局名.TabIndex = 38
        Me.cmb薬局名.Tag = "薬局_薬局名,varchar,40"
        Me.ToolTip1.SetToolTip(Me.cmb薬局名, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 薬局名には、事業所情報画面の「" &
                "名称」がセットされます")
        '
        'MyTel14
        '
        Me.MyTel14._My電話番号 = ""
        Me.MyTel14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel14.Location = New System.Drawing.Point(815, 11)
        Me.MyTel14.Name = "MyTel14"
        Me.MyTel14.Size = New System.Drawing.Size(85, 22)
        Me.MyTel14.TabIndex = 21
        Me.MyTel14.Tag = "薬局_FAX,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel14, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ FAXには、事業所情報画面の「主担当のFA" &
                "X」がセットされます")
        '
        'MyTel15
        '
        Me.MyTel15._My電話番号 = ""
        Me.MyTel15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel15.Location = New System.Drawing.Point(690, 11)
        Me.MyTel15.Name = "MyTel15"
        Me.MyTel15.Size = New System.Drawing.Size(85, 22)
        Me.MyTel15.TabIndex = 20
        Me.MyTel15.Tag = "薬局_TEL,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel15, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ TELには、事業所情報画面の「主担当の" &
                "TEL」がセットされます")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(86, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 12)
        Me.Label29.TabIndex = 35
        Me.Label29.Text = "薬局名"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(365, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 12)
        Me.Label30.TabIndex = 33
        Me.Label30.Text = "担当名"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(408, 11)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(112, 20)
        Me.TextBox7.TabIndex = 18
        Me.TextBox7.Tag = "薬局_担当者名,varchar,25"
        Me.ToolTip1.SetToolTip(Me.TextBox7, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 担当名には、事業所情報画面の「主担当の" &
                "氏名」がセットされます")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(782, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(27, 12)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "FAX"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(659, 14)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(25, 12)
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "TEL"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(87, 39)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 22
        Me.Label34.Text = "〒"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.zip主治医)
        Me.GroupBox4.Controls.Add(Me.hist市区町村_主治医)
        Me.GroupBox4.Controls.Add(Me.cmb主治医_病院名)
        Me.GroupBox4.Controls.Add(Me.hist都道府県_主治医)
        Me.GroupBox4.Controls.Add(Me.MyTel5)
        Me.GroupBox4.Controls.Add(Me.MyTel4)
        Me.GroupBox4.Controls.Add(Me.TextBox11)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txt住所１_主治医)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(907, 60)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "主治医１ 連絡先"
        '
        'zip主治医
        '
        Me.zip主治医._My郵便番号 = ""
        Me.zip主治医._p入力_住所 = Me.txt住所１_主治医
        Me.zip主治医._p入力_市区町村 = Me.hist市区町村_主治医
        Me.zip主治医._p入力_都道府県 = Me.hist都道府県_主治医
        Me.zip主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip主治医.is郵便番号住所取得可能 = False
        Me.zip主治医.Location = New System.Drawing.Point(104, 34)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(63, 20)
        Me.zip主治医.TabIndex = 174
        Me.zip主治医.Tag = "主治医_郵便番号,varchar,8"
        Me.ToolTip1.SetToolTip(Me.zip主治医, "事業所情報に「31.居宅療養管理指導」として登録した")
        '
        'txt住所１_主治医
        '
        Me.txt住所１_主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_主治医.Location = New System.Drawing.Point(415, 34)
        Me.txt住所１_主治医.Name = "txt住所１_主治医"
        Me.txt住所１_主治医.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_主治医.TabIndex = 8
        Me.txt住所１_主治医.Tag = "主治医_住所,varchar,100"
        Me.ToolTip1.SetToolTip(Me.txt住所１_主治医, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報画面の「住所１と住所２」がセットされます")
        '
        'hist市区町村_主治医
        '
        Me.hist市区町村_主治医._MyMax漢字文字数 = 0
        Me.hist市区町村_主治医._Myかな漢字モード = True
        Me.hist市区町村_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_主治医._Myツールチップ = Nothing
        Me.hist市区町村_主治医._Myデータ取得または設定 = ""
        Me.hist市区町村_主治医._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_主治医.BackColor = System.Drawing.Color.White
        Me.hist市区町村_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_主治医.Location = New System.Drawing.Point(259, 36)
        Me.hist市区町村_主治医.Name = "hist市区町村_主治医"
        Me.hist市区町村_主治医.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_主治医.TabIndex = 7
        Me.hist市区町村_主治医.Tag = "主治医_市区町村,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist市区町村_主治医, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報" &
                "画面の「住所市区町村」がセットされます")
        '
        'hist都道府県_主治医
        '
        Me.hist都道府県_主治医._MyMax漢字文字数 = 0
        Me.hist都道府県_主治医._Myかな漢字モード = True
        Me.hist都道府県_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_主治医._Myツールチップ = Nothing
        Me.hist都道府県_主治医._Myデータ取得または設定 = ""
        Me.hist都道府県_主治医._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_主治医.BackColor = System.Drawing.Color.White
        Me.hist都道府県_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_主治医.Location = New System.Drawing.Point(170, 35)
        Me.hist都道府県_主治医.Name = "hist都道府県_主治医"
        Me.hist都道府県_主治医.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_主治医.TabIndex = 6
        Me.hist都道府県_主治医.Tag = "主治医_都道府県,varchar,25"
        Me.ToolTip1.SetToolTip(Me.hist都道府県_主治医, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情" &
                "報画面の「住所都道府県」がセットされます")
        '
        'cmb主治医_病院名
        '
        Me.cmb主治医_病院名.FormattingEnabled = True
        Me.cmb主治医_病院名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb主治医_病院名.Location = New System.Drawing.Point(129, 11)
        Me.cmb主治医_病院名.Name = "cmb主治医_病院名"
        Me.cmb主治医_病院名.Size = New System.Drawing.Size(230, 20)
        Me.cmb主治医_病院名.TabIndex = 36
        Me.cmb主治医_病院名.Tag = "主治医_病院名,varchar,40"
        Me.ToolTip1.SetToolTip(Me.cmb主治医_病院名, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 病院名には、事業所情報画面の「" &
                "名称」がセットされます")
        '
        'MyTel5
        '
        Me.MyTel5._My電話番号 = ""
        Me.MyTel5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel5.Location = New System.Drawing.Point(815, 11)
        Me.MyTel5.Name = "MyTel5"
        Me.MyTel5.Size = New System.Drawing.Size(85, 22)
        Me.MyTel5.TabIndex = 4
        Me.MyTel5.Tag = "主治医_FAX,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel5, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ FAXには、事業所情報画面の「主担当のFA" &
                "X」がセットされます")
        '
        'MyTel4
        '
        Me.MyTel4._My電話番号 = ""
        Me.MyTel4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel4.Location = New System.Drawing.Point(690, 11)
        Me.MyTel4.Name = "MyTel4"
        Me.MyTel4.Size = New System.Drawing.Size(85, 22)
        Me.MyTel4.TabIndex = 3
        Me.MyTel4.Tag = "主治医_TEL,varchar,18"
        Me.ToolTip1.SetToolTip(Me.MyTel4, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ TELには、事業所情報画面の「主担当の" &
                "TEL」がセットされます")
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox11.Location = New System.Drawing.Point(527, 9)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(120, 20)
        Me.TextBox11.TabIndex = 2
        Me.TextBox11.Tag = "主治医_科名,varchar,25"
        Me.ToolTip1.SetToolTip(Me.TextBox11, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 事業所情報画面の「主担当の役職」がセットされます")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(86, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "病院名"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(365, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "医師名"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(408, 10)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(112, 20)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Tag = "主治医_氏名,varchar,25"
        Me.ToolTip1.SetToolTip(Me.TextBox5, "事業所情報に「31.居宅療養管理指導」として登録した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医療機関から選ぶことができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※ 医師名には、事業所情報画面の「主担当の" &
                "氏名」がセットされます")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(782, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 12)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "FAX"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(659, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 12)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "TEL"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(87, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "〒"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(937, 260)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "住居・近隣の状況"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox10.Controls.Add(Me.TextBox14)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 124)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(931, 100)
        Me.GroupBox10.TabIndex = 38
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "住居周辺の状況"
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox14.Location = New System.Drawing.Point(18, 16)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(907, 73)
        Me.TextBox14.TabIndex = 34
        Me.TextBox14.Tag = "住居周辺の状況,varchar,500"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.TextBox12)
        Me.GroupBox9.Location = New System.Drawing.Point(3, 18)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(931, 100)
        Me.GroupBox9.TabIndex = 37
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "住居の状況"
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox12.Location = New System.Drawing.Point(18, 16)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(907, 73)
        Me.TextBox12.TabIndex = 34
        Me.TextBox12.Tag = "住居の状況,varchar,500"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(937, 260)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "支払い関係"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(937, 260)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox11.Controls.Add(Me.lbl送付先指定_住所と氏名情報)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Controls.Add(Me.lbl送付先指定_郵便番号)
        Me.GroupBox11.Controls.Add(Me.Label1)
        Me.GroupBox11.Controls.Add(Me.cmb請求書送付先)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 11)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(906, 51)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "請求書送付先"
        '
        'lbl送付先指定_住所と氏名情報
        '
        Me.lbl送付先指定_住所と氏名情報.AutoSize = True
        Me.lbl送付先指定_住所と氏名情報.Location = New System.Drawing.Point(283, 24)
        Me.lbl送付先指定_住所と氏名情報.Name = "lbl送付先指定_住所と氏名情報"
        Me.lbl送付先指定_住所と氏名情報.Size = New System.Drawing.Size(305, 12)
        Me.lbl送付先指定_住所と氏名情報.TabIndex = 37
        Me.lbl送付先指定_住所と氏名情報.Text = "東京都見本区見本町1-2-3　山田　太郎　（本人）"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(405, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(0, 12)
        Me.Label43.TabIndex = 36
        '
        'lbl送付先指定_郵便番号
        '
        Me.lbl送付先指定_郵便番号.AutoSize = True
        Me.lbl送付先指定_郵便番号.Location = New System.Drawing.Point(212, 24)
        Me.lbl送付先指定_郵便番号.Name = "lbl送付先指定_郵便番号"
        Me.lbl送付先指定_郵便番号.Size = New System.Drawing.Size(65, 12)
        Me.lbl送付先指定_郵便番号.TabIndex = 35
        Me.lbl送付先指定_郵便番号.Text = "〒999-9999"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "送付先指定"
        '
        'cmb請求書送付先
        '
        Me.cmb請求書送付先.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb請求書送付先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb請求書送付先.FormattingEnabled = True
        Me.cmb請求書送付先.Location = New System.Drawing.Point(97, 18)
        Me.cmb請求書送付先.Name = "cmb請求書送付先"
        Me.cmb請求書送付先.Size = New System.Drawing.Size(99, 21)
        Me.cmb請求書送付先.TabIndex = 8
        Me.cmb請求書送付先.Tag = "請求書住所区分,varchar,8"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.MyButton1)
        Me.GroupBox1.Controls.Add(Me.chk引落し必須項目チェックなし)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.zBase口座振替)
        Me.GroupBox1.Controls.Add(Me.btn設定のクリア)
        Me.GroupBox1.Controls.Add(Me.histお支払い方法_その他)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_その他)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_口座自動引落)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_指定口座振込)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_集金)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(906, 226)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "支払い方法"
        '
        'MyButton1
        '
        Me.MyButton1._MyIs選択中ダブルクリック不可 = False
        Me.MyButton1._MyIs選択状態 = False
        Me.MyButton1._Myツールチップ = ""
        Me.MyButton1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton1._Myフォーカス_表面色 = System.Drawing.Color.LightSteelBlue
        Me.MyButton1._My文字列 = "銀行マスター参照"
        Me.MyButton1._My文字列フォント = Nothing
        Me.MyButton1._My文字表示位置 = CType(0, FCLib.en.文字列表示位置)
        Me.MyButton1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton1._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My通常_文字色 = System.Drawing.Color.White
        Me.MyButton1._My通常_表面色 = System.Drawing.Color.SteelBlue
        Me.MyButton1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton1.Location = New System.Drawing.Point(56, 97)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(134, 25)
        Me.MyButton1.TabIndex = 195
        '
        'chk引落し必須項目チェックなし
        '
        Me.chk引落し必須項目チェックなし.AutoSize = True
        Me.chk引落し必須項目チェックなし.ForeColor = System.Drawing.Color.Black
        Me.chk引落し必須項目チェックなし.Location = New System.Drawing.Point(141, 77)
        Me.chk引落し必須項目チェックなし.Name = "chk引落し必須項目チェックなし"
        Me.chk引落し必須項目チェックなし.Size = New System.Drawing.Size(158, 16)
        Me.chk引落し必須項目チェックなし.TabIndex = 193
        Me.chk引落し必須項目チェックなし.Tag = "引落し必須項目チェックなし,varchar,1"
        Me.chk引落し必須項目チェックなし.Text = "口座振替機能を利用しない"
        Me.ToolTip1.SetToolTip(Me.chk引落し必須項目チェックなし, "「集金代行業者」向けにTextを出力する場合はチェックしないで必須項目の入力が必要")
        Me.chk引落し必須項目チェックなし.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(131, 78)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(177, 12)
        Me.Label37.TabIndex = 194
        Me.Label37.Text = "(　　　　　　　　　　　　　　　　　　　 　)"
        '
        'zBase口座振替
        '
        Me.zBase口座振替.Controls.Add(Me.cmb預金科目)
        Me.zBase口座振替.Controls.Add(Me.Label66)
        Me.zBase口座振替.Controls.Add(Me.TextBox21)
        Me.zBase口座振替.Controls.Add(Me.Label56)
        Me.zBase口座振替.Controls.Add(Me.MyDate5)
        Me.zBase口座振替.Controls.Add(Me.Label60)
        Me.zBase口座振替.Controls.Add(Me.Label57)
        Me.zBase口座振替.Controls.Add(Me.Label59)
        Me.zBase口座振替.Controls.Add(Me.Label58)
        Me.zBase口座振替.Controls.Add(Me.Label55)
        Me.zBase口座振替.Controls.Add(Me.MyDate6)
        Me.zBase口座振替.Controls.Add(Me.TextBox20)
        Me.zBase口座振替.Controls.Add(Me.Label39)
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo9)
        Me.zBase口座振替.Controls.Add(Me.Label38)
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo3)
        Me.zBase口座振替.Controls.Add(Me.Label40)
        Me.zBase口座振替.Controls.Add(Me.Label41)
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo6)
        Me.zBase口座振替.Controls.Add(Me.Label65)
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo4)
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo1)
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo2)
        Me.zBase口座振替.Controls.Add(Me.TextBox15)
        Me.zBase口座振替.Controls.Add(Me.TextBox16)
        Me.zBase口座振替.Location = New System.Drawing.Point(135, 70)
        Me.zBase口座振替.Name = "zBase口座振替"
        Me.zBase口座振替.Size = New System.Drawing.Size(722, 120)
        Me.zBase口座振替.TabIndex = 192
        '
        'cmb預金科目
        '
        Me.cmb預金科目.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb預金科目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb預金科目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb預金科目.FormattingEnabled = True
        Me.cmb預金科目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb預金科目.Location = New System.Drawing.Point(105, 65)
        Me.cmb預金科目.Name = "cmb預金科目"
        Me.cmb預金科目.Size = New System.Drawing.Size(110, 21)
        Me.cmb預金科目.TabIndex = 194
        Me.cmb預金科目.Tag = "預金科目,varchar,20"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(532, 101)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(53, 12)
        Me.Label66.TabIndex = 192
        Me.Label66.Text = "顧客番号"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.White
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(591, 95)
        Me.TextBox21.MaxLength = 8
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(115, 20)
        Me.TextBox21.TabIndex = 193
        Me.TextBox21.Tag = "顧客番号,varchar,20"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(34, 103)
    End Sub

End Class
