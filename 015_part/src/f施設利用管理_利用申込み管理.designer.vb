Partial Class f施設利用管理_利用申込み管理
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmb受付日時 = New System.Windows.Forms.ComboBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.MyTel1 = New 施設版.MyTel()
        Me.txtフリガナ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rb女性 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.生年月日 = New System.Windows.Forms.Label()
        Me.date生年月日 = New 施設版.MyDate()
        Me.rb男性 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btn利用者情報から複写 = New System.Windows.Forms.Button()
        Me.txt利用者氏名 = New System.Windows.Forms.TextBox()
        Me.txt利用者_住所 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cmb受付担当 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.MyTime1 = New 施設版.MyTime()
        Me.date受付日 = New 施設版.MyDate()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.MyHistoryCombo22 = New 施設版.MyHistoryCombo()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.RadioButton57 = New System.Windows.Forms.RadioButton()
        Me.RadioButton58 = New System.Windows.Forms.RadioButton()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.RadioButton59 = New System.Windows.Forms.RadioButton()
        Me.RadioButton60 = New System.Windows.Forms.RadioButton()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo13 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo15 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo19 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo25 = New 施設版.MyHistoryCombo()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo26 = New 施設版.MyHistoryCombo()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.MyHistoryCombo14 = New 施設版.MyHistoryCombo()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo23 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo24 = New 施設版.MyHistoryCombo()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo12 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo11 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo9 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo10 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo8 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo7 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo6 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo5 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo2 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo4 = New 施設版.MyHistoryCombo()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MyHistoryCombo3 = New 施設版.MyHistoryCombo()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo37 = New 施設版.MyHistoryCombo()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton63 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.MyHistoryCombo36 = New 施設版.MyHistoryCombo()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton48 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.MyHistoryCombo21 = New 施設版.MyHistoryCombo()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo20 = New 施設版.MyHistoryCombo()
        Me.cmb支援事業所名 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo27 = New 施設版.MyHistoryCombo()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.RadioButton83 = New System.Windows.Forms.RadioButton()
        Me.RadioButton84 = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo18 = New 施設版.MyHistoryCombo()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MyDate1 = New 施設版.MyDate()
        Me.MyHistoryCombo17 = New 施設版.MyHistoryCombo()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RadioButton82 = New System.Windows.Forms.RadioButton()
        Me.RadioButton81 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo16 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo29 = New 施設版.MyHistoryCombo()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo28 = New 施設版.MyHistoryCombo()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo32 = New 施設版.MyHistoryCombo()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo31 = New 施設版.MyHistoryCombo()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo30 = New 施設版.MyHistoryCombo()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.MyDate7 = New 施設版.MyDate()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.MyDate8 = New 施設版.MyDate()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb介護区分 = New System.Windows.Forms.ComboBox()
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo40 = New 施設版.MyHistoryCombo()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton64 = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.MyDate3 = New 施設版.MyDate()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.RadioButton62 = New System.Windows.Forms.RadioButton()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.RadioButton61 = New System.Windows.Forms.RadioButton()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.RadioButton55 = New System.Windows.Forms.RadioButton()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.RadioButton56 = New System.Windows.Forms.RadioButton()
        Me.RadioButton54 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo38 = New 施設版.MyHistoryCombo()
        Me.txt緊急TEL = New 施設版.MyTel()
        Me.txt緊急住所 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt緊急氏名 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.btn診療情報提供書 = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MyDate6 = New 施設版.MyDate()
        Me.MyHistoryCombo33 = New 施設版.MyHistoryCombo()
        Me.MyDate2 = New 施設版.MyDate()
        Me.MyHistoryCombo34 = New 施設版.MyHistoryCombo()
        Me.MyTime3 = New 施設版.MyTime()
        Me.MyDate4 = New 施設版.MyDate()
        Me.MyHistoryCombo39 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo35 = New 施設版.MyHistoryCombo()
        Me.MyTime2 = New 施設版.MyTime()
        Me.MyDate5 = New 施設版.MyDate()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.RadioButton53 = New System.Windows.Forms.RadioButton()
        Me.radio判定会待ち = New System.Windows.Forms.RadioButton()
        Me.radio申込み状態_面談待ち = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.btn待機者優先順位設定 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbl待機者優先順位_評価点数 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'cmb受付日時
        '
        Me.cmb受付日時.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb受付日時.FormattingEnabled = True
        Me.cmb受付日時.Location = New System.Drawing.Point(837, 85)
        Me.cmb受付日時.Name = "cmb受付日時"
        Me.cmb受付日時.Size = New System.Drawing.Size(145, 20)
        Me.cmb受付日時.TabIndex = 4
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(18, 275)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(964, 369)
        Me.Panel1.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox17)
        Me.Panel2.Controls.Add(Me.GroupBox16)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox12)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(943, 1254)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox13.Controls.Add(Me.MyTel1)
        Me.GroupBox13.Controls.Add(Me.txtフリガナ)
        Me.GroupBox13.Controls.Add(Me.Label3)
        Me.GroupBox13.Controls.Add(Me.rb女性)
        Me.GroupBox13.Controls.Add(Me.Label4)
        Me.GroupBox13.Controls.Add(Me.生年月日)
        Me.GroupBox13.Controls.Add(Me.date生年月日)
        Me.GroupBox13.Controls.Add(Me.rb男性)
        Me.GroupBox13.Controls.Add(Me.Label17)
        Me.GroupBox13.Controls.Add(Me.btn利用者情報から複写)
        Me.GroupBox13.Controls.Add(Me.txt利用者氏名)
        Me.GroupBox13.Controls.Add(Me.txt利用者_住所)
        Me.GroupBox13.Controls.Add(Me.Label5)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(6, 55)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(485, 121)
        Me.GroupBox13.TabIndex = 420
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "利用者"
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(60, 92)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 21)
        Me.MyTel1.TabIndex = 466
        Me.MyTel1.Tag = "利用者_TEL,varchar,20"
        '
        'txtフリガナ
        '
        Me.txtフリガナ.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txtフリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtフリガナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtフリガナ.Location = New System.Drawing.Point(59, 18)
        Me.txtフリガナ.Name = "txtフリガナ"
        Me.txtフリガナ.Size = New System.Drawing.Size(112, 20)
        Me.txtフリガナ.TabIndex = 460
        Me.txtフリガナ.Tag = "利用者_フリガナ,varchar,20"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(3, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 463
        Me.Label3.Text = "利用者名"
        '
        'rb女性
        '
        Me.rb女性.AutoSize = True
        Me.rb女性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb女性.ForeColor = System.Drawing.Color.Black
        Me.rb女性.Location = New System.Drawing.Point(419, 45)
        Me.rb女性.Name = "rb女性"
        Me.rb女性.Size = New System.Drawing.Size(47, 16)
        Me.rb女性.TabIndex = 458
        Me.rb女性.TabStop = True
        Me.rb女性.Tag = "利用者_性別,varchar,10,女性"
        Me.rb女性.Text = "女性"
        Me.rb女性.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 462
        Me.Label4.Text = "フリガナ"
        '
        '生年月日
        '
        Me.生年月日.AutoSize = True
        Me.生年月日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.生年月日.Location = New System.Drawing.Point(176, 47)
        Me.生年月日.Name = "生年月日"
        Me.生年月日.Size = New System.Drawing.Size(53, 12)
        Me.生年月日.TabIndex = 465
        Me.生年月日.Text = "生年月日"
        '
        'date生年月日
        '
        Me.date生年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date生年月日._MyIsボタン表示 = True
        Me.date生年月日._My日付 = New Date(CType(0, Long))
        Me.date生年月日.BackColor = System.Drawing.Color.White
        Me.date生年月日.Location = New System.Drawing.Point(233, 43)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(125, 19)
        Me.date生年月日.TabIndex = 461
        Me.date生年月日.Tag = "利用者_生年月日,datetime"
        '
        'rb男性
        '
        Me.rb男性.AutoSize = True
        Me.rb男性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb男性.ForeColor = System.Drawing.Color.Black
        Me.rb男性.Location = New System.Drawing.Point(366, 45)
        Me.rb男性.Name = "rb男性"
        Me.rb男性.Size = New System.Drawing.Size(47, 16)
        Me.rb男性.TabIndex = 457
        Me.rb男性.TabStop = True
        Me.rb男性.Tag = "利用者_性別,varchar,10,男性"
        Me.rb男性.Text = "男性"
        Me.rb男性.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 464
        Me.Label17.Text = "電話番号"
        '
        'btn利用者情報から複写
        '
        Me.btn利用者情報から複写.Location = New System.Drawing.Point(352, 92)
        Me.btn利用者情報から複写.Name = "btn利用者情報から複写"
        Me.btn利用者情報から複写.Size = New System.Drawing.Size(125, 24)
        Me.btn利用者情報から複写.TabIndex = 456
        Me.btn利用者情報から複写.Text = "利用者情報から複写"
        Me.btn利用者情報から複写.UseVisualStyleBackColor = True
        '
        'txt利用者氏名
        '
        Me.txt利用者氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt利用者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者氏名.Location = New System.Drawing.Point(59, 41)
        Me.txt利用者氏名.Name = "txt利用者氏名"
        Me.txt利用者氏名.Size = New System.Drawing.Size(112, 20)
        Me.txt利用者氏名.TabIndex = 459
        Me.txt利用者氏名.Tag = "利用者_氏名,varchar,20"
        '
        'txt利用者_住所
        '
        Me.txt利用者_住所.BackColor = System.Drawing.SystemColors.Window
        Me.txt利用者_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者_住所.Location = New System.Drawing.Point(60, 69)
        Me.txt利用者_住所.Name = "txt利用者_住所"
        Me.txt利用者_住所.Size = New System.Drawing.Size(420, 19)
        Me.txt利用者_住所.TabIndex = 6
        Me.txt利用者_住所.Tag = "利用者_住所,varchar,100"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(27, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "住所"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.cmb受付担当)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.MyTime1)
        Me.GroupBox1.Controls.Add(Me.date受付日)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(497, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 42)
        Me.GroupBox1.TabIndex = 423
        Me.GroupBox1.TabStop = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(271, 22)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 12)
        Me.Label63.TabIndex = 465
        Me.Label63.Text = "担当者"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(6, 20)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(53, 12)
        Me.Label62.TabIndex = 464
        Me.Label62.Text = "受付日時"
        '
        'cmb受付担当
        '
        Me.cmb受付担当.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb受付担当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb受付担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb受付担当.FormattingEnabled = True
        Me.cmb受付担当.Location = New System.Drawing.Point(314, 16)
        Me.cmb受付担当.Name = "cmb受付担当"
        Me.cmb受付担当.Size = New System.Drawing.Size(108, 20)
        Me.cmb受付担当.TabIndex = 403
        Me.cmb受付担当.Tag = "受付_担当者ID,varchar,10"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(189, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 405
        Me.Label28.Text = "時刻"
        '
        'MyTime1
        '
        Me.MyTime1.Location = New System.Drawing.Point(219, 18)
        Me.MyTime1.Name = "MyTime1"
        Me.MyTime1.Size = New System.Drawing.Size(40, 18)
        Me.MyTime1.TabIndex = 404
        Me.MyTime1.Tag = "受付_時刻,datetime"
        '
        'date受付日
        '
        Me.date受付日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date受付日._MyIsボタン表示 = True
        Me.date受付日._My日付 = New Date(CType(0, Long))
        Me.date受付日.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date受付日.Location = New System.Drawing.Point(61, 18)
        Me.date受付日.Name = "date受付日"
        Me.date受付日.Size = New System.Drawing.Size(122, 19)
        Me.date受付日.TabIndex = 54
        Me.date受付日.Tag = "受付_日付,datetime"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.GroupBox10)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo22)
        Me.GroupBox17.Controls.Add(Me.Panel35)
        Me.GroupBox17.Controls.Add(Me.Panel30)
        Me.GroupBox17.Controls.Add(Me.Label21)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo13)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo15)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo19)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo25)
        Me.GroupBox17.Controls.Add(Me.Panel46)
        Me.GroupBox17.Controls.Add(Me.Label44)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo26)
        Me.GroupBox17.Controls.Add(Me.Panel47)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo14)
        Me.GroupBox17.Controls.Add(Me.Panel4)
        Me.GroupBox17.Controls.Add(Me.Label13)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo23)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo24)
        Me.GroupBox17.Controls.Add(Me.Panel32)
        Me.GroupBox17.Controls.Add(Me.Panel43)
        Me.GroupBox17.Controls.Add(Me.Panel45)
        Me.GroupBox17.Controls.Add(Me.Panel44)
        Me.GroupBox17.Controls.Add(Me.Panel25)
        Me.GroupBox17.Controls.Add(Me.Label37)
        Me.GroupBox17.Controls.Add(Me.Label75)
        Me.GroupBox17.Controls.Add(Me.Label38)
        Me.GroupBox17.Controls.Add(Me.Label14)
        Me.GroupBox17.Controls.Add(Me.Label66)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo12)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo11)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo10)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox17.Controls.Add(Me.Panel7)
        Me.GroupBox17.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox17.Controls.Add(Me.Panel8)
        Me.GroupBox17.Controls.Add(Me.Panel9)
        Me.GroupBox17.Controls.Add(Me.Panel10)
        Me.GroupBox17.Controls.Add(Me.Panel11)
        Me.GroupBox17.Controls.Add(Me.Panel12)
        Me.GroupBox17.Controls.Add(Me.Label69)
        Me.GroupBox17.Controls.Add(Me.Panel16)
        Me.GroupBox17.Controls.Add(Me.Label81)
        Me.GroupBox17.Controls.Add(Me.Label20)
        Me.GroupBox17.Controls.Add(Me.Label73)
        Me.GroupBox17.Controls.Add(Me.Label10)
        Me.GroupBox17.Location = New System.Drawing.Point(9, 729)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(924, 320)
        Me.GroupBox17.TabIndex = 448
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "日常生活の状態"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox7)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 254)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(458, 58)
        Me.GroupBox10.TabIndex = 122
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "【その他（職歴・趣味）】"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(15, 18)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox7.Size = New System.Drawing.Size(435, 33)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Tag = "その他,varchar,160"
        '
        'MyHistoryCombo22
        '
        Me.MyHistoryCombo22._MyMax漢字文字数 = 15
        Me.MyHistoryCombo22._Myかな漢字モード = True
        Me.MyHistoryCombo22._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo22._Myツールチップ = Nothing
        Me.MyHistoryCombo22._Myデータ取得または設定 = ""
        Me.MyHistoryCombo22._Myヒストリ項目名 = "利用申込み(嗜好_備考)"
        Me.MyHistoryCombo22.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo22.Location = New System.Drawing.Point(772, 261)
        Me.MyHistoryCombo22.Name = "MyHistoryCombo22"
        Me.MyHistoryCombo22.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo22.TabIndex = 119
        Me.MyHistoryCombo22.Tag = "嗜好_備考,varchar,20"
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.LightGray
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.TextBox9)
        Me.Panel35.Controls.Add(Me.RadioButton57)
        Me.Panel35.Controls.Add(Me.RadioButton58)
        Me.Panel35.Controls.Add(Me.Label93)
        Me.Panel35.Controls.Add(Me.Label94)
        Me.Panel35.Location = New System.Drawing.Point(505, 264)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(266, 23)
        Me.Panel35.TabIndex = 118
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(147, 0)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(59, 19)
        Me.TextBox9.TabIndex = 2
        Me.TextBox9.Tag = "飲酒量,varchar,10"
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton57.TabIndex = 0
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Tag = "飲酒,varchar,20,無し"
        Me.RadioButton57.Text = "無し"
        Me.RadioButton57.UseVisualStyleBackColor = True
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.Location = New System.Drawing.Point(70, 2)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton58.TabIndex = 1
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Tag = "飲酒,varchar,20,有り"
        Me.RadioButton58.Text = "有り"
        Me.RadioButton58.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(119, 4)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "１日"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(208, 4)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 4
        Me.Label94.Text = "位"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.LightGray
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel30.Controls.Add(Me.TextBox8)
        Me.Panel30.Controls.Add(Me.RadioButton59)
        Me.Panel30.Controls.Add(Me.RadioButton60)
        Me.Panel30.Controls.Add(Me.Label60)
        Me.Panel30.Controls.Add(Me.Label61)
        Me.Panel30.Location = New System.Drawing.Point(505, 241)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(266, 23)
        Me.Panel30.TabIndex = 117
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(147, 1)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(59, 19)
        Me.TextBox8.TabIndex = 2
        Me.TextBox8.Tag = "喫煙量,varchar,10"
        '
        'RadioButton59
        '
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton59.TabIndex = 0
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Tag = "喫煙,varchar,20,無し"
        Me.RadioButton59.Text = "無し"
        Me.RadioButton59.UseVisualStyleBackColor = True
        '
        'RadioButton60
        '
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.Location = New System.Drawing.Point(70, 2)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton60.TabIndex = 1
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Tag = "喫煙,varchar,20,有り"
        Me.RadioButton60.Text = "有り"
        Me.RadioButton60.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(119, 4)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "１日"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(208, 4)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(17, 12)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "位"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(469, 270)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 120
        Me.Label21.Text = "飲酒"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(469, 247)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 121
        Me.Label26.Text = "喫煙"
        '
        'MyHistoryCombo13
        '
        Me.MyHistoryCombo13._MyMax漢字文字数 = 15
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "利用申込み(入浴_備考)"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(772, 22)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo13.TabIndex = 61
        Me.MyHistoryCombo13.Tag = "入浴_備考,varchar,20"
        '
        'MyHistoryCombo15
        '
        Me.MyHistoryCombo15._MyMax漢字文字数 = 15
        Me.MyHistoryCombo15._Myかな漢字モード = True
        Me.MyHistoryCombo15._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo15._Myツールチップ = Nothing
        Me.MyHistoryCombo15._Myデータ取得または設定 = ""
        Me.MyHistoryCombo15._Myヒストリ項目名 = "利用申込み(視力_備考)"
        Me.MyHistoryCombo15.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo15.Location = New System.Drawing.Point(772, 166)
        Me.MyHistoryCombo15.Name = "MyHistoryCombo15"
        Me.MyHistoryCombo15.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo15.TabIndex = 75
        Me.MyHistoryCombo15.Tag = "視力_備考,varchar,20"
        '
        'MyHistoryCombo19
        '
        Me.MyHistoryCombo19._MyMax漢字文字数 = 15
        Me.MyHistoryCombo19._Myかな漢字モード = True
        Me.MyHistoryCombo19._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo19._Myツールチップ = Nothing
        Me.MyHistoryCombo19._Myデータ取得または設定 = ""
        Me.MyHistoryCombo19._Myヒストリ項目名 = "利用申込み(睡眠_備考)"
        Me.MyHistoryCombo19.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo19.Location = New System.Drawing.Point(772, 140)
        Me.MyHistoryCombo19.Name = "MyHistoryCombo19"
        Me.MyHistoryCombo19.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo19.TabIndex = 74
        Me.MyHistoryCombo19.Tag = "睡眠_備考,varchar,20"
        '
        'MyHistoryCombo25
        '
        Me.MyHistoryCombo25._MyMax漢字文字数 = 15
        Me.MyHistoryCombo25._Myかな漢字モード = True
        Me.MyHistoryCombo25._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo25._Myツールチップ = Nothing
        Me.MyHistoryCombo25._Myデータ取得または設定 = ""
        Me.MyHistoryCombo25._Myヒストリ項目名 = "利用申込み(更衣_備考)"
        Me.MyHistoryCombo25.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo25.Location = New System.Drawing.Point(772, 45)
        Me.MyHistoryCombo25.Name = "MyHistoryCombo25"
        Me.MyHistoryCombo25.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo25.TabIndex = 54
        Me.MyHistoryCombo25.Tag = "更衣_備考,varchar,20"
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.LightGray
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel46.Controls.Add(Me.RadioButton2)
        Me.Panel46.Controls.Add(Me.RadioButton5)
        Me.Panel46.Location = New System.Drawing.Point(505, 137)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(266, 23)
        Me.Panel46.TabIndex = 72
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "睡眠,varchar,20,普通"
        Me.RadioButton2.Text = "普通"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "睡眠,varchar,20,不眠"
        Me.RadioButton5.Text = "不眠"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(470, 143)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 73
        Me.Label44.Text = "睡眠"
        '
        'MyHistoryCombo26
        '
        Me.MyHistoryCombo26._MyMax漢字文字数 = 15
        Me.MyHistoryCombo26._Myかな漢字モード = True
        Me.MyHistoryCombo26._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo26._Myツールチップ = Nothing
        Me.MyHistoryCombo26._Myデータ取得または設定 = ""
        Me.MyHistoryCombo26._Myヒストリ項目名 = "利用申込み(器具_備考)"
        Me.MyHistoryCombo26.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo26.Location = New System.Drawing.Point(772, 91)
        Me.MyHistoryCombo26.Name = "MyHistoryCombo26"
        Me.MyHistoryCombo26.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo26.TabIndex = 71
        Me.MyHistoryCombo26.Tag = "器具_備考,varchar,20"
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.LightGray
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel47.Controls.Add(Me.RadioButton4)
        Me.Panel47.Controls.Add(Me.CheckBox10)
        Me.Panel47.Controls.Add(Me.CheckBox6)
        Me.Panel47.Controls.Add(Me.CheckBox8)
        Me.Panel47.Controls.Add(Me.CheckBox7)
        Me.Panel47.Controls.Add(Me.CheckBox9)
        Me.Panel47.Controls.Add(Me.RadioButton8)
        Me.Panel47.Location = New System.Drawing.Point(505, 89)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(266, 44)
        Me.Panel47.TabIndex = 70
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(76, 21)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 5
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "車椅子,varchar,20,自走"
        Me.RadioButton4.Text = "自走"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(11, 22)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox10.TabIndex = 4
        Me.CheckBox10.Tag = "器具_車椅子,varchar,1"
        Me.CheckBox10.Text = "車椅子："
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(168, 3)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox6.TabIndex = 3
        Me.CheckBox6.Tag = "器具_移動リフト,varchar,1"
        Me.CheckBox6.Text = "移動リフト"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(54, 3)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Tag = "器具_歩行器,varchar,1"
        Me.CheckBox8.Text = "歩行器"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(117, 3)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox7.TabIndex = 2
        Me.CheckBox7.Tag = "器具_装具,varchar,1"
        Me.CheckBox7.Text = "装具"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(11, 3)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox9.TabIndex = 0
        Me.CheckBox9.Tag = "器具_杖,varchar,1"
        Me.CheckBox9.Text = "杖"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(126, 21)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "車椅子,varchar,20,介助"
        Me.RadioButton8.Text = "介助"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo14
        '
        Me.MyHistoryCombo14._MyMax漢字文字数 = 15
        Me.MyHistoryCombo14._Myかな漢字モード = True
        Me.MyHistoryCombo14._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo14._Myツールチップ = Nothing
        Me.MyHistoryCombo14._Myデータ取得または設定 = ""
        Me.MyHistoryCombo14._Myヒストリ項目名 = "利用申込み(歩行_備考)"
        Me.MyHistoryCombo14.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo14.Location = New System.Drawing.Point(772, 68)
        Me.MyHistoryCombo14.Name = "MyHistoryCombo14"
        Me.MyHistoryCombo14.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo14.TabIndex = 68
        Me.MyHistoryCombo14.Tag = "歩行_備考,varchar,20"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.RadioButton34)
        Me.Panel4.Controls.Add(Me.RadioButton35)
        Me.Panel4.Controls.Add(Me.RadioButton36)
        Me.Panel4.Location = New System.Drawing.Point(505, 67)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(266, 23)
        Me.Panel4.TabIndex = 67
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(148, 1)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton34.TabIndex = 2
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "歩行,varchar,20,全介助"
        Me.RadioButton34.Text = "全介助"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton35.TabIndex = 0
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "歩行,varchar,20,自立"
        Me.RadioButton35.Text = "自立"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton36.TabIndex = 1
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "歩行,varchar,20,一部介助"
        Me.RadioButton36.Text = "一部介助"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(470, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "歩行"
        '
        'MyHistoryCombo23
        '
        Me.MyHistoryCombo23._MyMax漢字文字数 = 15
        Me.MyHistoryCombo23._Myかな漢字モード = True
        Me.MyHistoryCombo23._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo23._Myツールチップ = Nothing
        Me.MyHistoryCombo23._Myデータ取得または設定 = ""
        Me.MyHistoryCombo23._Myヒストリ項目名 = "利用申込み(言語_備考)"
        Me.MyHistoryCombo23.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo23.Location = New System.Drawing.Point(772, 214)
        Me.MyHistoryCombo23.Name = "MyHistoryCombo23"
        Me.MyHistoryCombo23.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo23.TabIndex = 59
        Me.MyHistoryCombo23.Tag = "言語_備考,varchar,20"
        '
        'MyHistoryCombo24
        '
        Me.MyHistoryCombo24._MyMax漢字文字数 = 15
        Me.MyHistoryCombo24._Myかな漢字モード = True
        Me.MyHistoryCombo24._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo24._Myツールチップ = Nothing
        Me.MyHistoryCombo24._Myデータ取得または設定 = ""
        Me.MyHistoryCombo24._Myヒストリ項目名 = "利用申込み(聴力_備考)"
        Me.MyHistoryCombo24.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo24.Location = New System.Drawing.Point(772, 190)
        Me.MyHistoryCombo24.Name = "MyHistoryCombo24"
        Me.MyHistoryCombo24.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo24.TabIndex = 57
        Me.MyHistoryCombo24.Tag = "聴力_備考,varchar,20"
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.LightGray
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel32.Controls.Add(Me.RadioButton45)
        Me.Panel32.Controls.Add(Me.RadioButton46)
        Me.Panel32.Location = New System.Drawing.Point(505, 214)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(266, 23)
        Me.Panel32.TabIndex = 58
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton45.TabIndex = 0
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "言語,varchar,20,支障なし"
        Me.RadioButton45.Text = "支障なし"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton46.TabIndex = 1
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "言語,varchar,20,支障あり"
        Me.RadioButton46.Text = "支障あり"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.LightGray
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel43.Controls.Add(Me.RadioButton41)
        Me.Panel43.Controls.Add(Me.RadioButton44)
        Me.Panel43.Location = New System.Drawing.Point(505, 189)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(266, 23)
        Me.Panel43.TabIndex = 56
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "聴力,varchar,20,支障なし"
        Me.RadioButton41.Text = "支障なし"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "聴力,varchar,20,支障あり"
        Me.RadioButton44.Text = "支障あり"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.LightGray
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel45.Controls.Add(Me.RadioButton6)
        Me.Panel45.Controls.Add(Me.RadioButton7)
        Me.Panel45.Controls.Add(Me.RadioButton40)
        Me.Panel45.Location = New System.Drawing.Point(505, 44)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(266, 23)
        Me.Panel45.TabIndex = 53
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(148, 1)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "更衣,varchar,20,全介助"
        Me.RadioButton6.Text = "全介助"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "更衣,varchar,20,自立"
        Me.RadioButton7.Text = "自立"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "更衣,varchar,20,一部介助"
        Me.RadioButton40.Text = "一部介助"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.LightGray
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel44.Controls.Add(Me.RadioButton42)
        Me.Panel44.Controls.Add(Me.RadioButton43)
        Me.Panel44.Location = New System.Drawing.Point(505, 164)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(266, 23)
        Me.Panel44.TabIndex = 55
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton42.TabIndex = 0
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "視力,varchar,20,支障なし"
        Me.RadioButton42.Text = "支障なし"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton43.TabIndex = 1
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "視力,varchar,20,支障あり"
        Me.RadioButton43.Text = "支障あり"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.LightGray
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.RadioButton31)
        Me.Panel25.Controls.Add(Me.RadioButton32)
        Me.Panel25.Controls.Add(Me.RadioButton33)
        Me.Panel25.Location = New System.Drawing.Point(505, 21)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(266, 23)
        Me.Panel25.TabIndex = 60
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(148, 1)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton31.TabIndex = 2
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "入浴,varchar,20,全介助"
        Me.RadioButton31.Text = "全介助"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton32.TabIndex = 0
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "入浴,varchar,20,自立"
        Me.RadioButton32.Text = "自立"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton33.TabIndex = 1
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "入浴,varchar,20,一部介助"
        Me.RadioButton33.Text = "一部介助"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(470, 195)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 64
        Me.Label37.Text = "聴力"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(470, 170)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(29, 12)
        Me.Label75.TabIndex = 63
        Me.Label75.Text = "視力"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(470, 220)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 65
        Me.Label38.Text = "言語"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(470, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "入浴"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(470, 49)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 62
        Me.Label66.Text = "更衣"
        '
        'MyHistoryCombo12
        '
        Me.MyHistoryCombo12._MyMax漢字文字数 = 15
        Me.MyHistoryCombo12._Myかな漢字モード = True
        Me.MyHistoryCombo12._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo12._Myツールチップ = Nothing
        Me.MyHistoryCombo12._Myデータ取得または設定 = ""
        Me.MyHistoryCombo12._Myヒストリ項目名 = "利用申込み(排泄種類_備考)"
        Me.MyHistoryCombo12.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo12.Location = New System.Drawing.Point(315, 206)
        Me.MyHistoryCombo12.Name = "MyHistoryCombo12"
        Me.MyHistoryCombo12.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo12.TabIndex = 48
        Me.MyHistoryCombo12.Tag = "排泄種類_備考,varchar,20"
        '
        'MyHistoryCombo11
        '
        Me.MyHistoryCombo11._MyMax漢字文字数 = 15
        Me.MyHistoryCombo11._Myかな漢字モード = True
        Me.MyHistoryCombo11._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo11._Myツールチップ = Nothing
        Me.MyHistoryCombo11._Myデータ取得または設定 = ""
        Me.MyHistoryCombo11._Myヒストリ項目名 = "利用申込み(便意_備考)"
        Me.MyHistoryCombo11.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo11.Location = New System.Drawing.Point(315, 184)
        Me.MyHistoryCombo11.Name = "MyHistoryCombo11"
        Me.MyHistoryCombo11.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo11.TabIndex = 46
        Me.MyHistoryCombo11.Tag = "便意_備考,varchar,20"
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 15
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "利用申込み(尿意_備考)"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(315, 161)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo9.TabIndex = 44
        Me.MyHistoryCombo9.Tag = "尿意_備考,varchar,20"
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 15
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "利用申込み(排泄_備考)"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(315, 139)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo10.TabIndex = 42
        Me.MyHistoryCombo10.Tag = "排泄_備考,varchar,20"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 15
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "利用申込み(副食_備考)"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(315, 88)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo8.TabIndex = 40
        Me.MyHistoryCombo8.Tag = "副食_備考,varchar,20"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 15
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "利用申込み(主食_備考)"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(315, 65)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo7.TabIndex = 38
        Me.MyHistoryCombo7.Tag = "主食_備考,varchar,20"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 10
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "利用申込み(治療食)"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(340, 42)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(120, 20)
        Me.MyHistoryCombo6.TabIndex = 34
        Me.MyHistoryCombo6.Tag = "治療食,varchar,20"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 10
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "利用申込み(義歯)"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(203, 113)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(110, 20)
        Me.MyHistoryCombo5.TabIndex = 33
        Me.MyHistoryCombo5.Tag = "義歯,varchar,20"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 15
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "利用申込み(食事_備考)"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(315, 21)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo2.TabIndex = 31
        Me.MyHistoryCombo2.Tag = "食事_備考,varchar,20"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 10
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "利用申込み(嚥下)"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(47, 113)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(120, 20)
        Me.MyHistoryCombo4.TabIndex = 32
        Me.MyHistoryCombo4.Tag = "嚥下,varchar,20"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.CheckBox4)
        Me.Panel7.Controls.Add(Me.CheckBox5)
        Me.Panel7.Controls.Add(Me.CheckBox3)
        Me.Panel7.Controls.Add(Me.CheckBox2)
        Me.Panel7.Controls.Add(Me.CheckBox1)
        Me.Panel7.Location = New System.Drawing.Point(48, 204)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(266, 44)
        Me.Panel7.TabIndex = 47
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(129, 21)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Tag = "尿器,varchar,1"
        Me.CheckBox4.Text = "尿器"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox5.TabIndex = 0
        Me.CheckBox5.Tag = "トイレ,varchar,1"
        Me.CheckBox5.Text = "トイレ"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(4, 21)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Tag = "ポータブルトイレ,varchar,1"
        Me.CheckBox3.Text = "ポータブルトイレ"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(148, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Tag = "パット,varchar,1"
        Me.CheckBox2.Text = "パット"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(67, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Tag = "紙おむつ,varchar,1"
        Me.CheckBox1.Text = "紙おむつ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 15
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "利用申込み(嚥下など_備考)"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(314, 113)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo3.TabIndex = 35
        Me.MyHistoryCombo3.Tag = "嚥下など_備考,varchar,20"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.RadioButton28)
        Me.Panel8.Controls.Add(Me.RadioButton29)
        Me.Panel8.Controls.Add(Me.RadioButton30)
        Me.Panel8.Controls.Add(Me.Label79)
        Me.Panel8.Location = New System.Drawing.Point(48, 182)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(266, 23)
        Me.Panel8.TabIndex = 45
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(193, 2)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton28.TabIndex = 2
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "便意,varchar,20,ない"
        Me.RadioButton28.Text = "ない"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "便意,varchar,20,ある"
        Me.RadioButton29.Text = "ある"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(112, 2)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton30.TabIndex = 1
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "便意,varchar,20,時々ある"
        Me.RadioButton30.Text = "時々ある"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(21, 4)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(41, 12)
        Me.Label79.TabIndex = 31
        Me.Label79.Text = "便意："
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightGray
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.RadioButton25)
        Me.Panel9.Controls.Add(Me.RadioButton26)
        Me.Panel9.Controls.Add(Me.RadioButton27)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Location = New System.Drawing.Point(48, 160)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(266, 23)
        Me.Panel9.TabIndex = 43
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(193, 2)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 2
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "尿意,varchar,20,ない"
        Me.RadioButton25.Text = "ない"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "尿意,varchar,20,ある"
        Me.RadioButton26.Text = "ある"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(112, 2)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "尿意,varchar,20,時々ある"
        Me.RadioButton27.Text = "時々ある"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "尿意："
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightGray
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.RadioButton22)
        Me.Panel10.Controls.Add(Me.RadioButton23)
        Me.Panel10.Controls.Add(Me.RadioButton24)
        Me.Panel10.Location = New System.Drawing.Point(48, 138)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(266, 23)
        Me.Panel10.TabIndex = 41
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(165, 2)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton22.TabIndex = 2
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "排泄,varchar,20,全介助"
        Me.RadioButton22.Text = "全介助"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "排泄,varchar,20,自立"
        Me.RadioButton23.Text = "自立"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "排泄,varchar,20,誘導・一部介助"
        Me.RadioButton24.Text = "誘導・一部介助"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.LightGray
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.RadioButton16)
        Me.Panel11.Controls.Add(Me.RadioButton20)
        Me.Panel11.Controls.Add(Me.RadioButton21)
        Me.Panel11.Controls.Add(Me.Label1)
        Me.Panel11.Location = New System.Drawing.Point(48, 86)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(266, 23)
        Me.Panel11.TabIndex = 39
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(173, 2)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton16.TabIndex = 2
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "副食,varchar,20,ミキサー"
        Me.RadioButton16.Text = "ミキサー"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(60, 2)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 0
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "副食,varchar,20,常菜"
        Me.RadioButton20.Text = "常菜"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(115, 2)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton21.TabIndex = 1
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "副食,varchar,20,きざみ"
        Me.RadioButton21.Text = "きざみ"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "副食："
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.LightGray
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.RadioButton17)
        Me.Panel12.Controls.Add(Me.RadioButton18)
        Me.Panel12.Controls.Add(Me.RadioButton19)
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Location = New System.Drawing.Point(48, 64)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(266, 23)
        Me.Panel12.TabIndex = 36
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(173, 2)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton17.TabIndex = 2
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "主食,varchar,20,ミキサー"
        Me.RadioButton17.Text = "ミキサー"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(60, 2)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "主食,varchar,20,常食"
        Me.RadioButton18.Text = "常食"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(115, 2)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "主食,varchar,20,粥食"
        Me.RadioButton19.Text = "粥食"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(21, 4)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "主食："
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(13, 27)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 49
        Me.Label69.Text = "食事"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.LightGray
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.RadioButton10)
        Me.Panel16.Controls.Add(Me.RadioButton11)
        Me.Panel16.Controls.Add(Me.RadioButton12)
        Me.Panel16.Controls.Add(Me.RadioButton13)
        Me.Panel16.Controls.Add(Me.RadioButton14)
        Me.Panel16.Location = New System.Drawing.Point(48, 21)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(251, 44)
        Me.Panel16.TabIndex = 30
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(107, 21)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton10.TabIndex = 4
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "食事,varchar,20,経管栄養"
        Me.RadioButton10.Text = "経管栄養"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(7, 21)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton11.TabIndex = 3
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "食事,varchar,20,胃瘻"
        Me.RadioButton11.Text = "胃瘻(いろう)"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(161, 2)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "食事,varchar,20,全介助"
        Me.RadioButton12.Text = "全介助"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "食事,varchar,20,自立"
        Me.RadioButton13.Text = "自立"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(70, 2)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "食事,varchar,20,一部介助"
        Me.RadioButton14.Text = "一部介助"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(12, 144)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(29, 12)
        Me.Label81.TabIndex = 52
        Me.Label81.Text = "排泄"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(301, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 51
        Me.Label20.Text = "治療食"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(15, 119)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 12)
        Me.Label73.TabIndex = 50
        Me.Label73.Text = "嚥下"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(175, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "義歯"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox21)
        Me.GroupBox16.Controls.Add(Me.Label57)
        Me.GroupBox16.Controls.Add(Me.CheckBox20)
        Me.GroupBox16.Controls.Add(Me.TextBox4)
        Me.GroupBox16.Controls.Add(Me.CheckBox19)
        Me.GroupBox16.Controls.Add(Me.Label51)
        Me.GroupBox16.Controls.Add(Me.Label8)
        Me.GroupBox16.Controls.Add(Me.MyHistoryCombo37)
        Me.GroupBox16.Controls.Add(Me.Label48)
        Me.GroupBox16.Controls.Add(Me.RadioButton47)
        Me.GroupBox16.Controls.Add(Me.RadioButton63)
        Me.GroupBox16.Controls.Add(Me.RadioButton39)
        Me.GroupBox16.Controls.Add(Me.MyHistoryCombo36)
        Me.GroupBox16.Controls.Add(Me.RadioButton37)
        Me.GroupBox16.Controls.Add(Me.RadioButton1)
        Me.GroupBox16.Controls.Add(Me.RadioButton48)
        Me.GroupBox16.Controls.Add(Me.RadioButton3)
        Me.GroupBox16.Controls.Add(Me.MyHistoryCombo21)
        Me.GroupBox16.Controls.Add(Me.Label9)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 182)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(917, 95)
        Me.GroupBox16.TabIndex = 448
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "利用希望時期"
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(833, 69)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox21.TabIndex = 3
        Me.CheckBox21.Tag = "サービスご利用の理由_その他,varchar,1"
        Me.CheckBox21.Text = "その他）"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(595, 13)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(17, 48)
        Me.Label57.TabIndex = 474
        Me.Label57.Text = "希" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "望" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "理" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "由"
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(696, 70)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox20.TabIndex = 2
        Me.CheckBox20.Tag = "サービスご利用の理由_家庭での介護が困難,varchar,1"
        Me.CheckBox20.Text = "家庭での介護が困難"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(618, 14)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(290, 45)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Tag = "サービスご利用の理由_内容,varchar,500"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(539, 70)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox19.TabIndex = 1
        Me.CheckBox19.Tag = "サービスご利用の理由_本人に問題がある,varchar,1"
        Me.CheckBox19.Text = "本人の状態に問題がある"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(343, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(77, 12)
        Me.Label51.TabIndex = 473
        Me.Label51.Text = "希望する部屋"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(400, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "サービスご利用の理由（"
        '
        'MyHistoryCombo37
        '
        Me.MyHistoryCombo37._MyMax漢字文字数 = 25
        Me.MyHistoryCombo37._Myかな漢字モード = True
        Me.MyHistoryCombo37._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo37._Myツールチップ = Nothing
        Me.MyHistoryCombo37._Myデータ取得または設定 = ""
        Me.MyHistoryCombo37._Myヒストリ項目名 = "利用申込み(希望する部屋)"
        Me.MyHistoryCombo37.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo37.Location = New System.Drawing.Point(426, 16)
        Me.MyHistoryCombo37.Name = "MyHistoryCombo37"
        Me.MyHistoryCombo37.Size = New System.Drawing.Size(147, 20)
        Me.MyHistoryCombo37.TabIndex = 472
        Me.MyHistoryCombo37.Tag = "希望する部屋,varchar,50"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(16, 22)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 12)
        Me.Label48.TabIndex = 449
        Me.Label48.Text = "希望サービス"
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(282, 18)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton47.TabIndex = 2
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "希望サービス,varchar,50,52.保健施設"
        Me.RadioButton47.Text = "入所"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(303, 46)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton63.TabIndex = 448
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Tag = "利用希望時期_区分,varchar,50,継続利用"
        Me.RadioButton63.Text = "継続利用"
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(171, 18)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton39.TabIndex = 1
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "希望サービス,varchar,50,22.短期老健"
        Me.RadioButton39.Text = "ショートステイ"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo36
        '
        Me.MyHistoryCombo36._MyMax漢字文字数 = 8
        Me.MyHistoryCombo36._Myかな漢字モード = True
        Me.MyHistoryCombo36._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo36._Myツールチップ = Nothing
        Me.MyHistoryCombo36._Myデータ取得または設定 = ""
        Me.MyHistoryCombo36._Myヒストリ項目名 = "利用申込み(利用希望時期_その他)"
        Me.MyHistoryCombo36.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo36.Location = New System.Drawing.Point(441, 42)
        Me.MyHistoryCombo36.Name = "MyHistoryCombo36"
        Me.MyHistoryCombo36.Size = New System.Drawing.Size(130, 20)
        Me.MyHistoryCombo36.TabIndex = 447
        Me.MyHistoryCombo36.Tag = "利用希望時期_その他,varchar,50"
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(97, 18)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton37.TabIndex = 0
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "希望サービス,varchar,50,16.通所リハ"
        Me.RadioButton37.Text = "デイケア"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(12, 45)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton1.TabIndex = 7
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "利用希望時期_区分,varchar,50,即日利用"
        Me.RadioButton1.Text = "即日利用"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(383, 45)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton48.TabIndex = 446
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "利用希望時期_区分,varchar,50,その他"
        Me.RadioButton48.Text = "その他"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(94, 45)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "利用希望時期_区分,varchar,50,頃までに利用"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo21
        '
        Me.MyHistoryCombo21._MyMax漢字文字数 = 8
        Me.MyHistoryCombo21._Myかな漢字モード = True
        Me.MyHistoryCombo21._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo21._Myツールチップ = Nothing
        Me.MyHistoryCombo21._Myデータ取得または設定 = ""
        Me.MyHistoryCombo21._Myヒストリ項目名 = "利用申込み(利用希望時期_期日)"
        Me.MyHistoryCombo21.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo21.Location = New System.Drawing.Point(109, 42)
        Me.MyHistoryCombo21.Name = "MyHistoryCombo21"
        Me.MyHistoryCombo21.Size = New System.Drawing.Size(101, 20)
        Me.MyHistoryCombo21.TabIndex = 445
        Me.MyHistoryCombo21.Tag = "利用希望時期_期日,varchar,50"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(214, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 340
        Me.Label9.Text = "頃までに利用"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.MyHistoryCombo20)
        Me.GroupBox9.Controls.Add(Me.cmb支援事業所名)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.Label40)
        Me.GroupBox9.Controls.Add(Me.Label42)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(11, 557)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(555, 42)
        Me.GroupBox9.TabIndex = 421
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "居宅介護支援事業所"
        '
        'MyHistoryCombo20
        '
        Me.MyHistoryCombo20._MyMax漢字文字数 = 20
        Me.MyHistoryCombo20._Myかな漢字モード = True
        Me.MyHistoryCombo20._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo20._Myツールチップ = Nothing
        Me.MyHistoryCombo20._Myデータ取得または設定 = ""
        Me.MyHistoryCombo20._Myヒストリ項目名 = "利用申込み(支援事業所_担当者)"
        Me.MyHistoryCombo20.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo20.Location = New System.Drawing.Point(402, 17)
        Me.MyHistoryCombo20.Name = "MyHistoryCombo20"
        Me.MyHistoryCombo20.Size = New System.Drawing.Size(129, 20)
        Me.MyHistoryCombo20.TabIndex = 444
        Me.MyHistoryCombo20.Tag = "居宅介護支援事業所_担当者,varchar,20"
        '
        'cmb支援事業所名
        '
        Me.cmb支援事業所名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業所名.FormattingEnabled = True
        Me.cmb支援事業所名.Location = New System.Drawing.Point(75, 17)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(291, 20)
        Me.cmb支援事業所名.TabIndex = 59
        Me.cmb支援事業所名.Tag = "居宅介護支援事業所_番号,varchar,50"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(531, 20)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 12)
        Me.Label43.TabIndex = 62
        Me.Label43.Text = "様"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(11, 20)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 12)
        Me.Label40.TabIndex = 58
        Me.Label40.Text = "事業所名："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(372, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 12)
        Me.Label42.TabIndex = 61
        Me.Label42.Text = "担当"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo27)
        Me.GroupBox6.Controls.Add(Me.Panel15)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo18)
        Me.GroupBox6.Controls.Add(Me.CheckBox30)
        Me.GroupBox6.Controls.Add(Me.CheckBox29)
        Me.GroupBox6.Controls.Add(Me.CheckBox28)
        Me.GroupBox6.Controls.Add(Me.CheckBox27)
        Me.GroupBox6.Controls.Add(Me.CheckBox26)
        Me.GroupBox6.Controls.Add(Me.CheckBox25)
        Me.GroupBox6.Controls.Add(Me.CheckBox24)
        Me.GroupBox6.Controls.Add(Me.CheckBox23)
        Me.GroupBox6.Controls.Add(Me.CheckBox22)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.MyDate1)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo17)
        Me.GroupBox6.Controls.Add(Me.Panel14)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 605)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(924, 118)
        Me.GroupBox6.TabIndex = 429
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "【本人の状況】"
        '
        'MyHistoryCombo27
        '
        Me.MyHistoryCombo27._MyMax漢字文字数 = 20
        Me.MyHistoryCombo27._Myかな漢字モード = True
        Me.MyHistoryCombo27._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo27._Myツールチップ = Nothing
        Me.MyHistoryCombo27._Myデータ取得または設定 = ""
        Me.MyHistoryCombo27._Myヒストリ項目名 = "利用申込み(他施設等への申込み_内容)"
        Me.MyHistoryCombo27.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo27.Location = New System.Drawing.Point(427, 89)
        Me.MyHistoryCombo27.Name = "MyHistoryCombo27"
        Me.MyHistoryCombo27.Size = New System.Drawing.Size(383, 20)
        Me.MyHistoryCombo27.TabIndex = 58
        Me.MyHistoryCombo27.Tag = "他施設等への申込み_内容,varchar,50"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.RadioButton83)
        Me.Panel15.Controls.Add(Me.RadioButton84)
        Me.Panel15.Location = New System.Drawing.Point(143, 89)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(273, 22)
        Me.Panel15.TabIndex = 57
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton83.TabIndex = 41
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "他施設等への申込み,varchar,50,無し"
        Me.RadioButton83.Text = "なし"
        Me.RadioButton83.UseVisualStyleBackColor = True
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(56, 3)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(203, 16)
        Me.RadioButton84.TabIndex = 40
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "他施設等への申込み,varchar,50,有り"
        Me.RadioButton84.Text = "申し込み中、または申し込み予定"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(19, 94)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(125, 12)
        Me.Label39.TabIndex = 56
        Me.Label39.Text = "他施設等への申込み："
        '
        'MyHistoryCombo18
        '
        Me.MyHistoryCombo18._MyMax漢字文字数 = 20
        Me.MyHistoryCombo18._Myかな漢字モード = True
        Me.MyHistoryCombo18._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo18._Myツールチップ = Nothing
        Me.MyHistoryCombo18._Myデータ取得または設定 = ""
        Me.MyHistoryCombo18._Myヒストリ項目名 = "利用申込み(利用サービス_その他_内容)"
        Me.MyHistoryCombo18.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo18.Location = New System.Drawing.Point(249, 63)
        Me.MyHistoryCombo18.Name = "MyHistoryCombo18"
        Me.MyHistoryCombo18.Size = New System.Drawing.Size(427, 20)
        Me.MyHistoryCombo18.TabIndex = 55
        Me.MyHistoryCombo18.Tag = "利用サービス_その他_内容,varchar,50"
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(191, 66)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox30.TabIndex = 54
        Me.CheckBox30.Tag = "利用サービス_その他,varchar,1"
        Me.CheckBox30.Text = "その他"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(792, 46)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox29.TabIndex = 53
        Me.CheckBox29.Tag = "利用サービス_短期療養,varchar,1"
        Me.CheckBox29.Text = "短期入所療養介護"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(505, 46)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox28.TabIndex = 52
        Me.CheckBox28.Tag = "利用サービス_通所リハ,varchar,1"
        Me.CheckBox28.Text = "通所リハビリテーション"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(667, 46)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox27.TabIndex = 51
        Me.CheckBox27.Tag = "利用サービス_短期生活,varchar,1"
        Me.CheckBox27.Text = "短期入所生活介護"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(113, 66)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox26.TabIndex = 50
        Me.CheckBox26.Tag = "利用サービス_往診,varchar,1"
        Me.CheckBox26.Text = "往診"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(269, 45)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox25.TabIndex = 49
        Me.CheckBox25.Tag = "利用サービス_訪問リハ,varchar,1"
        Me.CheckBox25.Text = "訪問リハビリテーション"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(191, 45)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox24.TabIndex = 48
        Me.CheckBox24.Tag = "利用サービス_訪問看護,varchar,1"
        Me.CheckBox24.Text = "訪問看護"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(113, 45)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox23.TabIndex = 47
        Me.CheckBox23.Tag = "利用サービス_訪問介護,varchar,1"
        Me.CheckBox23.Text = "訪問介護"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(427, 46)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox22.TabIndex = 46
        Me.CheckBox22.Tag = "利用サービス_通所介護,varchar,1"
        Me.CheckBox22.Text = "通所介護"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(22, 47)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(89, 12)
        Me.Label35.TabIndex = 45
        Me.Label35.Text = "利用サービス："
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(622, 23)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(29, 12)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "から"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(476, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "に"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(494, 19)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 42
        Me.MyDate1.Tag = "現在の状況_場所_日付,datetime"
        '
        'MyHistoryCombo17
        '
        Me.MyHistoryCombo17._MyMax漢字文字数 = 20
        Me.MyHistoryCombo17._Myかな漢字モード = True
        Me.MyHistoryCombo17._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo17._Myツールチップ = Nothing
        Me.MyHistoryCombo17._Myデータ取得または設定 = ""
        Me.MyHistoryCombo17._Myヒストリ項目名 = "利用申込み(現在の状況_場所)"
        Me.MyHistoryCombo17.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo17.Location = New System.Drawing.Point(283, 18)
        Me.MyHistoryCombo17.Name = "MyHistoryCombo17"
        Me.MyHistoryCombo17.Size = New System.Drawing.Size(190, 20)
        Me.MyHistoryCombo17.TabIndex = 41
        Me.MyHistoryCombo17.Tag = "現在の状況_場所,varchar,40"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RadioButton82)
        Me.Panel14.Controls.Add(Me.RadioButton81)
        Me.Panel14.Location = New System.Drawing.Point(62, 17)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(215, 24)
        Me.Panel14.TabIndex = 38
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.Location = New System.Drawing.Point(122, 4)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton82.TabIndex = 1
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "現在の状況_場所_区分,varchar,50,入院・入所中"
        Me.RadioButton82.Text = "入院・入所中"
        Me.RadioButton82.UseVisualStyleBackColor = True
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton81.TabIndex = 0
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "現在の状況_場所_区分,varchar,50,自宅にて療養中"
        Me.RadioButton81.Text = "自宅にて療養中"
        Me.RadioButton81.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(22, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 12)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "所在："
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo16)
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo29)
        Me.GroupBox14.Controls.Add(Me.Label32)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.Label11)
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo28)
        Me.GroupBox14.Location = New System.Drawing.Point(9, 460)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(482, 91)
        Me.GroupBox14.TabIndex = 428
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "【公費情報】"
        '
        'MyHistoryCombo16
        '
        Me.MyHistoryCombo16._MyMax漢字文字数 = 25
        Me.MyHistoryCombo16._Myかな漢字モード = True
        Me.MyHistoryCombo16._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo16._Myツールチップ = Nothing
        Me.MyHistoryCombo16._Myデータ取得または設定 = ""
        Me.MyHistoryCombo16._Myヒストリ項目名 = "利用申込み(公費情報)"
        Me.MyHistoryCombo16.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo16.Location = New System.Drawing.Point(102, 65)
        Me.MyHistoryCombo16.Name = "MyHistoryCombo16"
        Me.MyHistoryCombo16.Size = New System.Drawing.Size(237, 20)
        Me.MyHistoryCombo16.TabIndex = 53
        Me.MyHistoryCombo16.Tag = "公費情報3,varchar,50"
        '
        'MyHistoryCombo29
        '
        Me.MyHistoryCombo29._MyMax漢字文字数 = 25
        Me.MyHistoryCombo29._Myかな漢字モード = True
        Me.MyHistoryCombo29._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo29._Myツールチップ = Nothing
        Me.MyHistoryCombo29._Myデータ取得または設定 = ""
        Me.MyHistoryCombo29._Myヒストリ項目名 = "利用申込み(公費情報)"
        Me.MyHistoryCombo29.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo29.Location = New System.Drawing.Point(102, 41)
        Me.MyHistoryCombo29.Name = "MyHistoryCombo29"
        Me.MyHistoryCombo29.Size = New System.Drawing.Size(237, 20)
        Me.MyHistoryCombo29.TabIndex = 52
        Me.MyHistoryCombo29.Tag = "公費情報2,varchar,50"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(23, 69)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 12)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "公費情報３："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(23, 45)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 12)
        Me.Label31.TabIndex = 50
        Me.Label31.Text = "公費情報２："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "公費情報１："
        '
        'MyHistoryCombo28
        '
        Me.MyHistoryCombo28._MyMax漢字文字数 = 25
        Me.MyHistoryCombo28._Myかな漢字モード = True
        Me.MyHistoryCombo28._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo28._Myツールチップ = Nothing
        Me.MyHistoryCombo28._Myデータ取得または設定 = ""
        Me.MyHistoryCombo28._Myヒストリ項目名 = "利用申込み(公費情報)"
        Me.MyHistoryCombo28.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo28.Location = New System.Drawing.Point(102, 18)
        Me.MyHistoryCombo28.Name = "MyHistoryCombo28"
        Me.MyHistoryCombo28.Size = New System.Drawing.Size(237, 20)
        Me.MyHistoryCombo28.TabIndex = 48
        Me.MyHistoryCombo28.Tag = "公費情報1,varchar,50"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.MyHistoryCombo32)
        Me.GroupBox8.Controls.Add(Me.Label46)
        Me.GroupBox8.Controls.Add(Me.MyHistoryCombo31)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.Label45)
        Me.GroupBox8.Controls.Add(Me.MyHistoryCombo30)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.TextBox10)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.TextBox5)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.TextBox2)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 382)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(926, 72)
        Me.GroupBox8.TabIndex = 427
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "【医療保険情報】"
        '
        'MyHistoryCombo32
        '
        Me.MyHistoryCombo32._MyMax漢字文字数 = 20
        Me.MyHistoryCombo32._Myかな漢字モード = True
        Me.MyHistoryCombo32._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo32._Myツールチップ = Nothing
        Me.MyHistoryCombo32._Myデータ取得または設定 = ""
        Me.MyHistoryCombo32._Myヒストリ項目名 = "利用申込み(医療保険_被保険者名)"
        Me.MyHistoryCombo32.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo32.Location = New System.Drawing.Point(819, 18)
        Me.MyHistoryCombo32.Name = "MyHistoryCombo32"
        Me.MyHistoryCombo32.Size = New System.Drawing.Size(101, 20)
        Me.MyHistoryCombo32.TabIndex = 51
        Me.MyHistoryCombo32.Tag = "医療保険_被保険者名,varchar,50"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(752, 22)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 12)
        Me.Label46.TabIndex = 50
        Me.Label46.Text = "被保険者名"
        '
        'MyHistoryCombo31
        '
        Me.MyHistoryCombo31._MyMax漢字文字数 = 20
        Me.MyHistoryCombo31._Myかな漢字モード = True
        Me.MyHistoryCombo31._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo31._Myツールチップ = Nothing
        Me.MyHistoryCombo31._Myデータ取得または設定 = ""
        Me.MyHistoryCombo31._Myヒストリ項目名 = "利用申込み(医療保険_保険者名)"
        Me.MyHistoryCombo31.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo31.Location = New System.Drawing.Point(426, 18)
        Me.MyHistoryCombo31.Name = "MyHistoryCombo31"
        Me.MyHistoryCombo31.Size = New System.Drawing.Size(143, 20)
        Me.MyHistoryCombo31.TabIndex = 49
        Me.MyHistoryCombo31.Tag = "医療保険_保険者名,varchar,50"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(369, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "保険者名"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(18, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(29, 12)
        Me.Label45.TabIndex = 47
        Me.Label45.Text = "種別"
        '
        'MyHistoryCombo30
        '
        Me.MyHistoryCombo30._MyMax漢字文字数 = 20
        Me.MyHistoryCombo30._Myかな漢字モード = True
        Me.MyHistoryCombo30._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo30._Myツールチップ = Nothing
        Me.MyHistoryCombo30._Myデータ取得または設定 = ""
        Me.MyHistoryCombo30._Myヒストリ項目名 = "利用申込み(医療保険_種別)"
        Me.MyHistoryCombo30.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo30.Location = New System.Drawing.Point(53, 18)
        Me.MyHistoryCombo30.Name = "MyHistoryCombo30"
        Me.MyHistoryCombo30.Size = New System.Drawing.Size(174, 20)
        Me.MyHistoryCombo30.TabIndex = 46
        Me.MyHistoryCombo30.Tag = "医療保険_種別,varchar,50"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(223, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 12)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "老人保険番号"
        '
        'TextBox10
        '
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(301, 44)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(67, 19)
        Me.TextBox10.TabIndex = 44
        Me.TextBox10.Tag = "医療保険_老人保険番号,varchar,10"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(588, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "被保険者番号"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(667, 18)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(79, 20)
        Me.TextBox5.TabIndex = 33
        Me.TextBox5.Tag = "医療保険_被保険者番号,varchar,10"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(233, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "保険者番号"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(301, 18)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(62, 20)
        Me.TextBox2.TabIndex = 8
        Me.TextBox2.Tag = "医療保険_保険者番号,varchar,10"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.MyDate7)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Controls.Add(Me.MyDate8)
        Me.GroupBox7.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox7.Controls.Add(Me.RadioButton15)
        Me.GroupBox7.Controls.Add(Me.RadioButton9)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.cmb介護区分)
        Me.GroupBox7.Controls.Add(Me.txt被保険者番号)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 283)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(926, 93)
        Me.GroupBox7.TabIndex = 426
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "【介護保険情報】"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(43, 47)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(455, 12)
        Me.Label53.TabIndex = 468
        Me.Label53.Text = "---------------------------------------------------------------------------"
        '
        'MyDate7
        '
        Me.MyDate7._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate7._MyIsボタン表示 = True
        Me.MyDate7._My日付 = New Date(CType(0, Long))
        Me.MyDate7.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate7.Location = New System.Drawing.Point(730, 21)
        Me.MyDate7.Name = "MyDate7"
        Me.MyDate7.Size = New System.Drawing.Size(122, 19)
        Me.MyDate7.TabIndex = 467
        Me.MyDate7.Tag = "被保険者証_有効期間_終了,datetime"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(708, 25)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(17, 12)
        Me.Label55.TabIndex = 466
        Me.Label55.Text = "～"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(517, 25)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 12)
        Me.Label56.TabIndex = 465
        Me.Label56.Text = "有効期間"
        '
        'MyDate8
        '
        Me.MyDate8._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate8._MyIsボタン表示 = True
        Me.MyDate8._My日付 = New Date(CType(0, Long))
        Me.MyDate8.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate8.Location = New System.Drawing.Point(580, 21)
        Me.MyDate8.Name = "MyDate8"
        Me.MyDate8.Size = New System.Drawing.Size(122, 19)
        Me.MyDate8.TabIndex = 464
        Me.MyDate8.Tag = "被保険者証_有効期間_開始,datetime"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 20
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "利用申込み(介護保険が無い場合_内容)"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(755, 61)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo1.TabIndex = 40
        Me.MyHistoryCombo1.Tag = "介護保険が無い場合_内容,varchar,20"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(697, 63)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton15.TabIndex = 39
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "介護保険が無い場合,varchar,20,その他"
        Me.RadioButton15.Text = "その他"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(625, 63)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton9.TabIndex = 38
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "介護保険が無い場合,varchar,20,申請中"
        Me.RadioButton9.Text = "申請中"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(554, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "無い場合："
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(18, 26)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "保険者番号"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(84, 22)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(79, 20)
        Me.TextBox3.TabIndex = 35
        Me.TextBox3.Tag = "保険者番号,varchar,20"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(166, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "被保険者番号"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(328, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "要介護区分"
        '
        'cmb介護区分
        '
        Me.cmb介護区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護区分.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb介護区分.FormattingEnabled = True
        Me.cmb介護区分.Location = New System.Drawing.Point(393, 21)
        Me.cmb介護区分.Name = "cmb介護区分"
        Me.cmb介護区分.Size = New System.Drawing.Size(84, 21)
        Me.cmb介護区分.TabIndex = 9
        Me.cmb介護区分.Tag = "要介護度,varchar,16"
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt被保険者番号.Location = New System.Drawing.Point(243, 21)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(79, 20)
        Me.txt被保険者番号.TabIndex = 8
        Me.txt被保険者番号.Tag = "被保険者番号,varchar,20"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo40)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.RadioButton38)
        Me.GroupBox5.Controls.Add(Me.RadioButton64)
        Me.GroupBox5.Location = New System.Drawing.Point(497, 460)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(432, 67)
        Me.GroupBox5.TabIndex = 424
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "生活保護適用の有無"
        '
        'MyHistoryCombo40
        '
        Me.MyHistoryCombo40._MyMax漢字文字数 = 20
        Me.MyHistoryCombo40._Myかな漢字モード = True
        Me.MyHistoryCombo40._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo40._Myツールチップ = Nothing
        Me.MyHistoryCombo40._Myデータ取得または設定 = ""
        Me.MyHistoryCombo40._Myヒストリ項目名 = "利用申込み(生活保護_担当市区町村)"
        Me.MyHistoryCombo40.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo40.Location = New System.Drawing.Point(254, 40)
        Me.MyHistoryCombo40.Name = "MyHistoryCombo40"
        Me.MyHistoryCombo40.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo40.TabIndex = 41
        Me.MyHistoryCombo40.Tag = "生活保護適用_担当市区町村名,varchar,50"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(147, 44)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 12)
        Me.Label58.TabIndex = 38
        Me.Label58.Text = "（担当市区町村）"
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(82, 40)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton38.TabIndex = 3
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "生活保護適用の有無,varchar,10,2.あり"
        Me.RadioButton38.Text = "あり"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton64.TabIndex = 2
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Tag = "生活保護適用の有無,varchar,10,1.なし"
        Me.RadioButton64.Text = "なし"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Controls.Add(Me.MyDate3)
        Me.GroupBox12.Controls.Add(Me.CheckBox31)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(485, 42)
        Me.GroupBox12.TabIndex = 419
        Me.GroupBox12.TabStop = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(15, 19)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(41, 12)
        Me.Label59.TabIndex = 463
        Me.Label59.Text = "申込日"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate3.Location = New System.Drawing.Point(60, 17)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(122, 19)
        Me.MyDate3.TabIndex = 54
        Me.MyDate3.Tag = "申込み日,datetime"
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Location = New System.Drawing.Point(188, 20)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(150, 16)
        Me.CheckBox31.TabIndex = 419
        Me.CheckBox31.Tag = "診療情報提供書_受取り,varchar,1"
        Me.CheckBox31.Text = "診療情報提供書 受取り"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.CheckBox15)
        Me.GroupBox4.Controls.Add(Me.CheckBox14)
        Me.GroupBox4.Controls.Add(Me.CheckBox13)
        Me.GroupBox4.Controls.Add(Me.CheckBox12)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.CheckBox11)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 1055)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(926, 184)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "【認知状況】"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.RadioButton62)
        Me.Panel3.Controls.Add(Me.RadioButton49)
        Me.Panel3.Controls.Add(Me.RadioButton61)
        Me.Panel3.Controls.Add(Me.RadioButton51)
        Me.Panel3.Controls.Add(Me.RadioButton55)
        Me.Panel3.Controls.Add(Me.RadioButton52)
        Me.Panel3.Controls.Add(Me.RadioButton56)
        Me.Panel3.Controls.Add(Me.RadioButton54)
        Me.Panel3.Location = New System.Drawing.Point(10, 150)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(463, 27)
        Me.Panel3.TabIndex = 17
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(7, 6)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "認知症度"
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(413, 4)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton62.TabIndex = 16
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "認知症度,varchar,50,Ｍ"
        Me.RadioButton62.Text = "Ｍ"
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(72, 4)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton49.TabIndex = 9
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "認知症度,varchar,50,なし"
        Me.RadioButton49.Text = "なし"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(369, 4)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton61.TabIndex = 15
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Tag = "認知症度,varchar,50,Ⅳ"
        Me.RadioButton61.Text = "Ⅳ"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(124, 4)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton51.TabIndex = 10
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "認知症度,varchar,50,Ⅰ"
        Me.RadioButton51.Text = "Ⅰ"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(320, 4)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton55.TabIndex = 14
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "認知症度,varchar,50,Ⅲb"
        Me.RadioButton55.Text = "Ⅲb"
        Me.RadioButton55.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(166, 4)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton52.TabIndex = 11
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "認知症度,varchar,50,Ⅱa"
        Me.RadioButton52.Text = "Ⅱa"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(269, 4)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton56.TabIndex = 13
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Tag = "認知症度,varchar,50,Ⅲa"
        Me.RadioButton56.Text = "Ⅲa"
        Me.RadioButton56.UseVisualStyleBackColor = True
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(216, 4)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton54.TabIndex = 12
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "認知症度,varchar,50,Ⅱb"
        Me.RadioButton54.Text = "Ⅱb"
        Me.RadioButton54.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(478, 38)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(440, 139)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Tag = "認知状況_その他,varchar,1000"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(478, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(365, 12)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "左記以外にも問題となる行動がある場合は詳細をご記入ください。"
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(29, 117)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(396, 16)
        Me.CheckBox15.TabIndex = 5
        Me.CheckBox15.Tag = "認知状況_5,varchar,1"
        Me.CheckBox15.Text = "食べられない石や石鹸などをたべてしまう行為がある。（異食行為）"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(29, 98)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(408, 16)
        Me.CheckBox14.TabIndex = 4
        Me.CheckBox14.Tag = "認知状況_4,varchar,1"
        Me.CheckBox14.Text = "便をいじったり、口にしたりといった不潔な行為がある。（不潔行為）"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(29, 79)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(444, 16)
        Me.CheckBox13.TabIndex = 3
        Me.CheckBox13.Tag = "認知状況_3,varchar,1"
        Me.CheckBox13.Text = "どこともなく歩き回り、迷子になったり、帰ってこれなくなる。（徘徊行為）"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(29, 59)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(228, 16)
        Me.CheckBox12.TabIndex = 2
        Me.CheckBox12.Tag = "認知状況_2,varchar,1"
        Me.CheckBox12.Text = "幻聴や幻視の症状がある。（せん妄）"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(353, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "下記の中から該当すると思われる行為をチェックしてください。"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(29, 40)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(432, 16)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.Tag = "認知状況_1,varchar,1"
        Me.CheckBox11.Text = "自分を自ら傷つけて怪我をしたり、他人に対して暴力をふるう行為がある。"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.MyHistoryCombo38)
        Me.GroupBox2.Controls.Add(Me.txt緊急TEL)
        Me.GroupBox2.Controls.Add(Me.txt緊急住所)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txt緊急氏名)
        Me.GroupBox2.Location = New System.Drawing.Point(497, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(437, 124)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "申込者"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox11.Location = New System.Drawing.Point(61, 22)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(112, 20)
        Me.TextBox11.TabIndex = 463
        Me.TextBox11.Tag = "申込者_フリガナ,varchar,20"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(6, 25)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(53, 12)
        Me.Label64.TabIndex = 464
        Me.Label64.Text = "フリガナ"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(224, 104)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(77, 12)
        Me.Label47.TabIndex = 447
        Me.Label47.Text = "本人との関係"
        '
        'MyHistoryCombo38
        '
        Me.MyHistoryCombo38._MyMax漢字文字数 = 8
        Me.MyHistoryCombo38._Myかな漢字モード = True
        Me.MyHistoryCombo38._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo38._Myツールチップ = Nothing
        Me.MyHistoryCombo38._Myデータ取得または設定 = ""
        Me.MyHistoryCombo38._Myヒストリ項目名 = "利用申込み(申込者_本人との関係)"
        Me.MyHistoryCombo38.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo38.Location = New System.Drawing.Point(307, 97)
        Me.MyHistoryCombo38.Name = "MyHistoryCombo38"
        Me.MyHistoryCombo38.Size = New System.Drawing.Size(115, 20)
        Me.MyHistoryCombo38.TabIndex = 446
        Me.MyHistoryCombo38.Tag = "申込者_本人との関係,varchar,50"
        '
        'txt緊急TEL
        '
        Me.txt緊急TEL._My電話番号 = ""
        Me.txt緊急TEL.BackColor = System.Drawing.Color.White
        Me.txt緊急TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt緊急TEL.Location = New System.Drawing.Point(62, 100)
        Me.txt緊急TEL.Name = "txt緊急TEL"
        Me.txt緊急TEL.Size = New System.Drawing.Size(85, 19)
        Me.txt緊急TEL.TabIndex = 1
        Me.txt緊急TEL.Tag = "申込者_TEL,varchar,20"
        '
        'txt緊急住所
        '
        Me.txt緊急住所.BackColor = System.Drawing.Color.White
        Me.txt緊急住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急住所.Location = New System.Drawing.Point(62, 74)
        Me.txt緊急住所.Name = "txt緊急住所"
        Me.txt緊急住所.Size = New System.Drawing.Size(361, 19)
        Me.txt緊急住所.TabIndex = 2
        Me.txt緊急住所.Tag = "申込者_住所,varchar,84"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "氏名"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(7, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "電話番号"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(28, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "住所"
        '
        'txt緊急氏名
        '
        Me.txt緊急氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt緊急氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急氏名.Location = New System.Drawing.Point(61, 48)
        Me.txt緊急氏名.Name = "txt緊急氏名"
        Me.txt緊急氏名.Size = New System.Drawing.Size(148, 19)
        Me.txt緊急氏名.TabIndex = 0
        Me.txt緊急氏名.Tag = "申込者_氏名,varchar,20"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(15, 15)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6.Size = New System.Drawing.Size(329, 80)
        Me.TextBox6.TabIndex = 445
        Me.TextBox6.Tag = "特記事項,varchar,500"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(794, 89)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(41, 12)
        Me.Label92.TabIndex = 7
        Me.Label92.Text = "受付日"
        '
        'btn診療情報提供書
        '
        Me.btn診療情報提供書.Location = New System.Drawing.Point(837, 111)
        Me.btn診療情報提供書.Name = "btn診療情報提供書"
        Me.btn診療情報提供書.Size = New System.Drawing.Size(145, 20)
        Me.btn診療情報提供書.TabIndex = 443
        Me.btn診療情報提供書.Text = "診療情報提供書フォルダ"
        Me.btn診療情報提供書.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TextBox6)
        Me.GroupBox15.Location = New System.Drawing.Point(597, 3)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(355, 102)
        Me.GroupBox15.TabIndex = 447
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "備考"
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.施設利用管理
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
        Me.My利用者パネル1.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.GroupBox11)
        Me.Panel5.Controls.Add(Me.GroupBox15)
        Me.Panel5.Location = New System.Drawing.Point(20, 150)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(962, 115)
        Me.Panel5.TabIndex = 449
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.MyDate6)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo33)
        Me.GroupBox11.Controls.Add(Me.MyDate2)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo34)
        Me.GroupBox11.Controls.Add(Me.MyTime3)
        Me.GroupBox11.Controls.Add(Me.MyDate4)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo39)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo35)
        Me.GroupBox11.Controls.Add(Me.MyTime2)
        Me.GroupBox11.Controls.Add(Me.MyDate5)
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.RadioButton53)
        Me.GroupBox11.Controls.Add(Me.radio判定会待ち)
        Me.GroupBox11.Controls.Add(Me.radio申込み状態_面談待ち)
        Me.GroupBox11.Controls.Add(Me.RadioButton50)
        Me.GroupBox11.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(587, 102)
        Me.GroupBox11.TabIndex = 448
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "審査状態"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(272, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 475
        Me.Label12.Text = "理由"
        '
        'MyDate6
        '
        Me.MyDate6._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate6._MyIsボタン表示 = True
        Me.MyDate6._My日付 = New Date(CType(0, Long))
        Me.MyDate6.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate6.Location = New System.Drawing.Point(138, 74)
        Me.MyDate6.Name = "MyDate6"
        Me.MyDate6.Size = New System.Drawing.Size(122, 19)
        Me.MyDate6.TabIndex = 474
        Me.MyDate6.Tag = "キャンセル日,datetime"
        '
        'MyHistoryCombo33
        '
        Me.MyHistoryCombo33._MyMax漢字文字数 = 8
        Me.MyHistoryCombo33._Myかな漢字モード = True
        Me.MyHistoryCombo33._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo33._Myツールチップ = Nothing
        Me.MyHistoryCombo33._Myデータ取得または設定 = ""
        Me.MyHistoryCombo33._Myヒストリ項目名 = "利用申込み(申し込み状態_その他)"
        Me.MyHistoryCombo33.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo33.Location = New System.Drawing.Point(303, 73)
        Me.MyHistoryCombo33.Name = "MyHistoryCombo33"
        Me.MyHistoryCombo33.Size = New System.Drawing.Size(122, 20)
        Me.MyHistoryCombo33.TabIndex = 455
        Me.MyHistoryCombo33.Tag = "申込み状態_その他,varchar,50"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate2.Location = New System.Drawing.Point(97, 53)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(122, 19)
        Me.MyDate2.TabIndex = 456
        Me.MyDate2.Tag = "入所待ち予定日,datetime"
        '
        'MyHistoryCombo34
        '
        Me.MyHistoryCombo34._MyMax漢字文字数 = 25
        Me.MyHistoryCombo34._Myかな漢字モード = True
        Me.MyHistoryCombo34._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo34._Myツールチップ = Nothing
        Me.MyHistoryCombo34._Myデータ取得または設定 = ""
        Me.MyHistoryCombo34._Myヒストリ項目名 = "利用申込み(判定会方法)"
        Me.MyHistoryCombo34.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo34.Location = New System.Drawing.Point(303, 35)
        Me.MyHistoryCombo34.Name = "MyHistoryCombo34"
        Me.MyHistoryCombo34.Size = New System.Drawing.Size(153, 20)
        Me.MyHistoryCombo34.TabIndex = 471
        Me.MyHistoryCombo34.Tag = "判定会方法,varchar,50"
        '
        'MyTime3
        '
        Me.MyTime3.Location = New System.Drawing.Point(225, 32)
        Me.MyTime3.Name = "MyTime3"
        Me.MyTime3.Size = New System.Drawing.Size(40, 18)
        Me.MyTime3.TabIndex = 469
        Me.MyTime3.Tag = "判定会時刻,datetime"
        '
        'MyDate4
        '
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(CType(0, Long))
        Me.MyDate4.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate4.Location = New System.Drawing.Point(97, 32)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(122, 19)
        Me.MyDate4.TabIndex = 54
        Me.MyDate4.Tag = "判定会予定日,datetime"
        '
        'MyHistoryCombo39
        '
        Me.MyHistoryCombo39._MyMax漢字文字数 = 20
        Me.MyHistoryCombo39._Myかな漢字モード = True
        Me.MyHistoryCombo39._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo39._Myツールチップ = Nothing
        Me.MyHistoryCombo39._Myデータ取得または設定 = ""
        Me.MyHistoryCombo39._Myヒストリ項目名 = "利用申込み(面談担当者)"
        Me.MyHistoryCombo39.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo39.Location = New System.Drawing.Point(492, 12)
        Me.MyHistoryCombo39.Name = "MyHistoryCombo39"
        Me.MyHistoryCombo39.Size = New System.Drawing.Size(78, 20)
        Me.MyHistoryCombo39.TabIndex = 473
        Me.MyHistoryCombo39.Tag = "面談担当者,varchar,8"
        '
        'MyHistoryCombo35
        '
        Me.MyHistoryCombo35._MyMax漢字文字数 = 25
        Me.MyHistoryCombo35._Myかな漢字モード = True
        Me.MyHistoryCombo35._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo35._Myツールチップ = Nothing
        Me.MyHistoryCombo35._Myデータ取得または設定 = ""
        Me.MyHistoryCombo35._Myヒストリ項目名 = "利用申込み(面接場所)"
        Me.MyHistoryCombo35.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo35.Location = New System.Drawing.Point(303, 12)
        Me.MyHistoryCombo35.Name = "MyHistoryCombo35"
        Me.MyHistoryCombo35.Size = New System.Drawing.Size(152, 20)
        Me.MyHistoryCombo35.TabIndex = 467
        Me.MyHistoryCombo35.Tag = "面談場所,varchar,50"
        '
        'MyTime2
        '
        Me.MyTime2.Location = New System.Drawing.Point(226, 11)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(40, 18)
        Me.MyTime2.TabIndex = 465
        Me.MyTime2.Tag = "面談時刻,datetime"
        '
        'MyDate5
        '
        Me.MyDate5._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate5._MyIsボタン表示 = True
        Me.MyDate5._My日付 = New Date(CType(0, Long))
        Me.MyDate5.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate5.Location = New System.Drawing.Point(97, 11)
        Me.MyDate5.Name = "MyDate5"
        Me.MyDate5.Size = New System.Drawing.Size(122, 19)
        Me.MyDate5.TabIndex = 55
        Me.MyDate5.Tag = "面談予定日,datetime"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(464, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 472
        Me.Label52.Text = "担当"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(270, 36)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 470
        Me.Label49.Text = "方法"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(271, 16)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(29, 12)
        Me.Label54.TabIndex = 466
        Me.Label54.Text = "場所"
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(11, 75)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(122, 16)
        Me.RadioButton53.TabIndex = 454
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "申込み状態,varchar,50,その他"
        Me.RadioButton53.Text = "入所またはキャンセル"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'radio判定会待ち
        '
        Me.radio判定会待ち.AutoSize = True
        Me.radio判定会待ち.Location = New System.Drawing.Point(11, 35)
        Me.radio判定会待ち.Name = "radio判定会待ち"
        Me.radio判定会待ち.Size = New System.Drawing.Size(80, 16)
        Me.radio判定会待ち.TabIndex = 1
        Me.radio判定会待ち.TabStop = True
        Me.radio判定会待ち.Tag = "申込み状態,varchar,50,判定会待ち"
        Me.radio判定会待ち.Text = "判定会待ち"
        Me.radio判定会待ち.UseVisualStyleBackColor = True
        '
        'radio申込み状態_面談待ち
        '
        Me.radio申込み状態_面談待ち.AutoSize = True
        Me.radio申込み状態_面談待ち.Location = New System.Drawing.Point(11, 14)
        Me.radio申込み状態_面談待ち.Name = "radio申込み状態_面談待ち"
        Me.radio申込み状態_面談待ち.Size = New System.Drawing.Size(68, 16)
        Me.radio申込み状態_面談待ち.TabIndex = 0
        Me.radio申込み状態_面談待ち.TabStop = True
        Me.radio申込み状態_面談待ち.Tag = "申込み状態,varchar,50,面談待ち"
        Me.radio申込み状態_面談待ち.Text = "面談待ち"
        Me.radio申込み状態_面談待ち.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(11, 56)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(68, 16)
        Me.RadioButton50.TabIndex = 451
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "申込み状態,varchar,50,入所待ち"
        Me.RadioButton50.Text = "入所待ち"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'btn待機者優先順位設定
        '
        Me.btn待機者優先順位設定.Location = New System.Drawing.Point(0, 0)
        Me.btn待機者優先順位設定.Name = "btn待機者優先順位設定"
        Me.btn待機者優先順位設定.Size = New System.Drawing.Size(145, 20)
        Me.btn待機者優先順位設定.TabIndex = 450
        Me.btn待機者優先順位設定.Text = "待機者優先順位設定"
        Me.btn待機者優先順位設定.UseVisualStyleBackColor = True
        Me.btn待機者優先順位設定.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lbl待機者優先順位_評価点数)
        Me.Panel6.Controls.Add(Me.btn待機者優先順位設定)
        Me.Panel6.Location = New System.Drawing.Point(837, 112)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(148, 37)
        Me.Panel6.TabIndex = 451
        '
        'lbl待機者優先順位_評価点数
        '
        Me.lbl待機者優先順位_評価点数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl待機者優先順位_評価点数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl待機者優先順位_評価点数.Location = New System.Drawing.Point(55, 22)
        Me.lbl待機者優先順位_評価点数.Name = "lbl待機者優先順位_評価点数"
        Me.lbl待機者優先順位_評価点数.Size = New System.Drawing.Size(90, 13)
        Me.lbl待機者優先順位_評価点数.TabIndex = 451
        Me.lbl待機者優先順位_評価点数.Text = "0点"
        Me.lbl待機者優先順位_評価点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'f施設利用管理_利用申込み管理
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.btn診療情報提供書)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmb受付日時)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設利用管理_利用申込み管理"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
