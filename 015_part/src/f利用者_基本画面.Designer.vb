Partial Class f利用者_基本画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.txt名_かな = New System.Windows.Forms.TextBox()
        Me.txt姓_かな = New System.Windows.Forms.TextBox()
        Me.txt名 = New System.Windows.Forms.TextBox()
        Me.txt姓 = New System.Windows.Forms.TextBox()
        Me.氏名ラベル = New System.Windows.Forms.Label()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.開始日付 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.cmb中止理由 = New System.Windows.Forms.ComboBox()
        Me.cmb世帯類型 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.grpサービス開始_中止情報 = New System.Windows.Forms.GroupBox()
        Me.zBaseサービス開始と中止情報 = New System.Windows.Forms.Panel()
        Me.MyDate2 = New 施設版.MyDate()
        Me.MyDate3 = New 施設版.MyDate()
        Me.zBase施設入退所情報 = New System.Windows.Forms.Panel()
        Me.入所日付 = New System.Windows.Forms.Label()
        Me.退所日付 = New System.Windows.Forms.Label()
        Me.lbl退所後の状況 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lbl退所日付 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lbl入所前の状況 = New System.Windows.Forms.Label()
        Me.lbl入所日付 = New System.Windows.Forms.Label()
        Me.cmb入所前の状況 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.生年月日 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.grp入所_退所情報 = New System.Windows.Forms.GroupBox()
        Me.txt写真Key名 = New System.Windows.Forms.TextBox()
        Me.MyImage1 = New 施設版.MyImage()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.chk旧措置入所者 = New System.Windows.Forms.CheckBox()
        Me.date生年月日 = New 施設版.MyDate()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.担当者 = New System.Windows.Forms.GroupBox()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.住所 = New System.Windows.Forms.GroupBox()
        Me.zip本人 = New 施設版.cMy郵便番号()
        Me.txt住所１_本人 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_本人 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_本人 = New 施設版.MyHistoryCombo()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.btnEmail_本人 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.MyTel3 = New 施設版.MyTel()
        Me.MyTel2 = New 施設版.MyTel()
        Me.MyTel1 = New 施設版.MyTel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt住所2_本人 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.btn入退所情報_クリア = New System.Windows.Forms.Button()
        Me.zBase入退所情報 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.MyDate4 = New 施設版.MyDate()
        Me.MyDate1 = New 施設版.MyDate()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lst入退所情報 = New 施設版.MyGradSelectList()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btn入退所情報_更新 = New System.Windows.Forms.Button()
        Me.btn入退所情報_新規 = New System.Windows.Forms.Button()
        Me.btn入退所情報_削除 = New System.Windows.Forms.Button()
        Me.zBase入退所情報_入力 = New System.Windows.Forms.Panel()
        Me.hist入退所情報_退所後備考 = New 施設版.MyHistoryCombo()
        Me.hist入退所情報_入所前備考 = New 施設版.MyHistoryCombo()
        Me.cmb入退所情報_入所前の状況 = New System.Windows.Forms.ComboBox()
        Me.cmb入退所情報_退所後の状況 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.date入退所情報_退所日 = New 施設版.MyDate()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.date入退所情報_入所日 = New 施設版.MyDate()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.zip連絡先2 = New 施設版.cMy郵便番号()
        Me.txt住所１_連絡先2 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_連絡先2 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_連絡先2 = New 施設版.MyHistoryCombo()
        Me.btnEmail_連絡先2 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.MyTel18 = New 施設版.MyTel()
        Me.MyTel19 = New 施設版.MyTel()
        Me.MyTel20 = New 施設版.MyTel()
        Me.MyHistoryCombo7 = New 施設版.MyHistoryCombo()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.zip連絡先3 = New 施設版.cMy郵便番号()
        Me.txt住所１_連絡先3 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_連絡先3 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_連絡先3 = New 施設版.MyHistoryCombo()
        Me.btnEmail_連絡先3 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.MyTel9 = New 施設版.MyTel()
        Me.MyTel10 = New 施設版.MyTel()
        Me.MyTel11 = New 施設版.MyTel()
        Me.MyHistoryCombo8 = New 施設版.MyHistoryCombo()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.zip連絡先1 = New 施設版.cMy郵便番号()
        Me.txt住所１_連絡先1 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_連絡先1 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_連絡先1 = New 施設版.MyHistoryCombo()
        Me.btnEmail_連絡先1 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.MyTel8 = New 施設版.MyTel()
        Me.MyTel7 = New 施設版.MyTel()
        Me.MyTel6 = New 施設版.MyTel()
        Me.MyHistoryCombo5 = New 施設版.MyHistoryCombo()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.gb家族図 = New System.Windows.Forms.GroupBox()
        Me.My家族図_画面用1 = New 施設版.My家族図_画面用()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.zip医療情報3 = New 施設版.cMy郵便番号()
        Me.txt住所１_医療情報3 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_医療情報3 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_医療情報3 = New 施設版.MyHistoryCombo()
        Me.cmb医療情報3_病院名 = New System.Windows.Forms.ComboBox()
        Me.MyTel16 = New 施設版.MyTel()
        Me.MyTel17 = New 施設版.MyTel()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.zip歯科医 = New 施設版.cMy郵便番号()
        Me.txt住所１_歯科医 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_歯科医 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_歯科医 = New 施設版.MyHistoryCombo()
        Me.cmb歯科医_病院名 = New System.Windows.Forms.ComboBox()
        Me.MyTel12 = New 施設版.MyTel()
        Me.MyTel13 = New 施設版.MyTel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.zip薬局 = New 施設版.cMy郵便番号()
        Me.txt住所１_薬局 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_薬局 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_薬局 = New 施設版.MyHistoryCombo()
        Me.cmb薬局名 = New System.Windows.Forms.ComboBox()
        Me.MyTel14 = New 施設版.MyTel()
        Me.MyTel15 = New 施設版.MyTel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.zip主治医 = New 施設版.cMy郵便番号()
        Me.txt住所１_主治医 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_主治医 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_主治医 = New 施設版.MyHistoryCombo()
        Me.cmb主治医_病院名 = New System.Windows.Forms.ComboBox()
        Me.MyTel5 = New 施設版.MyTel()
        Me.MyTel4 = New 施設版.MyTel()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.lbl送付先指定_住所と氏名情報 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbl送付先指定_郵便番号 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb請求書送付先 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MyButton1 = New 施設版.MyButton()
        Me.chk引落し必須項目チェックなし = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.zBase口座振替 = New System.Windows.Forms.Panel()
        Me.cmb預金科目 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.MyDate5 = New 施設版.MyDate()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.MyDate6 = New 施設版.MyDate()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo9 = New 施設版.MyHistoryCombo()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo3 = New 施設版.MyHistoryCombo()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo6 = New 施設版.MyHistoryCombo()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo4 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo2 = New 施設版.MyHistoryCombo()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.btn設定のクリア = New System.Windows.Forms.Button()
        Me.histお支払い方法_その他 = New 施設版.MyHistoryCombo()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.radioお支払い方法_その他 = New System.Windows.Forms.RadioButton()
        Me.radioお支払い方法_口座自動引落 = New System.Windows.Forms.RadioButton()
        Me.radioお支払い方法_指定口座振込 = New System.Windows.Forms.RadioButton()
        Me.radioお支払い方法_集金 = New System.Windows.Forms.RadioButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.chk種類_老人福祉施設 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.TabPage統合利用者コード = New System.Windows.Forms.TabPage()
        Me.txt統合利用者コード = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.btn新規登録_TM = New System.Windows.Forms.Button()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.grpサービス開始_中止情報.SuspendLayout()
        Me.zBaseサービス開始と中止情報.SuspendLayout()
        Me.zBase施設入退所情報.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grp入所_退所情報.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.担当者.SuspendLayout()
        Me.住所.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.zBase入退所情報.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase入退所情報_入力.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.gb家族図.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.zBase口座振替.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage統合利用者コード.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(939, 48)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Tag = "有効フラグ,varchar,1,反"
        Me.CheckBox1.Text = "無効"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(904, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 22)
        Me.Button3.TabIndex = 6
        Me.Button3.Tag = "削除"
        Me.Button3.Text = "削除"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(824, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 4
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(744, 77)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 5
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'txt名_かな
        '
        Me.txt名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名_かな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt名_かな.Location = New System.Drawing.Point(131, 16)
        Me.txt名_かな.Name = "txt名_かな"
        Me.txt名_かな.Size = New System.Drawing.Size(87, 19)
        Me.txt名_かな.TabIndex = 50
        Me.txt名_かな.Tag = "名_ﾌﾘｶﾞﾅ,varchar,25"
        '
        'txt姓_かな
        '
        Me.txt姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt姓_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓_かな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt姓_かな.Location = New System.Drawing.Point(42, 16)
        Me.txt姓_かな.Name = "txt姓_かな"
        Me.txt姓_かな.Size = New System.Drawing.Size(87, 19)
        Me.txt姓_かな.TabIndex = 100
        Me.txt姓_かな.Tag = "姓_ﾌﾘｶﾞﾅ,varchar,25"
        '
        'txt名
        '
        Me.txt名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt名.Location = New System.Drawing.Point(131, 34)
        Me.txt名.Name = "txt名"
        Me.txt名.Size = New System.Drawing.Size(87, 23)
        Me.txt名.TabIndex = 1
        Me.txt名.Tag = "名,varchar,25"
        '
        'txt姓
        '
        Me.txt姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt姓.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt姓.Location = New System.Drawing.Point(42, 34)
        Me.txt姓.Name = "txt姓"
        Me.txt姓.Size = New System.Drawing.Size(87, 23)
        Me.txt姓.TabIndex = 0
        Me.txt姓.Tag = "姓,varchar,25"
        '
        '氏名ラベル
        '
        Me.氏名ラベル.AutoSize = True
        Me.氏名ラベル.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.氏名ラベル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名ラベル.Location = New System.Drawing.Point(10, 40)
        Me.氏名ラベル.Name = "氏名ラベル"
        Me.氏名ラベル.Size = New System.Drawing.Size(29, 12)
        Me.氏名ラベル.TabIndex = 46
        Me.氏名ラベル.Text = "氏名"
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(203, 4)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(53, 12)
        Me.中止日付.TabIndex = 19
        Me.中止日付.Text = "中止日付"
        '
        '開始日付
        '
        Me.開始日付.AutoSize = True
        Me.開始日付.ForeColor = System.Drawing.Color.Black
        Me.開始日付.Location = New System.Drawing.Point(3, 4)
        Me.開始日付.Name = "開始日付"
        Me.開始日付.Size = New System.Drawing.Size(53, 12)
        Me.開始日付.TabIndex = 17
        Me.開始日付.Text = "開始日付"
        '
        'TextBox28
        '
        Me.TextBox28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox28.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox28.Location = New System.Drawing.Point(10, 15)
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(275, 73)
        Me.TextBox28.TabIndex = 34
        Me.TextBox28.Tag = "備考,varchar,500"
        '
        'cmb中止理由
        '
        Me.cmb中止理由.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb中止理由.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb中止理由.FormattingEnabled = True
        Me.cmb中止理由.Location = New System.Drawing.Point(257, 23)
        Me.cmb中止理由.Name = "cmb中止理由"
        Me.cmb中止理由.Size = New System.Drawing.Size(147, 20)
        Me.cmb中止理由.TabIndex = 2
        Me.cmb中止理由.Tag = "サービス終了理由,varchar,100"
        '
        'cmb世帯類型
        '
        Me.cmb世帯類型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb世帯類型.FormattingEnabled = True
        Me.cmb世帯類型.Location = New System.Drawing.Point(268, 78)
        Me.cmb世帯類型.Name = "cmb世帯類型"
        Me.cmb世帯類型.Size = New System.Drawing.Size(134, 20)
        Me.cmb世帯類型.TabIndex = 6
        Me.cmb世帯類型.Tag = "世帯類型,varchar,25"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(227, 27)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "理由"
        '
        'grpサービス開始_中止情報
        '
        Me.grpサービス開始_中止情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grpサービス開始_中止情報.Controls.Add(Me.zBaseサービス開始と中止情報)
        Me.grpサービス開始_中止情報.ForeColor = System.Drawing.Color.Blue
        Me.grpサービス開始_中止情報.Location = New System.Drawing.Point(408, 62)
        Me.grpサービス開始_中止情報.Name = "grpサービス開始_中止情報"
        Me.grpサービス開始_中止情報.Size = New System.Drawing.Size(417, 61)
        Me.grpサービス開始_中止情報.TabIndex = 7
        Me.grpサービス開始_中止情報.TabStop = False
        Me.grpサービス開始_中止情報.Text = "ｻｰﾋﾞｽ開始・中止情報"
        '
        'zBaseサービス開始と中止情報
        '
        Me.zBaseサービス開始と中止情報.Controls.Add(Me.開始日付)
        Me.zBaseサービス開始と中止情報.Controls.Add(Me.中止日付)
        Me.zBaseサービス開始と中止情報.Controls.Add(Me.Label31)
        Me.zBaseサービス開始と中止情報.Controls.Add(Me.cmb中止理由)
        Me.zBaseサービス開始と中止情報.Controls.Add(Me.MyDate2)
        Me.zBaseサービス開始と中止情報.Controls.Add(Me.MyDate3)
        Me.zBaseサービス開始と中止情報.Location = New System.Drawing.Point(6, 15)
        Me.zBaseサービス開始と中止情報.Name = "zBaseサービス開始と中止情報"
        Me.zBaseサービス開始と中止情報.Size = New System.Drawing.Size(407, 44)
        Me.zBaseサービス開始と中止情報.TabIndex = 43
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(56, 1)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(122, 19)
        Me.MyDate2.TabIndex = 0
        Me.MyDate2.Tag = "サービス開始日,datetime"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(257, 1)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(122, 19)
        Me.MyDate3.TabIndex = 1
        Me.MyDate3.Tag = "サービス終了日,datetime"
        '
        'zBase施設入退所情報
        '
        Me.zBase施設入退所情報.Controls.Add(Me.入所日付)
        Me.zBase施設入退所情報.Controls.Add(Me.退所日付)
        Me.zBase施設入退所情報.Controls.Add(Me.lbl退所後の状況)
        Me.zBase施設入退所情報.Controls.Add(Me.Label36)
        Me.zBase施設入退所情報.Controls.Add(Me.lbl退所日付)
        Me.zBase施設入退所情報.Controls.Add(Me.Label42)
        Me.zBase施設入退所情報.Controls.Add(Me.lbl入所前の状況)
        Me.zBase施設入退所情報.Controls.Add(Me.lbl入所日付)
        Me.zBase施設入退所情報.Location = New System.Drawing.Point(6, 12)
        Me.zBase施設入退所情報.Name = "zBase施設入退所情報"
        Me.zBase施設入退所情報.Size = New System.Drawing.Size(407, 39)
        Me.zBase施設入退所情報.TabIndex = 44
        '
        '入所日付
        '
        Me.入所日付.AutoSize = True
        Me.入所日付.ForeColor = System.Drawing.Color.Black
        Me.入所日付.Location = New System.Drawing.Point(4, 4)
        Me.入所日付.Name = "入所日付"
        Me.入所日付.Size = New System.Drawing.Size(53, 12)
        Me.入所日付.TabIndex = 29
        Me.入所日付.Text = "入所日付"
        '
        '退所日付
        '
        Me.退所日付.AutoSize = True
        Me.退所日付.ForeColor = System.Drawing.Color.Black
        Me.退所日付.Location = New System.Drawing.Point(204, 4)
        Me.退所日付.Name = "退所日付"
        Me.退所日付.Size = New System.Drawing.Size(53, 12)
        Me.退所日付.TabIndex = 30
        Me.退所日付.Text = "退所日付"
        '
        'lbl退所後の状況
        '
        Me.lbl退所後の状況.AutoSize = True
        Me.lbl退所後の状況.ForeColor = System.Drawing.Color.Black
        Me.lbl退所後の状況.Location = New System.Drawing.Point(256, 22)
        Me.lbl退所後の状況.Name = "lbl退所後の状況"
        Me.lbl退所後の状況.Size = New System.Drawing.Size(29, 12)
        Me.lbl退所後の状況.TabIndex = 42
        Me.lbl退所後の状況.Text = "居宅"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(211, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 12)
        Me.Label36.TabIndex = 34
        Me.Label36.Text = "退所後"
        '
        'lbl退所日付
        '
        Me.lbl退所日付.AutoSize = True
        Me.lbl退所日付.ForeColor = System.Drawing.Color.Black
        Me.lbl退所日付.Location = New System.Drawing.Point(256, 4)
        Me.lbl退所日付.Name = "lbl退所日付"
        Me.lbl退所日付.Size = New System.Drawing.Size(101, 12)
        Me.lbl退所日付.TabIndex = 41
        Me.lbl退所日付.Text = "平成23年12月31日"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(15, 22)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 12)
        Me.Label42.TabIndex = 38
        Me.Label42.Text = "入所前"
        '
        'lbl入所前の状況
        '
        Me.lbl入所前の状況.AutoSize = True
        Me.lbl入所前の状況.ForeColor = System.Drawing.Color.Black
        Me.lbl入所前の状況.Location = New System.Drawing.Point(60, 22)
        Me.lbl入所前の状況.Name = "lbl入所前の状況"
        Me.lbl入所前の状況.Size = New System.Drawing.Size(137, 12)
        Me.lbl入所前の状況.TabIndex = 40
        Me.lbl入所前の状況.Text = "特定施設入居者生活介護"
        '
        'lbl入所日付
        '
        Me.lbl入所日付.AutoSize = True
        Me.lbl入所日付.ForeColor = System.Drawing.Color.Black
        Me.lbl入所日付.Location = New System.Drawing.Point(60, 4)
        Me.lbl入所日付.Name = "lbl入所日付"
        Me.lbl入所日付.Size = New System.Drawing.Size(101, 12)
        Me.lbl入所日付.TabIndex = 39
        Me.lbl入所日付.Text = "平成23年10月11日"
        '
        'cmb入所前の状況
        '
        Me.cmb入所前の状況.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb入所前の状況.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb入所前の状況.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb入所前の状況.FormattingEnabled = True
        Me.cmb入所前の状況.Location = New System.Drawing.Point(9, 52)
        Me.cmb入所前の状況.Name = "cmb入所前の状況"
        Me.cmb入所前の状況.Size = New System.Drawing.Size(140, 21)
        Me.cmb入所前の状況.TabIndex = 37
        Me.cmb入所前の状況.Tag = "入所前の状況,varchar,100"
        Me.cmb入所前の状況.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(153, 52)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(147, 21)
        Me.ComboBox1.TabIndex = 5
        Me.ComboBox1.Tag = "退所後の状況,varchar,100"
        Me.ComboBox1.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(28, 80)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(171, 31)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "性別"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(48, 11)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "性別,varchar,2,男性"
        Me.RadioButton1.Text = "男性"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(99, 11)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "性別,varchar,2,女性"
        Me.RadioButton2.Text = "女性"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        '生年月日
        '
        Me.生年月日.AutoSize = True
        Me.生年月日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.生年月日.Location = New System.Drawing.Point(224, 59)
        Me.生年月日.Name = "生年月日"
        Me.生年月日.Size = New System.Drawing.Size(53, 12)
        Me.生年月日.TabIndex = 21
        Me.生年月日.Text = "生年月日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(211, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "世帯類型"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.grp入所_退所情報)
        Me.Panel3.Controls.Add(Me.txt写真Key名)
        Me.Panel3.Controls.Add(Me.MyImage1)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.chk旧措置入所者)
        Me.Panel3.Controls.Add(Me.date生年月日)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.生年月日)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.cmb世帯類型)
        Me.Panel3.Controls.Add(Me.担当者)
        Me.Panel3.Controls.Add(Me.grpサービス開始_中止情報)
        Me.Panel3.Controls.Add(Me.txt名_かな)
        Me.Panel3.Controls.Add(Me.住所)
        Me.Panel3.Controls.Add(Me.txt姓_かな)
        Me.Panel3.Controls.Add(Me.氏名ラベル)
        Me.Panel3.Controls.Add(Me.txt名)
        Me.Panel3.Controls.Add(Me.txt姓)
        Me.Panel3.Location = New System.Drawing.Point(29, 119)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(945, 234)
        Me.Panel3.TabIndex = 0
        '
        'grp入所_退所情報
        '
        Me.grp入所_退所情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp入所_退所情報.Controls.Add(Me.zBase施設入退所情報)
        Me.grp入所_退所情報.ForeColor = System.Drawing.Color.Blue
        Me.grp入所_退所情報.Location = New System.Drawing.Point(410, 5)
        Me.grp入所_退所情報.Name = "grp入所_退所情報"
        Me.grp入所_退所情報.Size = New System.Drawing.Size(417, 54)
        Me.grp入所_退所情報.TabIndex = 169
        Me.grp入所_退所情報.TabStop = False
        Me.grp入所_退所情報.Text = "入所・退所情報"
        '
        'txt写真Key名
        '
        Me.txt写真Key名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt写真Key名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt写真Key名.Location = New System.Drawing.Point(851, 118)
        Me.txt写真Key名.Name = "txt写真Key名"
        Me.txt写真Key名.Size = New System.Drawing.Size(92, 20)
        Me.txt写真Key名.TabIndex = 168
        Me.txt写真Key名.Tag = "写真データKey,varchar,250"
        '
        'MyImage1
        '
        Me.MyImage1._IsOrg拡大率 = False
        Me.MyImage1._IsThumbnail = False
        Me.MyImage1._Isコンテクスト非表示 = False
        Me.MyImage1._Isサイズ変換 = False
        Me.MyImage1._Jpeg形式で保存 = False
        Me.MyImage1._MyOrgImage = Nothing
        Me.MyImage1._初期表示Image = My.Resources.Resources.写真未設定_利用者_女性
        Me.MyImage1._変換サイズHeight = 768
        Me.MyImage1._変換サイズWidth = 1024
        Me.MyImage1.AllowDrop = True
        Me.MyImage1.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage1.Location = New System.Drawing.Point(841, 11)
        Me.MyImage1.Name = "MyImage1"
        Me.MyImage1.Size = New System.Drawing.Size(90, 120)
        Me.MyImage1.TabIndex = 164
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(213, 104)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox2.TabIndex = 101
        Me.CheckBox2.Tag = "独居高齢者,varchar,1"
        Me.CheckBox2.Text = "独居高齢者"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'chk旧措置入所者
        '
        Me.chk旧措置入所者.AutoSize = True
        Me.chk旧措置入所者.ForeColor = System.Drawing.Color.Black
        Me.chk旧措置入所者.Location = New System.Drawing.Point(26, 63)
        Me.chk旧措置入所者.Name = "chk旧措置入所者"
        Me.chk旧措置入所者.Size = New System.Drawing.Size(149, 16)
        Me.chk旧措置入所者.TabIndex = 10
        Me.chk旧措置入所者.Tag = "旧措置入所者,varchar,1"
        Me.chk旧措置入所者.Text = "旧措置入所者(特養のみ)"
        Me.chk旧措置入所者.UseVisualStyleBackColor = True
        Me.chk旧措置入所者.Visible = False
        '
        'date生年月日
        '
        Me.date生年月日._MyIsReadOnly = False
        Me.date生年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date生年月日._MyIsボタン表示 = True
        Me.date生年月日._My日付 = New Date(CType(0, Long))
        Me.date生年月日.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date生年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date生年月日.Location = New System.Drawing.Point(281, 56)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(122, 19)
        Me.date生年月日.TabIndex = 3
        Me.date生年月日.Tag = "生年月日,datetime"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.TextBox28)
        Me.GroupBox2.Location = New System.Drawing.Point(641, 133)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(297, 95)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "備考"
        '
        '担当者
        '
        Me.担当者.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.担当者.Controls.Add(Me.cmb担当者)
        Me.担当者.ForeColor = System.Drawing.Color.Blue
        Me.担当者.Location = New System.Drawing.Point(227, 11)
        Me.担当者.Name = "担当者"
        Me.担当者.Size = New System.Drawing.Size(177, 40)
        Me.担当者.TabIndex = 2
        Me.担当者.TabStop = False
        Me.担当者.Text = "担当者"
        '
        'cmb担当者
        '
        Me.cmb担当者.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(13, 15)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(153, 20)
        Me.cmb担当者.TabIndex = 16
        Me.cmb担当者.Tag = "担当者コード_利用者,varchar,16"
        '
        '住所
        '
        Me.住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.住所.Controls.Add(Me.zip本人)
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        Me.住所.Controls.Add(Me.txt住所１_本人)
        Me.住所.Controls.Add(Me.CheckBox24)
        Me.住所.Controls.Add(Me.btnEmail_本人)
        Me.住所.Controls.Add(Me.TextBox2)
        Me.住所.Controls.Add(Me.CheckBox4)
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        Me.住所.Controls.Add(Me.MyTel3)
        Me.住所.Controls.Add(Me.MyTel2)
        Me.住所.Controls.Add(Me.MyTel1)
        Me.住所.Controls.Add(Me.Label6)
        Me.住所.Controls.Add(Me.Label5)
        Me.住所.Controls.Add(Me.Label4)
        Me.住所.Controls.Add(Me.txt住所2_本人)
        Me.住所.Controls.Add(Me.Label3)
        Me.住所.Location = New System.Drawing.Point(28, 118)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(607, 109)
        Me.住所.TabIndex = 8
        Me.住所.TabStop = False
        Me.住所.Text = "本人住所"
        '
        'zip本人
        '
        Me.zip本人._My郵便番号 = ""
        Me.zip本人._p入力_住所 = Me.txt住所１_本人
        Me.zip本人._p入力_市区町村 = Me.hist市区町村_本人
        Me.zip本人._p入力_都道府県 = Me.hist都道府県_本人
        Me.zip本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip本人.is郵便番号住所取得可能 = False
        Me.zip本人.Location = New System.Drawing.Point(39, 17)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(63, 20)
        Me.zip本人.TabIndex = 170
        Me.zip本人.Tag = "住所_郵便番号,varchar,8"
        '
        'txt住所１_本人
        '
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_本人.Location = New System.Drawing.Point(271, 39)
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所１_本人.TabIndex = 6
        Me.txt住所１_本人.Tag = "住所_その他,varchar,100"
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人._MyMax漢字文字数 = 0
        Me.hist市区町村_本人._Myかな漢字モード = True
        Me.hist市区町村_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_本人._Myツールチップ = Nothing
        Me.hist市区町村_本人._Myデータ取得または設定 = ""
        Me.hist市区町村_本人._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_本人.BackColor = System.Drawing.Color.White
        Me.hist市区町村_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_本人.Location = New System.Drawing.Point(128, 40)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_本人.TabIndex = 5
        Me.hist市区町村_本人.Tag = "住所_市区町村,varchar,25"
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人._MyMax漢字文字数 = 0
        Me.hist都道府県_本人._Myかな漢字モード = True
        Me.hist都道府県_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_本人._Myツールチップ = Nothing
        Me.hist都道府県_本人._Myデータ取得または設定 = ""
        Me.hist都道府県_本人._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_本人.BackColor = System.Drawing.Color.White
        Me.hist都道府県_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_本人.Location = New System.Drawing.Point(39, 39)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_本人.TabIndex = 4
        Me.hist都道府県_本人.Tag = "住所_都道府県,varchar,25"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(6, 86)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(178, 16)
        Me.CheckBox24.TabIndex = 165
        Me.CheckBox24.Tag = "高齢者住宅版_入居の利用者,varchar,1"
        Me.CheckBox24.Text = "入居の利用者（高齢者住宅版）"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'btnEmail_本人
        '
        Me.btnEmail_本人.Location = New System.Drawing.Point(216, 82)
        Me.btnEmail_本人.Name = "btnEmail_本人"
        Me.btnEmail_本人.Size = New System.Drawing.Size(52, 22)
        Me.btnEmail_本人.TabIndex = 164
        Me.btnEmail_本人.Text = "E-Mail"
        Me.btnEmail_本人.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(271, 84)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(314, 20)
        Me.TextBox2.TabIndex = 104
        Me.TextBox2.Tag = "EMail,varchar,100"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(484, 19)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(117, 16)
        Me.CheckBox4.TabIndex = 103
        Me.CheckBox4.Tag = "中山間地域に居住,varchar,1"
        Me.CheckBox4.Text = "中山間地域に居住"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(388, 17)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(85, 23)
        Me.MyTel3.TabIndex = 2
        Me.MyTel3.Tag = "FAX番号,varchar,18"
        '
        'MyTel2
        '
        Me.MyTel2._My電話番号 = ""
        Me.MyTel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel2.Location = New System.Drawing.Point(270, 17)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(85, 21)
        Me.MyTel2.TabIndex = 1
        Me.MyTel2.Tag = "携帯番号,varchar,18"
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(132, 17)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 23)
        Me.MyTel1.TabIndex = 0
        Me.MyTel1.Tag = "電話番号,varchar,18"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(219, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 12)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "携帯TEL"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(358, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 12)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "FAX"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(105, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 12)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "TEL"
        '
        'txt住所2_本人
        '
        Me.txt住所2_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_本人.Location = New System.Drawing.Point(271, 61)
        Me.txt住所2_本人.Name = "txt住所2_本人"
        Me.txt住所2_本人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2_本人.TabIndex = 7
        Me.txt住所2_本人.Tag = "住所_その他2,varchar,100"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "〒"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage統合利用者コード)
        Me.TabControl1.Location = New System.Drawing.Point(29, 359)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(945, 286)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label64)
        Me.TabPage6.Controls.Add(Me.btn入退所情報_クリア)
        Me.TabPage6.Controls.Add(Me.zBase入退所情報)
        Me.TabPage6.Controls.Add(Me.btn入退所情報_更新)
        Me.TabPage6.Controls.Add(Me.btn入退所情報_新規)
        Me.TabPage6.Controls.Add(Me.btn入退所情報_削除)
        Me.TabPage6.Controls.Add(Me.zBase入退所情報_入力)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
