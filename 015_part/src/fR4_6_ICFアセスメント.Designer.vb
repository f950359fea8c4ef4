Partial Class fR4_6_ICFアセスメント
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gbID = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gb要介護度 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gb_8c = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_衣服 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect12 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt8_c = New 施設版.TransTextbox()
        Me.gb_8b = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_整容 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect11 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt8_b = New 施設版.TransTextbox()
        Me.gb_8a = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_口腔ケア = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect10 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt8_a = New 施設版.TransTextbox()
        Me.gb6b_便意 = New System.Windows.Forms.GroupBox()
        Me.txt6b_便意 = New 施設版.TransTextbox()
        Me.gbその他の行動障害 = New System.Windows.Forms.GroupBox()
        Me.txtその他の行動障害 = New 施設版.TransTextbox()
        Me.gb入浴手段 = New System.Windows.Forms.GroupBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.txt入浴手段 = New 施設版.TransTextbox()
        Me.gb排泄形態 = New System.Windows.Forms.GroupBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.txt排泄形態 = New 施設版.TransTextbox()
        Me.gb入浴動作 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_入浴動作 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect9 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt7_入浴動作 = New 施設版.TransTextbox()
        Me.gb食形態 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt食形態 = New 施設版.TransTextbox()
        Me.gb6b_尿意 = New System.Windows.Forms.GroupBox()
        Me.txt6b_尿意 = New 施設版.TransTextbox()
        Me.gb行動障害B = New System.Windows.Forms.GroupBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.txt行動障害B = New 施設版.TransTextbox()
        Me.gb6a_排泄動作 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_排泄動作 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect8 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt6a_排泄動作 = New 施設版.TransTextbox()
        Me.gb5b_食事 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_食事動作 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect7 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt5b_食事 = New 施設版.TransTextbox()
        Me.gb移動手段 = New System.Windows.Forms.GroupBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txt移動装具 = New 施設版.TransTextbox()
        Me.gb5a_食事 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_嚥下機能 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect6 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt5a_食事 = New 施設版.TransTextbox()
        Me.gb4c_精神活動 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_精神活動 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect5 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt4c_精神活動 = New 施設版.TransTextbox()
        Me.gb行動障害A = New System.Windows.Forms.GroupBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.txt行動障害A = New 施設版.TransTextbox()
        Me.gb3_歩行移動 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_歩行移動 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect2 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt3_歩行移動 = New 施設版.TransTextbox()
        Me.gb4b_コミュニケーション = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_コミュケーション = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect4 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt4b_コミュニケーション = New 施設版.TransTextbox()
        Me.gb4a_オリエンテーション = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_オリエンテーション = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect3 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt4a_オリエンテーション = New 施設版.TransTextbox()
        Me.gb2_基本動作 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_基本動作 = New 施設版.MyR4_ICF変化チェック()
        Me.MyR4_ICF_LevelSelect1 = New 施設版.MyR4_ICF_LevelSelect()
        Me.txt2_基本動作 = New 施設版.TransTextbox()
        Me.gb1_医療 = New System.Windows.Forms.GroupBox()
        Me.MyR4_ICF変化チェック_医療 = New 施設版.MyR4_ICF変化チェック()
        Me.txt1_医療 = New 施設版.TransTextbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MyDate1 = New 施設版.MyDate()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.rb月後の状態 = New System.Windows.Forms.RadioButton()
        Me.rb入所時 = New System.Windows.Forms.RadioButton()
        Me.gb特記事項 = New System.Windows.Forms.GroupBox()
        Me.txt特記事項 = New 施設版.TransTextbox()
        Me.gb早期訪問 = New System.Windows.Forms.GroupBox()
        Me.txt早期訪問 = New 施設版.TransTextbox()
        Me.btn前回より複写 = New System.Windows.Forms.Button()
        Me.btn適性より複写 = New System.Windows.Forms.Button()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbID.SuspendLayout()
        Me.gb要介護度.SuspendLayout()
        Me.gb_8c.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_8b.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_8a.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb6b_便意.SuspendLayout()
        Me.gbその他の行動障害.SuspendLayout()
        Me.gb入浴手段.SuspendLayout()
        Me.gb排泄形態.SuspendLayout()
        Me.gb入浴動作.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb食形態.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.gb6b_尿意.SuspendLayout()
        Me.gb行動障害B.SuspendLayout()
        Me.gb6a_排泄動作.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb5b_食事.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb移動手段.SuspendLayout()
        Me.gb5a_食事.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb4c_精神活動.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb行動障害A.SuspendLayout()
        Me.gb3_歩行移動.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb4b_コミュニケーション.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb4a_オリエンテーション.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb2_基本動作.SuspendLayout()
        CType(Me.MyR4_ICF_LevelSelect1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1_医療.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb特記事項.SuspendLayout()
        Me.gb早期訪問.SuspendLayout()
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
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Items.AddRange(New Object() {"ID000001"})
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(766, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(218, 20)
        Me.cmbアセスメント作成日.TabIndex = 5
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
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
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(214, 143)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 498)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.gbID)
        Me.Panel2.Controls.Add(Me.gb要介護度)
        Me.Panel2.Controls.Add(Me.gb_8c)
        Me.Panel2.Controls.Add(Me.gb_8b)
        Me.Panel2.Controls.Add(Me.gb_8a)
        Me.Panel2.Controls.Add(Me.gb6b_便意)
        Me.Panel2.Controls.Add(Me.gbその他の行動障害)
        Me.Panel2.Controls.Add(Me.gb入浴手段)
        Me.Panel2.Controls.Add(Me.gb排泄形態)
        Me.Panel2.Controls.Add(Me.gb入浴動作)
        Me.Panel2.Controls.Add(Me.gb食形態)
        Me.Panel2.Controls.Add(Me.gb6b_尿意)
        Me.Panel2.Controls.Add(Me.gb行動障害B)
        Me.Panel2.Controls.Add(Me.gb6a_排泄動作)
        Me.Panel2.Controls.Add(Me.gb5b_食事)
        Me.Panel2.Controls.Add(Me.gb移動手段)
        Me.Panel2.Controls.Add(Me.gb5a_食事)
        Me.Panel2.Controls.Add(Me.gb4c_精神活動)
        Me.Panel2.Controls.Add(Me.gb行動障害A)
        Me.Panel2.Controls.Add(Me.gb3_歩行移動)
        Me.Panel2.Controls.Add(Me.gb4b_コミュニケーション)
        Me.Panel2.Controls.Add(Me.gb4a_オリエンテーション)
        Me.Panel2.Controls.Add(Me.gb2_基本動作)
        Me.Panel2.Controls.Add(Me.gb1_医療)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.gb特記事項)
        Me.Panel2.Controls.Add(Me.gb早期訪問)
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(738, 3080)
        Me.Panel2.TabIndex = 0
        '
        'gbID
        '
        Me.gbID.Controls.Add(Me.Label8)
        Me.gbID.Controls.Add(Me.Label7)
        Me.gbID.Location = New System.Drawing.Point(477, 14)
        Me.gbID.Name = "gbID"
        Me.gbID.Size = New System.Drawing.Size(175, 46)
        Me.gbID.TabIndex = 152
        Me.gbID.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "ID："
        '
        'gb要介護度
        '
        Me.gb要介護度.Controls.Add(Me.ComboBox3)
        Me.gb要介護度.Controls.Add(Me.Label5)
        Me.gb要介護度.Controls.Add(Me.ComboBox4)
        Me.gb要介護度.Controls.Add(Me.ComboBox2)
        Me.gb要介護度.Controls.Add(Me.Label6)
        Me.gb要介護度.Controls.Add(Me.Label4)
        Me.gb要介護度.Location = New System.Drawing.Point(6, 66)
        Me.gb要介護度.Name = "gb要介護度"
        Me.gb要介護度.Size = New System.Drawing.Size(646, 46)
        Me.gb要介護度.TabIndex = 151
        Me.gb要介護度.TabStop = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(84, 16)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(91, 20)
        Me.ComboBox3.TabIndex = 15
        Me.ComboBox3.Tag = "要介護度,varchar,50"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "要介護度"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(369, 16)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(67, 20)
        Me.ComboBox4.TabIndex = 12
        Me.ComboBox4.Tag = "障害老人自立度,varchar,50"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(555, 16)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(68, 20)
        Me.ComboBox2.TabIndex = 13
        Me.ComboBox2.Tag = "認知症自立度,varchar,50"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(273, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "障害老人自立度"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(469, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "認知症自立度"
        '
        'gb_8c
        '
        Me.gb_8c.Controls.Add(Me.MyR4_ICF変化チェック_衣服)
        Me.gb_8c.Controls.Add(Me.MyR4_ICF_LevelSelect12)
        Me.gb_8c.Controls.Add(Me.txt8_c)
        Me.gb_8c.Location = New System.Drawing.Point(6, 2805)
        Me.gb_8c.Name = "gb_8c"
        Me.gb_8c.Size = New System.Drawing.Size(650, 161)
        Me.gb_8c.TabIndex = 139
        Me.gb_8c.TabStop = False
        Me.gb_8c.Text = "８　整容　ｃ衣服"
        '
        'MyR4_ICF変化チェック_衣服
        '
        Me.MyR4_ICF変化チェック_衣服.Location = New System.Drawing.Point(12, 121)
        Me.MyR4_ICF変化チェック_衣服.Name = "MyR4_ICF変化チェック_衣服"
        Me.MyR4_ICF変化チェック_衣服.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_衣服.TabIndex = 6
        '
        'MyR4_ICF_LevelSelect12
        '
        Me.MyR4_ICF_LevelSelect12._スケール = 11
        Me.MyR4_ICF_LevelSelect12._レベル = 0
        Me.MyR4_ICF_LevelSelect12.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect12.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect12.Location = New System.Drawing.Point(12, 20)
        Me.MyR4_ICF_LevelSelect12.Name = "MyR4_ICF_LevelSelect12"
        Me.MyR4_ICF_LevelSelect12.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect12.TabIndex = 5
        Me.MyR4_ICF_LevelSelect12.TabStop = False
        '
        'txt8_c
        '
        Me.txt8_c._BackColor = System.Drawing.SystemColors.Window
        Me.txt8_c._MyText = ""
        Me.txt8_c._ReadOnly = False
        Me.txt8_c.Location = New System.Drawing.Point(121, 18)
        Me.txt8_c.MaxLength = 32767
        Me.txt8_c.Name = "txt8_c"
        Me.txt8_c.Size = New System.Drawing.Size(515, 108)
        Me.txt8_c.TabIndex = 0
        Me.txt8_c.Tag = "衣服,varchar"
        Me.txt8_c.入力行数 = 2
        Me.txt8_c.行数 = 8
        '
        'gb_8b
        '
        Me.gb_8b.Controls.Add(Me.MyR4_ICF変化チェック_整容)
        Me.gb_8b.Controls.Add(Me.MyR4_ICF_LevelSelect11)
        Me.gb_8b.Controls.Add(Me.txt8_b)
        Me.gb_8b.Location = New System.Drawing.Point(6, 2636)
        Me.gb_8b.Name = "gb_8b"
        Me.gb_8b.Size = New System.Drawing.Size(651, 161)
        Me.gb_8b.TabIndex = 138
        Me.gb_8b.TabStop = False
        Me.gb_8b.Text = "８　整容　ｂ整容"
        '
        'MyR4_ICF変化チェック_整容
        '
        Me.MyR4_ICF変化チェック_整容.Location = New System.Drawing.Point(11, 123)
        Me.MyR4_ICF変化チェック_整容.Name = "MyR4_ICF変化チェック_整容"
        Me.MyR4_ICF変化チェック_整容.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_整容.TabIndex = 6
        '
        'MyR4_ICF_LevelSelect11
        '
        Me.MyR4_ICF_LevelSelect11._スケール = 10
        Me.MyR4_ICF_LevelSelect11._レベル = 0
        Me.MyR4_ICF_LevelSelect11.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect11.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect11.Location = New System.Drawing.Point(12, 20)
        Me.MyR4_ICF_LevelSelect11.Name = "MyR4_ICF_LevelSelect11"
        Me.MyR4_ICF_LevelSelect11.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect11.TabIndex = 5
        Me.MyR4_ICF_LevelSelect11.TabStop = False
        '
        'txt8_b
        '
        Me.txt8_b._BackColor = System.Drawing.SystemColors.Window
        Me.txt8_b._MyText = ""
        Me.txt8_b._ReadOnly = False
        Me.txt8_b.Location = New System.Drawing.Point(123, 18)
        Me.txt8_b.MaxLength = 32767
        Me.txt8_b.Name = "txt8_b"
        Me.txt8_b.Size = New System.Drawing.Size(515, 108)
        Me.txt8_b.TabIndex = 0
        Me.txt8_b.Tag = "整容,varchar"
        Me.txt8_b.入力行数 = 2
        Me.txt8_b.行数 = 8
        '
        'gb_8a
        '
        Me.gb_8a.Controls.Add(Me.MyR4_ICF変化チェック_口腔ケア)
        Me.gb_8a.Controls.Add(Me.MyR4_ICF_LevelSelect10)
        Me.gb_8a.Controls.Add(Me.txt8_a)
        Me.gb_8a.Location = New System.Drawing.Point(6, 2470)
        Me.gb_8a.Name = "gb_8a"
        Me.gb_8a.Size = New System.Drawing.Size(650, 157)
        Me.gb_8a.TabIndex = 136
        Me.gb_8a.TabStop = False
        Me.gb_8a.Text = "８　整容　ａ口腔ケア"
        '
        'MyR4_ICF変化チェック_口腔ケア
        '
        Me.MyR4_ICF変化チェック_口腔ケア.Location = New System.Drawing.Point(14, 119)
        Me.MyR4_ICF変化チェック_口腔ケア.Name = "MyR4_ICF変化チェック_口腔ケア"
        Me.MyR4_ICF変化チェック_口腔ケア.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_口腔ケア.TabIndex = 6
        '
        'MyR4_ICF_LevelSelect10
        '
        Me.MyR4_ICF_LevelSelect10._スケール = 9
        Me.MyR4_ICF_LevelSelect10._レベル = 0
        Me.MyR4_ICF_LevelSelect10.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect10.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect10.Location = New System.Drawing.Point(14, 18)
        Me.MyR4_ICF_LevelSelect10.Name = "MyR4_ICF_LevelSelect10"
        Me.MyR4_ICF_LevelSelect10.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect10.TabIndex = 5
        Me.MyR4_ICF_LevelSelect10.TabStop = False
        '
        'txt8_a
        '
        Me.txt8_a._BackColor = System.Drawing.SystemColors.Window
        Me.txt8_a._MyText = ""
        Me.txt8_a._ReadOnly = False
        Me.txt8_a.Location = New System.Drawing.Point(123, 18)
        Me.txt8_a.MaxLength = 32767
        Me.txt8_a.Name = "txt8_a"
        Me.txt8_a.Size = New System.Drawing.Size(515, 108)
        Me.txt8_a.TabIndex = 0
        Me.txt8_a.Tag = "口腔ケア,varchar"
        Me.txt8_a.入力行数 = 2
        Me.txt8_a.行数 = 8
        '
        'gb6b_便意
        '
        Me.gb6b_便意.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb6b_便意.Controls.Add(Me.txt6b_便意)
        Me.gb6b_便意.Location = New System.Drawing.Point(6, 2167)
        Me.gb6b_便意.Name = "gb6b_便意"
        Me.gb6b_便意.Size = New System.Drawing.Size(646, 45)
        Me.gb6b_便意.TabIndex = 146
        Me.gb6b_便意.TabStop = False
        Me.gb6b_便意.Text = "６c　便意"
        '
        'txt6b_便意
        '
        Me.txt6b_便意._BackColor = System.Drawing.SystemColors.Window
        Me.txt6b_便意._MyText = ""
        Me.txt6b_便意._ReadOnly = False
        Me.txt6b_便意.Location = New System.Drawing.Point(7, 15)
        Me.txt6b_便意.MaxLength = 32767
        Me.txt6b_便意.Name = "txt6b_便意"
        Me.txt6b_便意.Size = New System.Drawing.Size(633, 24)
        Me.txt6b_便意.TabIndex = 0
        Me.txt6b_便意.Tag = "便意,varchar"
        Me.txt6b_便意.入力行数 = 2
        Me.txt6b_便意.行数 = 1
        '
        'gbその他の行動障害
        '
        Me.gbその他の行動障害.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbその他の行動障害.Controls.Add(Me.txtその他の行動障害)
        Me.gbその他の行動障害.Location = New System.Drawing.Point(6, 1360)
        Me.gbその他の行動障害.Name = "gbその他の行動障害"
        Me.gbその他の行動障害.Size = New System.Drawing.Size(647, 45)
        Me.gbその他の行動障害.TabIndex = 150
        Me.gbその他の行動障害.TabStop = False
        Me.gbその他の行動障害.Text = "４ｄ　認知機能　その他の周辺症状"
        '
        'txtその他の行動障害
        '
        Me.txtその他の行動障害._BackColor = System.Drawing.SystemColors.Window
        Me.txtその他の行動障害._MyText = ""
        Me.txtその他の行動障害._ReadOnly = False
        Me.txtその他の行動障害.Location = New System.Drawing.Point(7, 15)
        Me.txtその他の行動障害.MaxLength = 32767
        Me.txtその他の行動障害.Name = "txtその他の行動障害"
        Me.txtその他の行動障害.Size = New System.Drawing.Size(633, 24)
        Me.txtその他の行動障害.TabIndex = 0
        Me.txtその他の行動障害.Tag = "その他の行動障害,varchar"
        Me.txtその他の行動障害.入力行数 = 2
        Me.txtその他の行動障害.行数 = 1
        '
        'gb入浴手段
        '
        Me.gb入浴手段.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb入浴手段.Controls.Add(Me.CheckBox25)
        Me.gb入浴手段.Controls.Add(Me.CheckBox26)
        Me.gb入浴手段.Controls.Add(Me.CheckBox27)
        Me.gb入浴手段.Controls.Add(Me.CheckBox28)
        Me.gb入浴手段.Controls.Add(Me.txt入浴手段)
        Me.gb入浴手段.Location = New System.Drawing.Point(6, 2389)
        Me.gb入浴手段.Name = "gb入浴手段"
        Me.gb入浴手段.Size = New System.Drawing.Size(646, 74)
        Me.gb入浴手段.TabIndex = 142
        Me.gb入浴手段.TabStop = False
        Me.gb入浴手段.Text = "７ｂ　入浴手段"
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(347, 18)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox25.TabIndex = 8
        Me.CheckBox25.Tag = "入浴手段_4_臥位機械浴,varchar,1"
        Me.CheckBox25.Text = "4.臥位での機械浴（特殊浴）"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(203, 18)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox26.TabIndex = 7
        Me.CheckBox26.Tag = "入浴手段_3_座位機械浴,varchar,1"
        Me.CheckBox26.Text = "3.座っての機械浴"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(108, 18)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox27.TabIndex = 6
        Me.CheckBox27.Tag = "入浴手段_2_介助浴,varchar,1"
        Me.CheckBox27.Text = "2.介助浴"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(14, 18)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox28.TabIndex = 5
        Me.CheckBox28.Tag = "入浴手段_1_一般浴,varchar,1"
        Me.CheckBox28.Text = "1.一般浴"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'txt入浴手段
        '
        Me.txt入浴手段._BackColor = System.Drawing.SystemColors.Window
        Me.txt入浴手段._MyText = ""
        Me.txt入浴手段._ReadOnly = False
        Me.txt入浴手段.Location = New System.Drawing.Point(6, 40)
        Me.txt入浴手段.MaxLength = 32767
        Me.txt入浴手段.Name = "txt入浴手段"
        Me.txt入浴手段.Size = New System.Drawing.Size(633, 24)
        Me.txt入浴手段.TabIndex = 0
        Me.txt入浴手段.Tag = "入浴手段,varchar"
        Me.txt入浴手段.入力行数 = 2
        Me.txt入浴手段.行数 = 1
        '
        'gb排泄形態
        '
        Me.gb排泄形態.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb排泄形態.Controls.Add(Me.CheckBox24)
        Me.gb排泄形態.Controls.Add(Me.CheckBox23)
        Me.gb排泄形態.Controls.Add(Me.CheckBox22)
        Me.gb排泄形態.Controls.Add(Me.CheckBox21)
        Me.gb排泄形態.Controls.Add(Me.CheckBox20)
        Me.gb排泄形態.Controls.Add(Me.txt排泄形態)
        Me.gb排泄形態.Location = New System.Drawing.Point(6, 2027)
        Me.gb排泄形態.Name = "gb排泄形態"
        Me.gb排泄形態.Size = New System.Drawing.Size(727, 78)
        Me.gb排泄形態.TabIndex = 148
        Me.gb排泄形態.TabStop = False
        Me.gb排泄形態.Text = "６b　排泄の形態"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(607, 21)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox24.TabIndex = 5
        Me.CheckBox24.Tag = "排泄器具_5_尿意,varchar,1"
        Me.CheckBox24.Text = "5.尿意の意識"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(485, 21)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox23.TabIndex = 4
        Me.CheckBox23.Tag = "排泄器具_4_おむつ,varchar,1"
        Me.CheckBox23.Text = "4.おむつの使用"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(347, 21)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox22.TabIndex = 3
        Me.CheckBox22.Tag = "排泄器具_3_人工肛門,varchar,1"
        Me.CheckBox22.Text = "3.人工肛門の使用"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(185, 21)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox21.TabIndex = 2
        Me.CheckBox21.Tag = "排泄器具_2_尿カテーテル,varchar,1"
        Me.CheckBox21.Text = "2.尿カテーテルの使用"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(14, 21)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox20.TabIndex = 1
        Me.CheckBox20.Tag = "排泄器具_1_ポータブル,varchar,1"
        Me.CheckBox20.Text = "1.ポータブルトイレの利用"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'txt排泄形態
        '
        Me.txt排泄形態._BackColor = System.Drawing.SystemColors.Window
        Me.txt排泄形態._MyText = ""
        Me.txt排泄形態._ReadOnly = False
        Me.txt排泄形態.Location = New System.Drawing.Point(8, 47)
        Me.txt排泄形態.MaxLength = 32767
        Me.txt排泄形態.Name = "txt排泄形態"
        Me.txt排泄形態.Size = New System.Drawing.Size(633, 24)
        Me.txt排泄形態.TabIndex = 0
        Me.txt排泄形態.Tag = "排泄器具,varchar"
        Me.txt排泄形態.入力行数 = 2
        Me.txt排泄形態.行数 = 1
        '
        'gb入浴動作
        '
        Me.gb入浴動作.Controls.Add(Me.MyR4_ICF変化チェック_入浴動作)
        Me.gb入浴動作.Controls.Add(Me.MyR4_ICF_LevelSelect9)
        Me.gb入浴動作.Controls.Add(Me.txt7_入浴動作)
        Me.gb入浴動作.Location = New System.Drawing.Point(6, 2221)
        Me.gb入浴動作.Name = "gb入浴動作"
        Me.gb入浴動作.Size = New System.Drawing.Size(647, 160)
        Me.gb入浴動作.TabIndex = 131
        Me.gb入浴動作.TabStop = False
        Me.gb入浴動作.Text = "７ａ　入浴動作"
        '
        'MyR4_ICF変化チェック_入浴動作
        '
        Me.MyR4_ICF変化チェック_入浴動作.Location = New System.Drawing.Point(12, 120)
        Me.MyR4_ICF変化チェック_入浴動作.Name = "MyR4_ICF変化チェック_入浴動作"
        Me.MyR4_ICF変化チェック_入浴動作.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_入浴動作.TabIndex = 6
        '
        'MyR4_ICF_LevelSelect9
        '
        Me.MyR4_ICF_LevelSelect9._スケール = 8
        Me.MyR4_ICF_LevelSelect9._レベル = 0
        Me.MyR4_ICF_LevelSelect9.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect9.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect9.Location = New System.Drawing.Point(12, 19)
        Me.MyR4_ICF_LevelSelect9.Name = "MyR4_ICF_LevelSelect9"
        Me.MyR4_ICF_LevelSelect9.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect9.TabIndex = 5
        Me.MyR4_ICF_LevelSelect9.TabStop = False
        '
        'txt7_入浴動作
        '
        Me.txt7_入浴動作._BackColor = System.Drawing.SystemColors.Window
        Me.txt7_入浴動作._MyText = ""
        Me.txt7_入浴動作._ReadOnly = False
        Me.txt7_入浴動作.Location = New System.Drawing.Point(123, 18)
        Me.txt7_入浴動作.MaxLength = 32767
        Me.txt7_入浴動作.Name = "txt7_入浴動作"
        Me.txt7_入浴動作.Size = New System.Drawing.Size(515, 108)
        Me.txt7_入浴動作.TabIndex = 0
        Me.txt7_入浴動作.Tag = "入浴動作,varchar"
        Me.txt7_入浴動作.入力行数 = 2
        Me.txt7_入浴動作.行数 = 8
        '
        'gb食形態
        '
        Me.gb食形態.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb食形態.Controls.Add(Me.Panel4)
        Me.gb食形態.Controls.Add(Me.Panel3)
        Me.gb食形態.Controls.Add(Me.Label2)
        Me.gb食形態.Controls.Add(Me.Label1)
        Me.gb食形態.Controls.Add(Me.txt食形態)
        Me.gb食形態.Location = New System.Drawing.Point(6, 1758)
        Me.gb食形態.Name = "gb食形態"
        Me.gb食形態.Size = New System.Drawing.Size(651, 89)
        Me.gb食形態.TabIndex = 143
        Me.gb食形態.TabStop = False
        Me.gb食形態.Text = "５ｃ　食事形態"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton12)
        Me.Panel4.Controls.Add(Me.RadioButton11)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.RadioButton7)
        Me.Panel4.Controls.Add(Me.RadioButton8)
        Me.Panel4.Controls.Add(Me.RadioButton9)
        Me.Panel4.Controls.Add(Me.RadioButton10)
        Me.Panel4.Location = New System.Drawing.Point(50, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(596, 21)
        Me.Panel4.TabIndex = 6
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(144, 2)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton12.TabIndex = 7
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "現在の副食形態,varchar,50,ソフト"
        Me.RadioButton12.Text = "3.ソフト"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(520, 3)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton11.TabIndex = 6
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "現在の副食形態,varchar,50,その他"
        Me.RadioButton11.Text = "7.その他"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(392, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "現在の副食形態,varchar,50,ムースペースト"
        Me.RadioButton2.Text = "6.ムースペースト"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(303, 2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton7.TabIndex = 4
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "現在の副食形態,varchar,50,ミキサー"
        Me.RadioButton7.Text = "5.ミキサー"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(224, 2)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "現在の副食形態,varchar,50,きざみ"
        Me.RadioButton8.Text = "4.きざみ"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(74, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton9.TabIndex = 2
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "現在の副食形態,varchar,50,軟菜"
        Me.RadioButton9.Text = "2.軟菜"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton10.TabIndex = 1
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "現在の副食形態,varchar,50,常菜"
        Me.RadioButton10.Text = "1.常菜"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton6)
        Me.Panel3.Controls.Add(Me.RadioButton5)
        Me.Panel3.Controls.Add(Me.RadioButton4)
        Me.Panel3.Controls.Add(Me.RadioButton3)
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Location = New System.Drawing.Point(50, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(518, 21)
        Me.Panel3.TabIndex = 5
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(353, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "現在の主食形態,varchar,50,その他"
        Me.RadioButton6.Text = "5.その他"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(224, 2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "現在の主食形態,varchar,50,七分粥"
        Me.RadioButton5.Text = "4.七分粥 - 重湯"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(144, 2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "現在の主食形態,varchar,50,全粥"
        Me.RadioButton4.Text = "3.全粥"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(74, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "現在の主食形態,varchar,50,軟飯"
        Me.RadioButton3.Text = "2.軟飯"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "現在の主食形態,varchar,50,米飯"
        Me.RadioButton1.Text = "1.米飯"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "副食"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "主食"
        '
        'txt食形態
        '
        Me.txt食形態._BackColor = System.Drawing.SystemColors.Window
        Me.txt食形態._MyText = ""
        Me.txt食形態._ReadOnly = False
        Me.txt食形態.Location = New System.Drawing.Point(6, 58)
        Me.txt食形態.MaxLength = 32767
        Me.txt食形態.Name = "txt食形態"
        Me.txt食形態.Size = New System.Drawing.Size(634, 24)
        Me.txt食形態.TabIndex = 0
        Me.txt食形態.Tag = "食事形態,varchar"
        Me.txt食形態.入力行数 = 2
        Me.txt食形態.行数 = 1
        '
        'gb6b_尿意
        '
        Me.gb6b_尿意.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb6b_尿意.Controls.Add(Me.txt6b_尿意)
        Me.gb6b_尿意.Location = New System.Drawing.Point(6, 2113)
        Me.gb6b_尿意.Name = "gb6b_尿意"
        Me.gb6b_尿意.Size = New System.Drawing.Size(646, 45)
        Me.gb6b_尿意.TabIndex = 145
        Me.gb6b_尿意.TabStop = False
        Me.gb6b_尿意.Text = "６c　尿意"
        '
        'txt6b_尿意
        '
        Me.txt6b_尿意._BackColor = System.Drawing.SystemColors.Window
        Me.txt6b_尿意._MyText = ""
        Me.txt6b_尿意._ReadOnly = False
        Me.txt6b_尿意.Location = New System.Drawing.Point(7, 15)
        Me.txt6b_尿意.MaxLength = 32767
        Me.txt6b_尿意.Name = "txt6b_尿意"
        Me.txt6b_尿意.Size = New System.Drawing.Size(633, 24)
        Me.txt6b_尿意.TabIndex = 0
        Me.txt6b_尿意.Tag = "尿意,varchar"
        Me.txt6b_尿意.入力行数 = 2
        Me.txt6b_尿意.行数 = 1
        '
        'gb行動障害B
        '
        Me.gb行動障害B.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb行動障害B.Controls.Add(Me.CheckBox14)
        Me.gb行動障害B.Controls.Add(Me.CheckBox15)
        Me.gb行動障害B.Controls.Add(Me.CheckBox16)
        Me.gb行動障害B.Controls.Add(Me.CheckBox17)
        Me.gb行動障害B.Controls.Add(Me.CheckBox18)
        Me.gb行動障害B.Controls.Add(Me.CheckBox19)
        Me.gb行動障害B.Controls.Add(Me.txt行動障害B)
        Me.gb行動障害B.Location = New System.Drawing.Point(7, 1248)
        Me.gb行動障害B.Name = "gb行動障害B"
        Me.gb行動障害B.Size = New System.Drawing.Size(646, 102)
        Me.gb行動障害B.TabIndex = 149
        Me.gb行動障害B.TabStop = False
        Me.gb行動障害B.Text = "４ｄ　認知機能　周辺症状B群"
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(432, 45)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox14.TabIndex = 12
        Me.CheckBox14.Tag = "行動障害B_6_尿失禁,varchar,1"
        Me.CheckBox14.Text = "尿失禁する"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(212, 45)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox15.TabIndex = 11
        Me.CheckBox15.Tag = "行動障害B_5_繰り返し,varchar,1"
        Me.CheckBox15.Text = "同じことを何度も聞く"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(12, 45)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox16.TabIndex = 10
        Me.CheckBox16.Tag = "行動障害B_4_昼寝,varchar,1"
        Me.CheckBox16.Text = "昼間、寝てばかりいる"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(432, 23)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(204, 16)
        Me.CheckBox17.TabIndex = 9
        Me.CheckBox17.Tag = "行動障害B_3_徘徊,varchar,1"
        Me.CheckBox17.Text = "日中屋外や屋内をうろつきまわる"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(212, 23)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox18.TabIndex = 8
        Me.CheckBox18.Tag = "行動障害B_2_タンス,varchar,1"
        Me.CheckBox18.Text = "タンスの中身を全部出す"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(12, 23)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox19.TabIndex = 7
        Me.CheckBox19.Tag = "行動障害B_1_食べ過ぎ,varchar,1"
        Me.CheckBox19.Text = "食べ過ぎる"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'txt行動障害B
        '
        Me.txt行動障害B._BackColor = System.Drawing.SystemColors.Window
        Me.txt行動障害B._MyText = ""
        Me.txt行動障害B._ReadOnly = False
        Me.txt行動障害B.Location = New System.Drawing.Point(6, 71)
        Me.txt行動障害B.MaxLength = 32767
        Me.txt行動障害B.Name = "txt行動障害B"
        Me.txt行動障害B.Size = New System.Drawing.Size(633, 24)
        Me.txt行動障害B.TabIndex = 0
        Me.txt行動障害B.Tag = "行動障害B,varchar"
        Me.txt行動障害B.入力行数 = 2
        Me.txt行動障害B.行数 = 1
        '
        'gb6a_排泄動作
        '
        Me.gb6a_排泄動作.Controls.Add(Me.MyR4_ICF変化チェック_排泄動作)
        Me.gb6a_排泄動作.Controls.Add(Me.MyR4_ICF_LevelSelect8)
        Me.gb6a_排泄動作.Controls.Add(Me.txt6a_排泄動作)
        Me.gb6a_排泄動作.Location = New System.Drawing.Point(6, 1860)
        Me.gb6a_排泄動作.Name = "gb6a_排泄動作"
        Me.gb6a_排泄動作.Size = New System.Drawing.Size(650, 158)
        Me.gb6a_排泄動作.TabIndex = 132
        Me.gb6a_排泄動作.TabStop = False
        Me.gb6a_排泄動作.Text = "６a　排泄動作"
        '
        'MyR4_ICF変化チェック_排泄動作
        '
        Me.MyR4_ICF変化チェック_排泄動作.Location = New System.Drawing.Point(14, 120)
        Me.MyR4_ICF変化チェック_排泄動作.Name = "MyR4_ICF変化チェック_排泄動作"
        Me.MyR4_ICF変化チェック_排泄動作.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_排泄動作.TabIndex = 6
        '
        'MyR4_ICF_LevelSelect8
        '
        Me.MyR4_ICF_LevelSelect8._スケール = 7
        Me.MyR4_ICF_LevelSelect8._レベル = 0
        Me.MyR4_ICF_LevelSelect8.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect8.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect8.Location = New System.Drawing.Point(14, 18)
        Me.MyR4_ICF_LevelSelect8.Name = "MyR4_ICF_LevelSelect8"
        Me.MyR4_ICF_LevelSelect8.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect8.TabIndex = 5
        Me.MyR4_ICF_LevelSelect8.TabStop = False
        '
        'txt6a_排泄動作
        '
        Me.txt6a_排泄動作._BackColor = System.Drawing.SystemColors.Window
        Me.txt6a_排泄動作._MyText = ""
        Me.txt6a_排泄動作._ReadOnly = False
        Me.txt6a_排泄動作.Location = New System.Drawing.Point(121, 18)
        Me.txt6a_排泄動作.MaxLength = 32767
        Me.txt6a_排泄動作.Name = "txt6a_排泄動作"
        Me.txt6a_排泄動作.Size = New System.Drawing.Size(516, 108)
        Me.txt6a_排泄動作.TabIndex = 0
        Me.txt6a_排泄動作.Tag = "排泄動作,varchar"
        Me.txt6a_排泄動作.入力行数 = 2
        Me.txt6a_排泄動作.行数 = 8
        '
        'gb5b_食事
        '
        Me.gb5b_食事.Controls.Add(Me.MyR4_ICF変化チェック_食事動作)
        Me.gb5b_食事.Controls.Add(Me.MyR4_ICF_LevelSelect7)
        Me.gb5b_食事.Controls.Add(Me.txt5b_食事)
        Me.gb5b_食事.Location = New System.Drawing.Point(6, 1588)
        Me.gb5b_食事.Name = "gb5b_食事"
        Me.gb5b_食事.Size = New System.Drawing.Size(647, 158)
        Me.gb5b_食事.TabIndex = 134
        Me.gb5b_食事.TabStop = False
        Me.gb5b_食事.Text = "５b　食事動作"
        '
        'MyR4_ICF変化チェック_食事動作
        '
        Me.MyR4_ICF変化チェック_食事動作.Location = New System.Drawing.Point(15, 120)
        Me.MyR4_ICF変化チェック_食事動作.Name = "MyR4_ICF変化チェック_食事動作"
        Me.MyR4_ICF変化チェック_食事動作.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_食事動作.TabIndex = 6
        '
        'MyR4_ICF_LevelSelect7
        '
        Me.MyR4_ICF_LevelSelect7._スケール = 6
        Me.MyR4_ICF_LevelSelect7._レベル = 0
        Me.MyR4_ICF_LevelSelect7.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect7.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect7.Location = New System.Drawing.Point(14, 18)
        Me.MyR4_ICF_LevelSelect7.Name = "MyR4_ICF_LevelSelect7"
        Me.MyR4_ICF_LevelSelect7.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect7.TabIndex = 5
        Me.MyR4_ICF_LevelSelect7.TabStop = False
        '
        'txt5b_食事
        '
        Me.txt5b_食事._BackColor = System.Drawing.SystemColors.Window
        Me.txt5b_食事._MyText = ""
        Me.txt5b_食事._ReadOnly = False
        Me.txt5b_食事.Location = New System.Drawing.Point(120, 18)
        Me.txt5b_食事.MaxLength = 32767
        Me.txt5b_食事.Name = "txt5b_食事"
        Me.txt5b_食事.Size = New System.Drawing.Size(515, 108)
        Me.txt5b_食事.TabIndex = 0
        Me.txt5b_食事.Tag = "食事動作介助,varchar"
        Me.txt5b_食事.入力行数 = 2
        Me.txt5b_食事.行数 = 8
        '
        'gb移動手段
        '
        Me.gb移動手段.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb移動手段.Controls.Add(Me.CheckBox7)
        Me.gb移動手段.Controls.Add(Me.CheckBox6)
        Me.gb移動手段.Controls.Add(Me.CheckBox4)
        Me.gb移動手段.Controls.Add(Me.CheckBox5)
        Me.gb移動手段.Controls.Add(Me.CheckBox3)
        Me.gb移動手段.Controls.Add(Me.CheckBox2)
        Me.gb移動手段.Controls.Add(Me.CheckBox1)
        Me.gb移動手段.Controls.Add(Me.txt移動装具)
        Me.gb移動手段.Location = New System.Drawing.Point(6, 510)
        Me.gb移動手段.Name = "gb移動手段"
        Me.gb移動手段.Size = New System.Drawing.Size(727, 122)
        Me.gb移動手段.TabIndex = 144
        Me.gb移動手段.TabStop = False
        Me.gb移動手段.Text = "3ｂ　移動手段"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(10, 65)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox7.TabIndex = 7
        Me.CheckBox7.Tag = "移動装具_7_介助,varchar,1"
        Me.CheckBox7.Text = "7.介助者や付き添いの必要"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(438, 43)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(204, 16)
        Me.CheckBox6.TabIndex = 6
        Me.CheckBox6.Tag = "移動装具_6_リクライニング,varchar,1"
        Me.CheckBox6.Text = "6.リクライニング式車椅子の利用"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(270, 43)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox4.TabIndex = 5
        Me.CheckBox4.Tag = "移動装具_5_車椅子,varchar,1"
        Me.CheckBox4.Text = "5.車椅子の利用"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(10, 43)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(252, 16)
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.Tag = "移動装具_4_しがみつき,varchar,1"
        Me.CheckBox5.Text = "4.しがみつき歩行器の利用(サークル歩行)"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(438, 21)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(276, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Tag = "移動装具_3_歩行器,varchar,1"
        Me.CheckBox3.Text = "3.歩行器（ウォーカー、シニアカー等）の利用"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(270, 21)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Tag = "移動装具_2_器具,varchar,1"
        Me.CheckBox2.Text = "2.器具（短下肢装具等）"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 21)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Tag = "移動装具_1_T字杖,varchar,1"
        Me.CheckBox1.Text = "1.Ｔ字杖の利用"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txt移動装具
        '
        Me.txt移動装具._BackColor = System.Drawing.SystemColors.Window
        Me.txt移動装具._MyText = ""
        Me.txt移動装具._ReadOnly = False
        Me.txt移動装具.Location = New System.Drawing.Point(6, 88)
        Me.txt移動装具.MaxLength = 32767
        Me.txt移動装具.Name = "txt移動装具"
        Me.txt移動装具.Size = New System.Drawing.Size(634, 24)
        Me.txt移動装具.TabIndex = 0
        Me.txt移動装具.Tag = "移動に用いる装具,varchar"
        Me.txt移動装具.入力行数 = 2
        Me.txt移動装具.行数 = 1
        '
        'gb5a_食事
        '
        Me.gb5a_食事.Controls.Add(Me.MyR4_ICF変化チェック_嚥下機能)
        Me.gb5a_食事.Controls.Add(Me.MyR4_ICF_LevelSelect6)
        Me.gb5a_食事.Controls.Add(Me.txt5a_食事)
        Me.gb5a_食事.Location = New System.Drawing.Point(6, 1417)
        Me.gb5a_食事.Name = "gb5a_食事"
        Me.gb5a_食事.Size = New System.Drawing.Size(646, 159)
        Me.gb5a_食事.TabIndex = 133
        Me.gb5a_食事.TabStop = False
        Me.gb5a_食事.Text = "５a　嚥下機能"
        '
        'MyR4_ICF変化チェック_嚥下機能
        '
        Me.MyR4_ICF変化チェック_嚥下機能.Location = New System.Drawing.Point(14, 120)
        Me.MyR4_ICF変化チェック_嚥下機能.Name = "MyR4_ICF変化チェック_嚥下機能"
        Me.MyR4_ICF変化チェック_嚥下機能.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_嚥下機能.TabIndex = 5
        '
        'MyR4_ICF_LevelSelect6
        '
        Me.MyR4_ICF_LevelSelect6._スケール = 5
        Me.MyR4_ICF_LevelSelect6._レベル = 0
        Me.MyR4_ICF_LevelSelect6.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect6.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect6.Location = New System.Drawing.Point(14, 18)
        Me.MyR4_ICF_LevelSelect6.Name = "MyR4_ICF_LevelSelect6"
        Me.MyR4_ICF_LevelSelect6.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect6.TabIndex = 4
        Me.MyR4_ICF_LevelSelect6.TabStop = False
        '
        'txt5a_食事
        '
        Me.txt5a_食事._BackColor = System.Drawing.SystemColors.Window
        Me.txt5a_食事._MyText = ""
        Me.txt5a_食事._ReadOnly = False
        Me.txt5a_食事.Location = New System.Drawing.Point(121, 18)
        Me.txt5a_食事.MaxLength = 32767
        Me.txt5a_食事.Name = "txt5a_食事"
        Me.txt5a_食事.Size = New System.Drawing.Size(515, 108)
        Me.txt5a_食事.TabIndex = 0
        Me.txt5a_食事.Tag = "食事嚥下機能,varchar"
        Me.txt5a_食事.入力行数 = 2
        Me.txt5a_食事.行数 = 8
        '
        'gb4c_精神活動
        '
        Me.gb4c_精神活動.Controls.Add(Me.MyR4_ICF変化チェック_精神活動)
        Me.gb4c_精神活動.Controls.Add(Me.MyR4_ICF_LevelSelect5)
        Me.gb4c_精神活動.Controls.Add(Me.txt4c_精神活動)
        Me.gb4c_精神活動.Location = New System.Drawing.Point(6, 971)
        Me.gb4c_精神活動.Name = "gb4c_精神活動"
        Me.gb4c_精神活動.Size = New System.Drawing.Size(647, 156)
        Me.gb4c_精神活動.TabIndex = 147
        Me.gb4c_精神活動.TabStop = False
        Me.gb4c_精神活動.Text = "４ｃ　認知機能　精神活動"
        '
        'MyR4_ICF変化チェック_精神活動
        '
        Me.MyR4_ICF変化チェック_精神活動.Location = New System.Drawing.Point(14, 119)
        Me.MyR4_ICF変化チェック_精神活動.Name = "MyR4_ICF変化チェック_精神活動"
        Me.MyR4_ICF変化チェック_精神活動.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_精神活動.TabIndex = 5
        '
        'MyR4_ICF_LevelSelect5
        '
        Me.MyR4_ICF_LevelSelect5._スケール = 4
        Me.MyR4_ICF_LevelSelect5._レベル = 0
        Me.MyR4_ICF_LevelSelect5.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect5.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect5.Location = New System.Drawing.Point(14, 18)
        Me.MyR4_ICF_LevelSelect5.Name = "MyR4_ICF_LevelSelect5"
        Me.MyR4_ICF_LevelSelect5.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect5.TabIndex = 3
        Me.MyR4_ICF_LevelSelect5.TabStop = False
        '
        'txt4c_精神活動
        '
        Me.txt4c_精神活動._BackColor = System.Drawing.SystemColors.Window
        Me.txt4c_精神活動._MyText = ""
        Me.txt4c_精神活動._ReadOnly = False
        Me.txt4c_精神活動.Location = New System.Drawing.Point(121, 18)
        Me.txt4c_精神活動.MaxLength = 32767
        Me.txt4c_精神活動.Name = "txt4c_精神活動"
        Me.txt4c_精神活動.Size = New System.Drawing.Size(516, 108)
        Me.txt4c_精神活動.TabIndex = 0
        Me.txt4c_精神活動.Tag = "精神活動,varchar"
        Me.txt4c_精神活動.入力行数 = 2
        Me.txt4c_精神活動.行数 = 8
        '
        'gb行動障害A
        '
        Me.gb行動障害A.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb行動障害A.Controls.Add(Me.CheckBox12)
        Me.gb行動障害A.Controls.Add(Me.CheckBox13)
        Me.gb行動障害A.Controls.Add(Me.CheckBox11)
        Me.gb行動障害A.Controls.Add(Me.CheckBox10)
        Me.gb行動障害A.Controls.Add(Me.CheckBox9)
        Me.gb行動障害A.Controls.Add(Me.CheckBox8)
        Me.gb行動障害A.Controls.Add(Me.txt行動障害A)
        Me.gb行動障害A.Location = New System.Drawing.Point(6, 1137)
        Me.gb行動障害A.Name = "gb行動障害A"
        Me.gb行動障害A.Size = New System.Drawing.Size(646, 101)
        Me.gb行動障害A.TabIndex = 141
        Me.gb行動障害A.TabStop = False
        Me.gb行動障害A.Text = "４ｄ　認知機能　周辺症状A群"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(432, 45)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox12.TabIndex = 6
        Me.CheckBox12.Tag = "行動障害A_6_物投げ,varchar,1"
        Me.CheckBox12.Text = "物を投げる"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(212, 45)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox13.TabIndex = 5
        Me.CheckBox13.Tag = "行動障害A_5_破壊,varchar,1"
        Me.CheckBox13.Text = "衣類や器物を破壊する"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(12, 45)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox11.TabIndex = 4
        Me.CheckBox11.Tag = "行動障害A_4_金切り声,varchar,1"
        Me.CheckBox11.Text = "理由なく金切り声をあげる"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(432, 23)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox10.TabIndex = 3
        Me.CheckBox10.Tag = "行動障害A_3_興奮,varchar,1"
        Me.CheckBox10.Text = "興奮して手足を動かす"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(212, 23)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(192, 16)
        Me.CheckBox9.TabIndex = 2
        Me.CheckBox9.Tag = "行動障害A_2_不安定,varchar,1"
        Me.CheckBox9.Text = "不適切に泣いたり笑ったりする"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(12, 23)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Tag = "行動障害A_1_拒否,varchar,1"
        Me.CheckBox8.Text = "世話を拒否する"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'txt行動障害A
        '
        Me.txt行動障害A._BackColor = System.Drawing.SystemColors.Window
        Me.txt行動障害A._MyText = ""
        Me.txt行動障害A._ReadOnly = False
        Me.txt行動障害A.Location = New System.Drawing.Point(6, 67)
        Me.txt行動障害A.MaxLength = 32767
        Me.txt行動障害A.Name = "txt行動障害A"
        Me.txt行動障害A.Size = New System.Drawing.Size(633, 24)
        Me.txt行動障害A.TabIndex = 0
        Me.txt行動障害A.Tag = "行動障害A,varchar"
        Me.txt行動障害A.入力行数 = 2
        Me.txt行動障害A.行数 = 1
        '
        'gb3_歩行移動
        '
        Me.gb3_歩行移動.Controls.Add(Me.MyR4_ICF変化チェック_歩行移動)
        Me.gb3_歩行移動.Controls.Add(Me.MyR4_ICF_LevelSelect2)
        Me.gb3_歩行移動.Controls.Add(Me.txt3_歩行移動)
        Me.gb3_歩行移動.Location = New System.Drawing.Point(6, 344)
        Me.gb3_歩行移動.Name = "gb3_歩行移動"
        Me.gb3_歩行移動.Size = New System.Drawing.Size(646, 160)
        Me.gb3_歩行移動.TabIndex = 135
        Me.gb3_歩行移動.TabStop = False
        Me.gb3_歩行移動.Text = "３ａ　歩行・移動"
        '
        'MyR4_ICF変化チェック_歩行移動
        '
        Me.MyR4_ICF変化チェック_歩行移動.Location = New System.Drawing.Point(15, 121)
        Me.MyR4_ICF変化チェック_歩行移動.Name = "MyR4_ICF変化チェック_歩行移動"
        Me.MyR4_ICF変化チェック_歩行移動.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_歩行移動.TabIndex = 3
        '
        'MyR4_ICF_LevelSelect2
        '
        Me.MyR4_ICF_LevelSelect2._スケール = 1
        Me.MyR4_ICF_LevelSelect2._レベル = 0
        Me.MyR4_ICF_LevelSelect2.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect2.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect2.Location = New System.Drawing.Point(14, 20)
        Me.MyR4_ICF_LevelSelect2.Name = "MyR4_ICF_LevelSelect2"
        Me.MyR4_ICF_LevelSelect2.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect2.TabIndex = 2
        Me.MyR4_ICF_LevelSelect2.TabStop = False
        '
        'txt3_歩行移動
        '
        Me.txt3_歩行移動._BackColor = System.Drawing.SystemColors.Window
        Me.txt3_歩行移動._MyText = ""
        Me.txt3_歩行移動._ReadOnly = False
        Me.txt3_歩行移動.Location = New System.Drawing.Point(121, 18)
        Me.txt3_歩行移動.MaxLength = 32767
        Me.txt3_歩行移動.Name = "txt3_歩行移動"
        Me.txt3_歩行移動.Size = New System.Drawing.Size(515, 108)
        Me.txt3_歩行移動.TabIndex = 0
        Me.txt3_歩行移動.Tag = "歩行移動,varchar"
        Me.txt3_歩行移動.入力行数 = 2
        Me.txt3_歩行移動.行数 = 8
        '
        'gb4b_コミュニケーション
        '
        Me.gb4b_コミュニケーション.Controls.Add(Me.MyR4_ICF変化チェック_コミュケーション)
        Me.gb4b_コミュニケーション.Controls.Add(Me.MyR4_ICF_LevelSelect4)
        Me.gb4b_コミュニケーション.Controls.Add(Me.txt4b_コミュニケーション)
        Me.gb4b_コミュニケーション.Location = New System.Drawing.Point(6, 803)
        Me.gb4b_コミュニケーション.Name = "gb4b_コミュニケーション"
        Me.gb4b_コミュニケーション.Size = New System.Drawing.Size(646, 158)
        Me.gb4b_コミュニケーション.TabIndex = 137
        Me.gb4b_コミュニケーション.TabStop = False
        Me.gb4b_コミュニケーション.Text = "４ｂ　認知機能　コミュニケーション"
        '
        'MyR4_ICF変化チェック_コミュケーション
        '
        Me.MyR4_ICF変化チェック_コミュケーション.Location = New System.Drawing.Point(15, 120)
        Me.MyR4_ICF変化チェック_コミュケーション.Name = "MyR4_ICF変化チェック_コミュケーション"
        Me.MyR4_ICF変化チェック_コミュケーション.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_コミュケーション.TabIndex = 5
        '
        'MyR4_ICF_LevelSelect4
        '
        Me.MyR4_ICF_LevelSelect4._スケール = 3
        Me.MyR4_ICF_LevelSelect4._レベル = 0
        Me.MyR4_ICF_LevelSelect4.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect4.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect4.Location = New System.Drawing.Point(14, 18)
        Me.MyR4_ICF_LevelSelect4.Name = "MyR4_ICF_LevelSelect4"
        Me.MyR4_ICF_LevelSelect4.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect4.TabIndex = 3
        Me.MyR4_ICF_LevelSelect4.TabStop = False
        '
        'txt4b_コミュニケーション
        '
        Me.txt4b_コミュニケーション._BackColor = System.Drawing.SystemColors.Window
        Me.txt4b_コミュニケーション._MyText = ""
        Me.txt4b_コミュニケーション._ReadOnly = False
        Me.txt4b_コミュニケーション.Location = New System.Drawing.Point(122, 18)
        Me.txt4b_コミュニケーション.MaxLength = 32767
        Me.txt4b_コミュニケーション.Name = "txt4b_コミュニケーション"
        Me.txt4b_コミュニケーション.Size = New System.Drawing.Size(515, 108)
        Me.txt4b_コミュニケーション.TabIndex = 0
        Me.txt4b_コミュニケーション.Tag = "コミュニケーション,varchar"
        Me.txt4b_コミュニケーション.入力行数 = 2
        Me.txt4b_コミュニケーション.行数 = 8
        '
        'gb4a_オリエンテーション
        '
        Me.gb4a_オリエンテーション.Controls.Add(Me.MyR4_ICF変化チェック_オリエンテーション)
        Me.gb4a_オリエンテーション.Controls.Add(Me.MyR4_ICF_LevelSelect3)
        Me.gb4a_オリエンテーション.Controls.Add(Me.txt4a_オリエンテーション)
        Me.gb4a_オリエンテーション.Location = New System.Drawing.Point(6, 638)
        Me.gb4a_オリエンテーション.Name = "gb4a_オリエンテーション"
        Me.gb4a_オリエンテーション.Size = New System.Drawing.Size(646, 159)
        Me.gb4a_オリエンテーション.TabIndex = 130
        Me.gb4a_オリエンテーション.TabStop = False
        Me.gb4a_オリエンテーション.Text = "４ａ　認知機能　オリエンテーション"
        '
        'MyR4_ICF変化チェック_オリエンテーション
        '
        Me.MyR4_ICF変化チェック_オリエンテーション.Location = New System.Drawing.Point(14, 122)
        Me.MyR4_ICF変化チェック_オリエンテーション.Name = "MyR4_ICF変化チェック_オリエンテーション"
        Me.MyR4_ICF変化チェック_オリエンテーション.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_オリエンテーション.TabIndex = 4
        '
        'MyR4_ICF_LevelSelect3
        '
        Me.MyR4_ICF_LevelSelect3._スケール = 2
        Me.MyR4_ICF_LevelSelect3._レベル = 0
        Me.MyR4_ICF_LevelSelect3.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect3.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect3.Location = New System.Drawing.Point(14, 21)
        Me.MyR4_ICF_LevelSelect3.Name = "MyR4_ICF_LevelSelect3"
        Me.MyR4_ICF_LevelSelect3.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect3.TabIndex = 3
        Me.MyR4_ICF_LevelSelect3.TabStop = False
        '
        'txt4a_オリエンテーション
        '
        Me.txt4a_オリエンテーション._BackColor = System.Drawing.SystemColors.Window
        Me.txt4a_オリエンテーション._MyText = ""
        Me.txt4a_オリエンテーション._ReadOnly = False
        Me.txt4a_オリエンテーション.Location = New System.Drawing.Point(121, 19)
        Me.txt4a_オリエンテーション.MaxLength = 32767
        Me.txt4a_オリエンテーション.Name = "txt4a_オリエンテーション"
        Me.txt4a_オリエンテーション.Size = New System.Drawing.Size(514, 108)
        Me.txt4a_オリエンテーション.TabIndex = 0
        Me.txt4a_オリエンテーション.Tag = "オリエンテーション,varchar"
        Me.txt4a_オリエンテーション.入力行数 = 2
        Me.txt4a_オリエンテーション.行数 = 8
        '
        'gb2_基本動作
        '
        Me.gb2_基本動作.Controls.Add(Me.MyR4_ICF変化チェック_基本動作)
        Me.gb2_基本動作.Controls.Add(Me.MyR4_ICF_LevelSelect1)
        Me.gb2_基本動作.Controls.Add(Me.txt2_基本動作)
        Me.gb2_基本動作.Location = New System.Drawing.Point(6, 179)
        Me.gb2_基本動作.Name = "gb2_基本動作"
        Me.gb2_基本動作.Size = New System.Drawing.Size(646, 157)
        Me.gb2_基本動作.TabIndex = 129
        Me.gb2_基本動作.TabStop = False
        Me.gb2_基本動作.Text = "２　基本動作"
        '
        'MyR4_ICF変化チェック_基本動作
        '
        Me.MyR4_ICF変化チェック_基本動作.Location = New System.Drawing.Point(14, 119)
        Me.MyR4_ICF変化チェック_基本動作.Name = "MyR4_ICF変化チェック_基本動作"
        Me.MyR4_ICF変化チェック_基本動作.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_基本動作.TabIndex = 2
        '
        'MyR4_ICF_LevelSelect1
        '
        Me.MyR4_ICF_LevelSelect1._スケール = 0
        Me.MyR4_ICF_LevelSelect1._レベル = 0
        Me.MyR4_ICF_LevelSelect1.BackColor = System.Drawing.Color.White
        Me.MyR4_ICF_LevelSelect1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyR4_ICF_LevelSelect1.Image = My.Resources.Resources.R4_2_5
        Me.MyR4_ICF_LevelSelect1.Location = New System.Drawing.Point(14, 18)
        Me.MyR4_ICF_LevelSelect1.Name = "MyR4_ICF_LevelSelect1"
        Me.MyR4_ICF_LevelSelect1.Size = New System.Drawing.Size(100, 100)
        Me.MyR4_ICF_LevelSelect1.TabIndex = 1
        Me.MyR4_ICF_LevelSelect1.TabStop = False
        '
        'txt2_基本動作
        '
        Me.txt2_基本動作._BackColor = System.Drawing.SystemColors.Window
        Me.txt2_基本動作._MyText = ""
        Me.txt2_基本動作._ReadOnly = False
        Me.txt2_基本動作.Location = New System.Drawing.Point(121, 18)
        Me.txt2_基本動作.MaxLength = 32767
        Me.txt2_基本動作.Name = "txt2_基本動作"
        Me.txt2_基本動作.Size = New System.Drawing.Size(515, 108)
        Me.txt2_基本動作.TabIndex = 0
        Me.txt2_基本動作.Tag = "基本動作,varchar"
        Me.txt2_基本動作.入力行数 = 2
        Me.txt2_基本動作.行数 = 8
        '
        'gb1_医療
        '
        Me.gb1_医療.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb1_医療.Controls.Add(Me.MyR4_ICF変化チェック_医療)
        Me.gb1_医療.Controls.Add(Me.txt1_医療)
        Me.gb1_医療.Location = New System.Drawing.Point(6, 118)
        Me.gb1_医療.Name = "gb1_医療"
        Me.gb1_医療.Size = New System.Drawing.Size(646, 55)
        Me.gb1_医療.TabIndex = 140
        Me.gb1_医療.TabStop = False
        Me.gb1_医療.Text = "１　医療"
        '
        'MyR4_ICF変化チェック_医療
        '
        Me.MyR4_ICF変化チェック_医療.Location = New System.Drawing.Point(14, 16)
        Me.MyR4_ICF変化チェック_医療.Name = "MyR4_ICF変化チェック_医療"
        Me.MyR4_ICF変化チェック_医療.Size = New System.Drawing.Size(100, 33)
        Me.MyR4_ICF変化チェック_医療.TabIndex = 3
        '
        'txt1_医療
        '
        Me.txt1_医療._BackColor = System.Drawing.SystemColors.Window
        Me.txt1_医療._MyText = ""
        Me.txt1_医療._ReadOnly = False
        Me.txt1_医療.Location = New System.Drawing.Point(120, 18)
        Me.txt1_医療.MaxLength = 32767
        Me.txt1_医療.Name = "txt1_医療"
        Me.txt1_医療.Size = New System.Drawing.Size(515, 24)
        Me.txt1_医療.TabIndex = 0
        Me.txt1_医療.Tag = "医療,varchar"
        Me.txt1_医療.入力行数 = 2
        Me.txt1_医療.行数 = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyDate1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(263, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 46)
        Me.GroupBox2.TabIndex = 128
        Me.GroupBox2.TabStop = False
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate1.Location = New System.Drawing.Point(68, 18)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 4
        Me.MyDate1.Tag = "評価日,datetime"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "評価日："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.rb月後の状態)
        Me.GroupBox1.Controls.Add(Me.rb入所時)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 46)
        Me.GroupBox1.TabIndex = 103
        Me.GroupBox1.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ComboBox1.Location = New System.Drawing.Point(113, 17)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(42, 20)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Tag = "入所月数,varchar,2"
        '
        'rb月後の状態
        '
        Me.rb月後の状態.AutoSize = True
        Me.rb月後の状態.Location = New System.Drawing.Point(93, 20)
        Me.rb月後の状態.Name = "rb月後の状態"
        Me.rb月後の状態.Size = New System.Drawing.Size(143, 16)
        Me.rb月後の状態.TabIndex = 1
        Me.rb月後の状態.TabStop = True
        Me.rb月後の状態.Tag = "アセスメント時期,varchar,100,入所後"
        Me.rb月後の状態.Text = "　　　　ヶ月後の状態"
        Me.rb月後の状態.UseVisualStyleBackColor = True
        '
        'rb入所時
        '
        Me.rb入所時.AutoSize = True
        Me.rb入所時.Location = New System.Drawing.Point(14, 20)
        Me.rb入所時.Name = "rb入所時"
        Me.rb入所時.Size = New System.Drawing.Size(59, 16)
        Me.rb入所時.TabIndex = 0
        Me.rb入所時.TabStop = True
        Me.rb入所時.Tag = "アセスメント時期,varchar,100,入所時"
        Me.rb入所時.Text = "入所時"
        Me.rb入所時.UseVisualStyleBackColor = True
        '
        'gb特記事項
        '
        Me.gb特記事項.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb特記事項.Controls.Add(Me.txt特記事項)
        Me.gb特記事項.Location = New System.Drawing.Point(6, 3031)
        Me.gb特記事項.Name = "gb特記事項"
        Me.gb特記事項.Size = New System.Drawing.Size(646, 46)
        Me.gb特記事項.TabIndex = 102
        Me.gb特記事項.TabStop = False
        Me.gb特記事項.Text = "その他特記事項"
        '
        'txt特記事項
        '
        Me.txt特記事項._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記事項._MyText = ""
        Me.txt特記事項._ReadOnly = False
        Me.txt特記事項.Location = New System.Drawing.Point(7, 15)
        Me.txt特記事項.MaxLength = 32767
        Me.txt特記事項.Name = "txt特記事項"
        Me.txt特記事項.Size = New System.Drawing.Size(634, 24)
        Me.txt特記事項.TabIndex = 0
        Me.txt特記事項.Tag = "特記事項,varchar"
        Me.txt特記事項.入力行数 = 2
        Me.txt特記事項.行数 = 1
        '
        'gb早期訪問
        '
        Me.gb早期訪問.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb早期訪問.Controls.Add(Me.txt早期訪問)
        Me.gb早期訪問.Location = New System.Drawing.Point(6, 2976)
        Me.gb早期訪問.Name = "gb早期訪問"
        Me.gb早期訪問.Size = New System.Drawing.Size(646, 48)
        Me.gb早期訪問.TabIndex = 101
        Me.gb早期訪問.TabStop = False
        Me.gb早期訪問.Text = "入所後早期訪問の情報（在宅環境の状況）"
        '
        'txt早期訪問
        '
        Me.txt早期訪問._BackColor = System.Drawing.SystemColors.Window
        Me.txt早期訪問._MyText = ""
        Me.txt早期訪問._ReadOnly = False
        Me.txt早期訪問.Location = New System.Drawing.Point(7, 15)
        Me.txt早期訪問.MaxLength = 32767
        Me.txt早期訪問.Name = "txt早期訪問"
        Me.txt早期訪問.Size = New System.Drawing.Size(633, 24)
        Me.txt早期訪問.TabIndex = 0
        Me.txt早期訪問.Tag = "早期訪問の情報,varchar"
        Me.txt早期訪問.入力行数 = 2
        Me.txt早期訪問.行数 = 1
        '
        'btn前回より複写
        '
        Me.btn前回より複写.Location = New System.Drawing.Point(819, 114)
        Me.btn前回より複写.Name = "btn前回より複写"
        Me.btn前回より複写.Size = New System.Drawing.Size(155, 23)
        Me.btn前回より複写.TabIndex = 105
        Me.btn前回より複写.Text = "前回のアセスメントより複写"
        Me.btn前回より複写.UseVisualStyleBackColor = True
        '
        'btn適性より複写
        '
        Me.btn適性より複写.Location = New System.Drawing.Point(655, 114)
        Me.btn適性より複写.Name = "btn適性より複写"
        Me.btn適性より複写.Size = New System.Drawing.Size(155, 23)
        Me.btn適性より複写.TabIndex = 104
        Me.btn適性より複写.Text = "適性アセスメントより複写"
        Me.btn適性より複写.UseVisualStyleBackColor = True
        '
        'MyR4_verticalPageButtion1
        '
        Me.MyR4_verticalPageButtion1._ボタン状態 = 施設版.MyR4_verticalPageButtion.enIsボタン状態.インテーク
        Me.MyR4_verticalPageButtion1.AutoScroll = True
        Me.MyR4_verticalPageButtion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.MyR4_verticalPageButtion1.Location = New System.Drawing.Point(24, 114)
        Me.MyR4_verticalPageButtion1.Name = "MyR4_verticalPageButtion1"
        Me.MyR4_verticalPageButtion1.Size = New System.Drawing.Size(180, 527)
        Me.MyR4_verticalPageButtion1.TabIndex = 0
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.アセスメント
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
        Me.My利用者パネル1.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(41, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 12)
        Me.Label8.TabIndex = 18
        Me.Label8.Tag = "FK_作成ID_入所前,varchar,50"
        '
        'fR4_6_ICFアセスメント
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn前回より複写)
        Me.Controls.Add(Me.btn適性より複写)
        Me.Controls.Add(Me.MyR4_verticalPageButtion1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fR4_6_ICFアセスメント"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.gbID.ResumeLayout(False)
        Me.gbID.PerformLayout()
        Me.gb要介護度.ResumeLayout(False)
        Me.gb要介護度.PerformLayout()
        Me.gb_8c.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_8b.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_8a.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb6b_便意.ResumeLayout(False)
        Me.gbその他の行動障害.ResumeLayout(False)
        Me.gb入浴手段.ResumeLayout(False)
        Me.gb入浴手段.PerformLayout()
        Me.gb排泄形態.ResumeLayout(False)
        Me.gb排泄形態.PerformLayout()
        Me.gb入浴動作.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb食形態.ResumeLayout(False)
        Me.gb食形態.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.gb6b_尿意.ResumeLayout(False)
        Me.gb行動障害B.ResumeLayout(False)
        Me.gb行動障害B.PerformLayout()
        Me.gb6a_排泄動作.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb5b_食事.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb移動手段.ResumeLayout(False)
        Me.gb移動手段.PerformLayout()
        Me.gb5a_食事.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb4c_精神活動.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb行動障害A.ResumeLayout(False)
        Me.gb行動障害A.PerformLayout()
        Me.gb3_歩行移動.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb4b_コミュニケーション.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb4a_オリエンテーション.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb2_基本動作.ResumeLayout(False)
        CType(Me.MyR4_ICF_LevelSelect1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1_医療.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb特記事項.ResumeLayout(False)
        Me.gb早期訪問.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
