<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設サービス計画書_計画書1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.op認定済 = New System.Windows.Forms.RadioButton()
        Me.Op申請中 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.開始日付 = New System.Windows.Forms.Label()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.Chk継続 = New System.Windows.Forms.CheckBox()
        Me.Chk初回 = New System.Windows.Forms.CheckBox()
        Me.Chk紹介 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmbその他 = New 施設版.MyHistoryCombo()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.op一人暮らし = New System.Windows.Forms.RadioButton()
        Me.gb意向 = New System.Windows.Forms.GroupBox()
        Me.txt居宅S計画1_意向 = New 施設版.TransTextbox()
        Me.gb方針 = New System.Windows.Forms.GroupBox()
        Me.txt居宅S計画1_方針 = New 施設版.TransTextbox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gb意見 = New System.Windows.Forms.GroupBox()
        Me.txt居宅S計画1_意見 = New 施設版.TransTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt利用者_住所 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.base = New System.Windows.Forms.Panel()
        Me.gb特記事項 = New System.Windows.Forms.GroupBox()
        Me.txt居宅S計画1_ケアマネ特記 = New 施設版.TransTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.cmb計画作成者 = New System.Windows.Forms.ComboBox()
        Me.btn複写 = New System.Windows.Forms.Button()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.DateS計画変更日 = New 施設版.MyDate()
        Me.Date初回計画作成日 = New 施設版.MyDate()
        Me.Date有効FROM = New 施設版.MyDate()
        Me.Date有効TO = New 施設版.MyDate()
        Me.Date認定日 = New 施設版.MyDate()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.My3Dパネル1 = New 施設版.My3Dパネル()
        Me.lbl施設名 = New System.Windows.Forms.Label()
        Me.My3Dパネル2 = New 施設版.My3Dパネル()
        Me.lbl施設所在地 = New System.Windows.Forms.Label()
        Me.My施設_計画書PageButton1 = New 施設版.My施設_計画書PageButton()
        Me.gb短期入所 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.gb意向.SuspendLayout()
        Me.gb方針.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.gb意見.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.base.SuspendLayout()
        Me.gb特記事項.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gb短期入所.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(728, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "計画作成(変更)日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(829, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(155, 20)
        Me.cmb計画作成日.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(31, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "作成施設名"
        '
        'op認定済
        '
        Me.op認定済.AutoSize = True
        Me.op認定済.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.op認定済.ForeColor = System.Drawing.Color.Black
        Me.op認定済.Location = New System.Drawing.Point(10, 9)
        Me.op認定済.Name = "op認定済"
        Me.op認定済.Size = New System.Drawing.Size(59, 16)
        Me.op認定済.TabIndex = 0
        Me.op認定済.TabStop = True
        Me.op認定済.Tag = "区分認定状況,varchar,16,認定済"
        Me.op認定済.Text = "認定済"
        Me.op認定済.UseVisualStyleBackColor = False
        '
        'Op申請中
        '
        Me.Op申請中.AutoSize = True
        Me.Op申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Op申請中.ForeColor = System.Drawing.Color.Black
        Me.Op申請中.Location = New System.Drawing.Point(76, 9)
        Me.Op申請中.Name = "Op申請中"
        Me.Op申請中.Size = New System.Drawing.Size(59, 16)
        Me.Op申請中.TabIndex = 1
        Me.Op申請中.TabStop = True
        Me.Op申請中.Tag = "区分認定状況,varchar,16,申請中"
        Me.Op申請中.Text = "申請中"
        Me.Op申請中.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(420, 249)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "所在地"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(34, 217)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "計画作成者"
        '
        '開始日付
        '
        Me.開始日付.AutoSize = True
        Me.開始日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.開始日付.ForeColor = System.Drawing.Color.Black
        Me.開始日付.Location = New System.Drawing.Point(27, 281)
        Me.開始日付.Name = "開始日付"
        Me.開始日付.Size = New System.Drawing.Size(101, 12)
        Me.開始日付.TabIndex = 34
        Me.開始日付.Text = "計画作成(変更)日"
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(272, 281)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(89, 12)
        Me.中止日付.TabIndex = 35
        Me.中止日付.Text = "初回計画作成日"
        '
        'Chk継続
        '
        Me.Chk継続.AutoSize = True
        Me.Chk継続.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Chk継続.Location = New System.Drawing.Point(113, 10)
        Me.Chk継続.Name = "Chk継続"
        Me.Chk継続.Size = New System.Drawing.Size(48, 16)
        Me.Chk継続.TabIndex = 2
        Me.Chk継続.Tag = "介護利用状況_継続,varchar,10"
        Me.Chk継続.Text = "継続"
        Me.Chk継続.UseVisualStyleBackColor = False
        '
        'Chk初回
        '
        Me.Chk初回.AutoSize = True
        Me.Chk初回.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Chk初回.Location = New System.Drawing.Point(14, 10)
        Me.Chk初回.Name = "Chk初回"
        Me.Chk初回.Size = New System.Drawing.Size(48, 16)
        Me.Chk初回.TabIndex = 0
        Me.Chk初回.Tag = "介護利用状況_初回,varchar,10"
        Me.Chk初回.Text = "初回"
        Me.Chk初回.UseVisualStyleBackColor = False
        '
        'Chk紹介
        '
        Me.Chk紹介.AutoSize = True
        Me.Chk紹介.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Chk紹介.Location = New System.Drawing.Point(64, 10)
        Me.Chk紹介.Name = "Chk紹介"
        Me.Chk紹介.Size = New System.Drawing.Size(48, 16)
        Me.Chk紹介.TabIndex = 1
        Me.Chk紹介.Tag = "介護利用状況_紹介,varchar,10"
        Me.Chk紹介.Text = "紹介"
        Me.Chk紹介.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "総合的な援助の方針"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "生活に対する意向"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(149, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "生活援助中心型の算定理由"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "利用者及び家族の"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.cmbその他)
        Me.GroupBox5.Controls.Add(Me.RadioButton6)
        Me.GroupBox5.Controls.Add(Me.RadioButton5)
        Me.GroupBox5.Controls.Add(Me.RadioButton2)
        Me.GroupBox5.Controls.Add(Me.op一人暮らし)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Location = New System.Drawing.Point(29, 608)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(905, 36)
        Me.GroupBox5.TabIndex = 23
        Me.GroupBox5.TabStop = False
        '
        'cmbその他
        '
        Me.cmbその他._MyMax漢字文字数 = 24
        Me.cmbその他._Myかな漢字モード = True
        Me.cmbその他._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmbその他._Myツールチップ = Nothing
        Me.cmbその他._Myデータ取得または設定 = ""
        Me.cmbその他._Myヒストリ項目名 = "サービス計画書（その他）"
        Me.cmbその他.BackColor = System.Drawing.Color.White
        Me.cmbその他.Location = New System.Drawing.Point(507, 11)
        Me.cmbその他.Name = "cmbその他"
        Me.cmbその他.Size = New System.Drawing.Size(310, 20)
        Me.cmbその他.TabIndex = 4
        Me.cmbその他.Tag = "生活援助中心その他,varchar,48"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Location = New System.Drawing.Point(823, 12)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton6.TabIndex = 3
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "生活援助中心,varchar,50,4.対象外"
        Me.RadioButton6.Text = "4.対象外"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(439, 12)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "生活援助中心,varchar,50,3.その他"
        Me.RadioButton5.Text = "3.その他"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(280, 12)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "生活援助中心,varchar,50,2.家族等の障害、疾病"
        Me.RadioButton2.Text = "2.家族等の障害、疾病"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'op一人暮らし
        '
        Me.op一人暮らし.AutoSize = True
        Me.op一人暮らし.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.op一人暮らし.ForeColor = System.Drawing.Color.Black
        Me.op一人暮らし.Location = New System.Drawing.Point(183, 12)
        Me.op一人暮らし.Name = "op一人暮らし"
        Me.op一人暮らし.Size = New System.Drawing.Size(95, 16)
        Me.op一人暮らし.TabIndex = 0
        Me.op一人暮らし.TabStop = True
        Me.op一人暮らし.Tag = "生活援助中心,varchar,50,1.一人暮らし"
        Me.op一人暮らし.Text = "1.一人暮らし"
        Me.op一人暮らし.UseVisualStyleBackColor = False
        '
        'gb意向
        '
        Me.gb意向.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb意向.Controls.Add(Me.txt居宅S計画1_意向)
        Me.gb意向.Controls.Add(Me.Label8)
        Me.gb意向.Controls.Add(Me.Label7)
        Me.gb意向.Location = New System.Drawing.Point(8, 7)
        Me.gb意向.Name = "gb意向"
        Me.gb意向.Size = New System.Drawing.Size(913, 84)
        Me.gb意向.TabIndex = 0
        Me.gb意向.TabStop = False
        '
        'txt居宅S計画1_意向
        '
        Me.txt居宅S計画1_意向._BackColor = System.Drawing.SystemColors.Window
        Me.txt居宅S計画1_意向._hasMaxHeight = False
        Me.txt居宅S計画1_意向._MyText = ""
        Me.txt居宅S計画1_意向._ReadOnly = False
        Me.txt居宅S計画1_意向.Location = New System.Drawing.Point(134, 10)
        Me.txt居宅S計画1_意向.MaxLength = 0
        Me.txt居宅S計画1_意向.Name = "txt居宅S計画1_意向"
        Me.txt居宅S計画1_意向.Size = New System.Drawing.Size(769, 72)
        Me.txt居宅S計画1_意向.TabIndex = 0
        Me.txt居宅S計画1_意向.Tag = "意向,varchar"
        Me.txt居宅S計画1_意向.入力行数 = 2
        Me.txt居宅S計画1_意向.行数 = 5
        '
        'gb方針
        '
        Me.gb方針.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb方針.Controls.Add(Me.txt居宅S計画1_方針)
        Me.gb方針.Controls.Add(Me.Label11)
        Me.gb方針.Location = New System.Drawing.Point(8, 167)
        Me.gb方針.Name = "gb方針"
        Me.gb方針.Size = New System.Drawing.Size(913, 85)
        Me.gb方針.TabIndex = 2
        Me.gb方針.TabStop = False
        '
        'txt居宅S計画1_方針
        '
        Me.txt居宅S計画1_方針._BackColor = System.Drawing.SystemColors.Window
        Me.txt居宅S計画1_方針._hasMaxHeight = False
        Me.txt居宅S計画1_方針._MyText = ""
        Me.txt居宅S計画1_方針._ReadOnly = False
        Me.txt居宅S計画1_方針.Location = New System.Drawing.Point(134, 8)
        Me.txt居宅S計画1_方針.MaxLength = 0
        Me.txt居宅S計画1_方針.Name = "txt居宅S計画1_方針"
        Me.txt居宅S計画1_方針.Size = New System.Drawing.Size(769, 72)
        Me.txt居宅S計画1_方針.TabIndex = 0
        Me.txt居宅S計画1_方針.Tag = "方針,varchar"
        Me.txt居宅S計画1_方針.入力行数 = 2
        Me.txt居宅S計画1_方針.行数 = 5
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.Chk継続)
        Me.GroupBox8.Controls.Add(Me.Chk初回)
        Me.GroupBox8.Controls.Add(Me.Chk紹介)
        Me.GroupBox8.Location = New System.Drawing.Point(653, 143)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(175, 31)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(10, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "介護認定審査会の"
        '
        'gb意見
        '
        Me.gb意見.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb意見.Controls.Add(Me.txt居宅S計画1_意見)
        Me.gb意見.Controls.Add(Me.Label9)
        Me.gb意見.Controls.Add(Me.Label10)
        Me.gb意見.Location = New System.Drawing.Point(8, 97)
        Me.gb意見.Name = "gb意見"
        Me.gb意見.Size = New System.Drawing.Size(913, 64)
        Me.gb意見.TabIndex = 1
        Me.gb意見.TabStop = False
        '
        'txt居宅S計画1_意見
        '
        Me.txt居宅S計画1_意見._BackColor = System.Drawing.SystemColors.Window
        Me.txt居宅S計画1_意見._hasMaxHeight = False
        Me.txt居宅S計画1_意見._MyText = ""
        Me.txt居宅S計画1_意見._ReadOnly = False
        Me.txt居宅S計画1_意見.Location = New System.Drawing.Point(134, 12)
        Me.txt居宅S計画1_意見.MaxLength = 0
        Me.txt居宅S計画1_意見.Name = "txt居宅S計画1_意見"
        Me.txt居宅S計画1_意見.Size = New System.Drawing.Size(769, 48)
        Me.txt居宅S計画1_意見.TabIndex = 0
        Me.txt居宅S計画1_意見.Tag = "意見,varchar"
        Me.txt居宅S計画1_意見.入力行数 = 2
        Me.txt居宅S計画1_意見.行数 = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "意見及びｻｰﾋﾞｽの種類"
        '
        'Cmb要介護度
        '
        Me.Cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb要介護度.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.FormattingEnabled = True
        Me.Cmb要介護度.Location = New System.Drawing.Point(98, 305)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.Size = New System.Drawing.Size(84, 21)
        Me.Cmb要介護度.TabIndex = 18
        Me.Cmb要介護度.Tag = "介護区分,varchar,20"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(39, 310)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 36
        Me.Label37.Text = "要介護度"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(586, 310)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 39
        Me.Label36.Text = "～"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(372, 310)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 38
        Me.Label35.Text = "認定有効期間"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(189, 309)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "認定日"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(61, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "住所"
        '
        'txt利用者_住所
        '
        Me.txt利用者_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者_住所.Location = New System.Drawing.Point(105, 183)
        Me.txt利用者_住所.Name = "txt利用者_住所"
        Me.txt利用者_住所.Size = New System.Drawing.Size(869, 20)
        Me.txt利用者_住所.TabIndex = 11
        Me.txt利用者_住所.Tag = "利用者_住所,varchar,180"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.op認定済)
        Me.GroupBox7.Controls.Add(Me.Op申請中)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(834, 143)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(139, 31)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        '
        'base
        '
        Me.base.AutoSize = True
        Me.base.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.base.Controls.Add(Me.gb特記事項)
        Me.base.Controls.Add(Me.gb意向)
        Me.base.Controls.Add(Me.gb意見)
        Me.base.Controls.Add(Me.gb方針)
        Me.base.Location = New System.Drawing.Point(3, 3)
        Me.base.Name = "base"
        Me.base.Size = New System.Drawing.Size(930, 364)
        Me.base.TabIndex = 0
        '
        'gb特記事項
        '
        Me.gb特記事項.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb特記事項.Controls.Add(Me.txt居宅S計画1_ケアマネ特記)
        Me.gb特記事項.Controls.Add(Me.Label14)
        Me.gb特記事項.Location = New System.Drawing.Point(7, 258)
        Me.gb特記事項.Name = "gb特記事項"
        Me.gb特記事項.Size = New System.Drawing.Size(914, 85)
        Me.gb特記事項.TabIndex = 3
        Me.gb特記事項.TabStop = False
        '
        'txt居宅S計画1_ケアマネ特記
        '
        Me.txt居宅S計画1_ケアマネ特記._BackColor = System.Drawing.SystemColors.Window
        Me.txt居宅S計画1_ケアマネ特記._hasMaxHeight = False
        Me.txt居宅S計画1_ケアマネ特記._MyText = ""
        Me.txt居宅S計画1_ケアマネ特記._ReadOnly = False
        Me.txt居宅S計画1_ケアマネ特記.Location = New System.Drawing.Point(136, 9)
        Me.txt居宅S計画1_ケアマネ特記.MaxLength = 0
        Me.txt居宅S計画1_ケアマネ特記.Name = "txt居宅S計画1_ケアマネ特記"
        Me.txt居宅S計画1_ケアマネ特記.Size = New System.Drawing.Size(768, 72)
        Me.txt居宅S計画1_ケアマネ特記.TabIndex = 0
        Me.txt居宅S計画1_ケアマネ特記.Tag = "ケアマネ特記,varchar"
        Me.txt居宅S計画1_ケアマネ特記.入力行数 = 2
        Me.txt居宅S計画1_ケアマネ特記.行数 = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(10, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "ケアマネ特記事項"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.base)
        Me.Panel1.Location = New System.Drawing.Point(18, 332)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(956, 268)
        Me.Panel1.TabIndex = 22
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt被保険者番号.Location = New System.Drawing.Point(575, 212)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(75, 20)
        Me.txt被保険者番号.TabIndex = 13
        Me.txt被保険者番号.Tag = "被保険者番号,varchar,10"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(494, 216)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "被保険者番号"
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'cmb計画作成者
        '
        Me.cmb計画作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成者.FormattingEnabled = True
        Me.cmb計画作成者.Location = New System.Drawing.Point(110, 213)
        Me.cmb計画作成者.Name = "cmb計画作成者"
        Me.cmb計画作成者.Size = New System.Drawing.Size(153, 20)
        Me.cmb計画作成者.TabIndex = 12
        Me.cmb計画作成者.Tag = "計画作成者コード,varchar,50"
        '
        'btn複写
        '
        Me.btn複写.Location = New System.Drawing.Point(35, 152)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(125, 24)
        Me.btn複写.TabIndex = 5
        Me.btn複写.Text = "利用者情報から複写"
        Me.btn複写.UseVisualStyleBackColor = True
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.居宅サービス計画
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 25
        '
        'DateS計画変更日
        '
        Me.DateS計画変更日._MyIsReadOnly = False
        Me.DateS計画変更日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.DateS計画変更日._MyIsボタン表示 = True
        Me.DateS計画変更日._My日付 = New Date(CType(0, Long))
        Me.DateS計画変更日.BackColor = System.Drawing.Color.White
        Me.DateS計画変更日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateS計画変更日.Location = New System.Drawing.Point(135, 277)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.TabIndex = 16
        Me.DateS計画変更日.Tag = "S計画変更日,datetime"
        '
        'Date初回計画作成日
        '
        Me.Date初回計画作成日._MyIsReadOnly = False
        Me.Date初回計画作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date初回計画作成日._MyIsボタン表示 = True
        Me.Date初回計画作成日._My日付 = New Date(CType(0, Long))
        Me.Date初回計画作成日.BackColor = System.Drawing.Color.White
        Me.Date初回計画作成日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date初回計画作成日.Location = New System.Drawing.Point(365, 277)
        Me.Date初回計画作成日.Name = "Date初回計画作成日"
        Me.Date初回計画作成日.Size = New System.Drawing.Size(125, 19)
        Me.Date初回計画作成日.TabIndex = 17
        Me.Date初回計画作成日.Tag = "初回計画作成日,datetime"
        '
        'Date有効FROM
        '
        Me.Date有効FROM._MyIsReadOnly = False
        Me.Date有効FROM._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(CType(0, Long))
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効FROM.Location = New System.Drawing.Point(455, 305)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 20
        Me.Date有効FROM.Tag = "有効FROM,datetime"
        '
        'Date有効TO
        '
        Me.Date有効TO._MyIsReadOnly = False
        Me.Date有効TO._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効TO._MyIsボタン表示 = True
        Me.Date有効TO._My日付 = New Date(CType(0, Long))
        Me.Date有効TO.BackColor = System.Drawing.Color.White
        Me.Date有効TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効TO.Location = New System.Drawing.Point(609, 305)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.Date有効TO.TabIndex = 21
        Me.Date有効TO.Tag = "有効TO,datetime"
        '
        'Date認定日
        '
        Me.Date認定日._MyIsReadOnly = False
        Me.Date認定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date認定日._MyIsボタン表示 = True
        Me.Date認定日._My日付 = New Date(CType(0, Long))
        Me.Date認定日.BackColor = System.Drawing.Color.White
        Me.Date認定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date認定日.Location = New System.Drawing.Point(236, 307)
        Me.Date認定日.Name = "Date認定日"
        Me.Date認定日.Size = New System.Drawing.Size(125, 19)
        Me.Date認定日.TabIndex = 19
        Me.Date認定日.Tag = "認定日,datetime"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(272, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "職種"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 18
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "施設サービス計画書（計画書作成_職種）"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(307, 212)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(150, 20)
        Me.MyHistoryCombo1.TabIndex = 41
        Me.MyHistoryCombo1.Tag = "計画作成者_職種,varchar,36"
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = FCLib.en.PanelType._4面
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル1.Location = New System.Drawing.Point(105, 242)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(309, 24)
        Me.My3Dパネル1.TabIndex = 42
        '
        'lbl施設名
        '
        Me.lbl施設名.AutoSize = True
        Me.lbl施設名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl施設名.Location = New System.Drawing.Point(112, 249)
        Me.lbl施設名.Name = "lbl施設名"
        Me.lbl施設名.Size = New System.Drawing.Size(41, 12)
        Me.lbl施設名.TabIndex = 43
        Me.lbl施設名.Text = "施設名"
        '
        'My3Dパネル2
        '
        Me.My3Dパネル2._Myツールチップ = ""
        Me.My3Dパネル2._Myパネル形状 = FCLib.en.PanelType._4面
        Me.My3Dパネル2._My文字列 = ""
        Me.My3Dパネル2._My文字列フォント = Nothing
        Me.My3Dパネル2._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.My3Dパネル2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル2._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル2._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル2.Location = New System.Drawing.Point(466, 242)
        Me.My3Dパネル2.Name = "My3Dパネル2"
        Me.My3Dパネル2.Size = New System.Drawing.Size(508, 24)
        Me.My3Dパネル2.TabIndex = 44
        '
        'lbl施設所在地
        '
        Me.lbl施設所在地.AutoSize = True
        Me.lbl施設所在地.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl施設所在地.Location = New System.Drawing.Point(472, 248)
        Me.lbl施設所在地.Name = "lbl施設所在地"
        Me.lbl施設所在地.Size = New System.Drawing.Size(65, 12)
        Me.lbl施設所在地.TabIndex = 45
        Me.lbl施設所在地.Text = "施設所在地"
        '
        'My施設_計画書PageButton1
        '
        Me.My施設_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My施設_計画書PageButton1.Location = New System.Drawing.Point(23, 101)
        Me.My施設_計画書PageButton1.Name = "My施設_計画書PageButton1"
        Me.My施設_計画書PageButton1.Size = New System.Drawing.Size(700, 42)
        Me.My施設_計画書PageButton1.TabIndex = 46
        '
        'gb短期入所
        '
        Me.gb短期入所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb短期入所.Controls.Add(Me.CheckBox2)
        Me.gb短期入所.Location = New System.Drawing.Point(779, 113)
        Me.gb短期入所.Name = "gb短期入所"
        Me.gb短期入所.Size = New System.Drawing.Size(194, 31)
        Me.gb短期入所.TabIndex = 47
        Me.gb短期入所.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(29, 12)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Tag = "Is短期入所療養介護計画"
        Me.CheckBox2.Text = "短期入所療養介護計画"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'f施設サービス計画書_計画書1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.gb短期入所)
        Me.Controls.Add(Me.My施設_計画書PageButton1)
        Me.Controls.Add(Me.lbl施設所在地)
        Me.Controls.Add(Me.My3Dパネル2)
        Me.Controls.Add(Me.lbl施設名)
        Me.Controls.Add(Me.My3Dパネル1)
        Me.Controls.Add(Me.MyHistoryCombo1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn複写)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.cmb計画作成者)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.txt被保険者番号)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DateS計画変更日)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Date初回計画作成日)
        Me.Controls.Add(Me.中止日付)
        Me.Controls.Add(Me.開始日付)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Date有効FROM)
        Me.Controls.Add(Me.Date有効TO)
        Me.Controls.Add(Me.Date認定日)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Cmb要介護度)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt利用者_住所)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設サービス計画書_計画書1"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.gb意向.ResumeLayout(False)
        Me.gb意向.PerformLayout()
        Me.gb方針.ResumeLayout(False)
        Me.gb方針.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.gb意見.ResumeLayout(False)
        Me.gb意見.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.base.ResumeLayout(False)
        Me.gb特記事項.ResumeLayout(False)
        Me.gb特記事項.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gb短期入所.ResumeLayout(False)
        Me.gb短期入所.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents op認定済 As System.Windows.Forms.RadioButton
    Friend WithEvents Op申請中 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Date初回計画作成日 As MyDate
    Friend WithEvents 開始日付 As System.Windows.Forms.Label
    Friend WithEvents 中止日付 As System.Windows.Forms.Label
    Friend WithEvents Date有効FROM As MyDate
    Friend WithEvents Date有効TO As MyDate
    Friend WithEvents Chk継続 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk初回 As System.Windows.Forms.CheckBox
    Friend WithEvents Date認定日 As MyDate
    Friend WithEvents Chk紹介 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents op一人暮らし As System.Windows.Forms.RadioButton
    Friend WithEvents gb意向 As System.Windows.Forms.GroupBox
    Friend WithEvents gb方針 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents gb意見 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt利用者_住所 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents base As System.Windows.Forms.Panel
    Friend WithEvents txt居宅S計画1_意向 As 施設版.TransTextbox
    Friend WithEvents txt居宅S計画1_方針 As 施設版.TransTextbox
    Friend WithEvents txt居宅S計画1_意見 As 施設版.TransTextbox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents DateS計画変更日 As 施設版.MyDate
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbその他 As 施設版.MyHistoryCombo
    Friend WithEvents gb特記事項 As System.Windows.Forms.GroupBox
    Friend WithEvents txt居宅S計画1_ケアマネ特記 As 施設版.TransTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成者 As System.Windows.Forms.ComboBox
    Friend WithEvents My利用者パネル1 As 施設版.My利用者パネル
    Friend WithEvents btn複写 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo1 As 施設版.MyHistoryCombo
    Friend WithEvents My3Dパネル1 As 施設版.My3Dパネル
    Friend WithEvents lbl施設名 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル2 As 施設版.My3Dパネル
    Friend WithEvents lbl施設所在地 As System.Windows.Forms.Label
    Friend WithEvents My施設_計画書PageButton1 As 施設版.My施設_計画書PageButton
    Friend WithEvents gb短期入所 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
