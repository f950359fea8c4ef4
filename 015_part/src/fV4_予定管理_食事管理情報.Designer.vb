Partial Class fV4_予定管理_食事管理情報
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_予定管理_食事管理情報))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.date有効期間_終了 = New MyDate()
        Me.date有効期間_開始 = New MyDate()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo3 = New MyHistoryCombo()
        Me.MyHistoryCombo8 = New MyHistoryCombo()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.pnl療養食加算_回数 = New System.Windows.Forms.Panel()
        Me.cmb療養食加算回数 = New System.Windows.Forms.ComboBox()
        Me.lbl療養食加算_回数 = New System.Windows.Forms.Label()
        Me.lbl療養食加算の根拠 = New System.Windows.Forms.Label()
        Me.lbl療養食の有無 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.MyHistoryCombo7 = New MyHistoryCombo()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton48 = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo5 = New MyHistoryCombo()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo6 = New MyHistoryCombo()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo1 = New MyHistoryCombo()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btn利用者情報から最新の注意事項を取得 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo4 = New MyHistoryCombo()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo2 = New MyHistoryCombo()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.hist都道府県 = New MyHistoryCombo()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.radio請求対象外 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chk食事連絡票表示 = New System.Windows.Forms.CheckBox()
        Me.chk食事箋表示 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lst食事情報一覧 = New MyGradSelectList()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.pic見出し = New System.Windows.Forms.PictureBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.My予定管理_食事管理情報PageButton1 = New My予定管理_食事管理情報PageButton()
        Me.My利用者パネル1 = New My利用者パネル()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.pnl療養食加算_回数.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.pic見出し, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Location = New System.Drawing.Point(29, 131)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(944, 375)
        Me.Panel2.TabIndex = 69
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(5, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(926, 370)
        Me.TabControl1.TabIndex = 240
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.ComboBox5)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.ComboBox6)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.ComboBox7)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.ComboBox8)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.ComboBox9)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(918, 344)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "期間情報"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton51)
        Me.GroupBox11.Controls.Add(Me.RadioButton50)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.Controls.Add(Me.RadioButton49)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Location = New System.Drawing.Point(21, 80)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(382, 34)
        Me.GroupBox11.TabIndex = 227
        Me.GroupBox11.TabStop = False
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.ForeColor = System.Drawing.Color.Black
        Me.RadioButton51.Location = New System.Drawing.Point(187, 13)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton51.TabIndex = 3
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "利用サービス,varchar,50,入所"
        Me.RadioButton51.Text = "入所"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.ForeColor = System.Drawing.Color.Black
        Me.RadioButton50.Location = New System.Drawing.Point(111, 13)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(57, 16)
        Me.RadioButton50.TabIndex = 2
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "利用サービス,varchar,50,ショート"
        Me.RadioButton50.Text = "ショート"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "利用サービス："
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.ForeColor = System.Drawing.Color.Black
        Me.RadioButton49.Location = New System.Drawing.Point(285, 11)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton49.TabIndex = 0
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "利用サービス,varchar,50,通所"
        Me.RadioButton49.Text = "通所(非表示)"
        Me.RadioButton49.UseVisualStyleBackColor = True
        Me.RadioButton49.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox2)
        Me.GroupBox10.Location = New System.Drawing.Point(21, 289)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(150, 43)
        Me.GroupBox10.TabIndex = 229
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "表示・非表示指定"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(22, 18)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox2.TabIndex = 228
        Me.CheckBox2.Tag = "非表示フラグ,varchar,1"
        Me.CheckBox2.Text = "非表示"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.date有効期間_終了)
        Me.GroupBox1.Controls.Add(Me.date有効期間_開始)
        Me.GroupBox1.Controls.Add(Me.中止日付)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(23, 224)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 43)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "期間"
        '
        'ComboBox4
        '
        Me.ComboBox4.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox4.BackColor = System.Drawing.Color.White
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(362, 16)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(79, 20)
        Me.ComboBox4.TabIndex = 204
        Me.ComboBox4.Tag = "期間_終了_食事,varchar,10"
        '
        'ComboBox3
        '
        Me.ComboBox3.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(130, 16)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(79, 20)
        Me.ComboBox3.TabIndex = 203
        Me.ComboBox3.Tag = "期間_開始_食事,varchar,10"
        '
        'date有効期間_終了
        '
        Me.date有効期間_終了._MyIsReadOnly = False
        Me.date有効期間_終了._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期間_終了._MyIsボタン表示 = True
        Me.date有効期間_終了._My日付 = New Date(CType(0, Long))
        Me.date有効期間_終了.BackColor = System.Drawing.Color.White
        Me.date有効期間_終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date有効期間_終了.Location = New System.Drawing.Point(238, 17)
        Me.date有効期間_終了.Name = "date有効期間_終了"
        Me.date有効期間_終了.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_終了.TabIndex = 29
        Me.date有効期間_終了.Tag = "期間_終了_年月日,datetime"
        '
        'date有効期間_開始
        '
        Me.date有効期間_開始._MyIsReadOnly = False
        Me.date有効期間_開始._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期間_開始._MyIsボタン表示 = True
        Me.date有効期間_開始._My日付 = New Date(CType(0, Long))
        Me.date有効期間_開始.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date有効期間_開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date有効期間_開始.Location = New System.Drawing.Point(6, 17)
        Me.date有効期間_開始.Name = "date有効期間_開始"
        Me.date有効期間_開始.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_開始.TabIndex = 28
        Me.date有効期間_開始.Tag = "期間_開始_年月日,datetime"
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(215, 19)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(17, 12)
        Me.中止日付.TabIndex = 19
        Me.中止日付.Text = "～"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox8.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox8.Controls.Add(Me.RadioButton37)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.RadioButton33)
        Me.GroupBox8.Controls.Add(Me.RadioButton34)
        Me.GroupBox8.Controls.Add(Me.RadioButton35)
        Me.GroupBox8.Controls.Add(Me.Panel1)
        Me.GroupBox8.Controls.Add(Me.RadioButton36)
        Me.GroupBox8.Controls.Add(Me.RadioButton32)
        Me.GroupBox8.Controls.Add(Me.RadioButton31)
        Me.GroupBox8.Controls.Add(Me.RadioButton30)
        Me.GroupBox8.Controls.Add(Me.RadioButton29)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(23, 117)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(380, 100)
        Me.GroupBox8.TabIndex = 208
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "区分"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 20
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "区分_変更_理由"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(107, 74)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(255, 20)
        Me.MyHistoryCombo3.TabIndex = 42
        Me.MyHistoryCombo3.Tag = "区分_変更_理由,varchar,100"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 20
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "区分_中止_理由"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(107, 46)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(255, 20)
        Me.MyHistoryCombo8.TabIndex = 214
        Me.MyHistoryCombo8.Tag = "区分_中止_理由,varchar,100"
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.ForeColor = System.Drawing.Color.Black
        Me.RadioButton37.Location = New System.Drawing.Point(294, 48)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(57, 16)
        Me.RadioButton37.TabIndex = 213
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "区分_理由,varchar,50,食止め"
        Me.RadioButton37.Text = "食止め"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(72, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 12)
        Me.Label23.TabIndex = 212
        Me.Label23.Text = "理由："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(72, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 12)
        Me.Label22.TabIndex = 211
        Me.Label22.Text = "理由："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(28, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(335, 12)
        Me.Label6.TabIndex = 210
        Me.Label6.Text = "-------------------------------------------------------"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(28, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(335, 12)
        Me.Label5.TabIndex = 209
        Me.Label5.Text = "-------------------------------------------------------"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(72, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "理由："
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.ForeColor = System.Drawing.Color.Black
        Me.RadioButton33.Location = New System.Drawing.Point(242, 48)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton33.TabIndex = 8
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "区分_理由,varchar,50,外泊"
        Me.RadioButton33.Text = "外泊"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.ForeColor = System.Drawing.Color.Black
        Me.RadioButton34.Location = New System.Drawing.Point(190, 48)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton34.TabIndex = 7
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "区分_理由,varchar,50,外出"
        Me.RadioButton34.Text = "外出"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.ForeColor = System.Drawing.Color.Black
        Me.RadioButton35.Location = New System.Drawing.Point(149, 48)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton35.TabIndex = 6
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "区分_理由,varchar,50,入院"
        Me.RadioButton35.Text = "入院"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton12)
        Me.Panel1.Controls.Add(Me.RadioButton11)
        Me.Panel1.Controls.Add(Me.RadioButton10)
        Me.Panel1.Location = New System.Drawing.Point(11, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(52, 77)
        Me.Panel1.TabIndex = 202
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton12.Location = New System.Drawing.Point(3, 58)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "区分,varchar,10,変更"
        Me.RadioButton12.Text = "変更"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton11.Location = New System.Drawing.Point(3, 31)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "区分,varchar,10,中止"
        Me.RadioButton11.Text = "中止"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton10.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "区分,varchar,10,開始"
        Me.RadioButton10.Text = "開始"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.ForeColor = System.Drawing.Color.Black
        Me.RadioButton36.Location = New System.Drawing.Point(107, 48)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton36.TabIndex = 5
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "区分_理由,varchar,50,退所"
        Me.RadioButton36.Text = "退所"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.ForeColor = System.Drawing.Color.Black
        Me.RadioButton32.Location = New System.Drawing.Point(260, 18)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton32.TabIndex = 4
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "区分_理由,varchar,10,再開"
        Me.RadioButton32.Text = "再開"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.ForeColor = System.Drawing.Color.Black
        Me.RadioButton31.Location = New System.Drawing.Point(209, 18)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton31.TabIndex = 3
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "区分_理由,varchar,10,帰所"
        Me.RadioButton31.Text = "帰所"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.ForeColor = System.Drawing.Color.Black
        Me.RadioButton30.Location = New System.Drawing.Point(158, 18)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton30.TabIndex = 2
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "区分_理由,varchar,10,退院"
        Me.RadioButton30.Text = "退院"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton29.Location = New System.Drawing.Point(109, 18)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton29.TabIndex = 1
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "区分_理由,varchar,10,入所"
        Me.RadioButton29.Text = "入所"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(344, 63)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 237
        Me.Label27.Tag = "確認_相談員_年月日,datetime"
        Me.Label27.Text = "12月25日"
        '
        'ComboBox5
        '
        Me.ComboBox5.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox5.BackColor = System.Drawing.Color.White
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(61, 15)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox5.TabIndex = 209
        Me.ComboBox5.Tag = "確認_医師_担当者コード,varchar,10"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(211, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 12)
        Me.Label29.TabIndex = 236
        Me.Label29.Text = "相談員"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(19, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 210
        Me.Label17.Text = "医師"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox2.BackColor = System.Drawing.Color.White
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(264, 57)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox2.TabIndex = 235
        Me.ComboBox2.Tag = "確認_相談員_担当者コード,varchar,10"
        '
        'ComboBox6
        '
        Me.ComboBox6.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox6.BackColor = System.Drawing.Color.White
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(61, 38)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox6.TabIndex = 211
        Me.ComboBox6.Tag = "確認_看護師_担当者コード,varchar,10"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(19, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 212
        Me.Label24.Text = "看護師"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(141, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 234
        Me.Label16.Tag = "確認_提供者_年月日,datetime"
        Me.Label16.Text = "12月25日"
        '
        'ComboBox7
        '
        Me.ComboBox7.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox7.BackColor = System.Drawing.Color.White
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(264, 11)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox7.TabIndex = 213
        Me.ComboBox7.Tag = "確認_管理栄養士_担当者コード,varchar,10"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(211, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 12)
        Me.Label25.TabIndex = 214
        Me.Label25.Text = "栄養士"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(344, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 233
        Me.Label14.Tag = "確認_介護員_年月日,datetime"
        Me.Label14.Text = "12月25日"
        '
        'ComboBox8
        '
        Me.ComboBox8.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox8.BackColor = System.Drawing.Color.White
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(264, 34)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox8.TabIndex = 217
        Me.ComboBox8.Tag = "確認_介護員_担当者コード,varchar,10"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(344, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 232
        Me.Label15.Tag = "確認_管理栄養士_年月日,datetime"
        Me.Label15.Text = "12月25日"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(209, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 218
        Me.Label28.Text = "介護職員"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(141, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 231
        Me.Label13.Tag = "確認_看護師_年月日,datetime"
        Me.Label13.Text = "12月25日"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(141, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 230
        Me.Label12.Tag = "確認_医師_年月日,datetime"
        Me.Label12.Text = "12月25日"
        '
        'ComboBox9
        '
        Me.ComboBox9.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox9.BackColor = System.Drawing.Color.White
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(61, 7)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox9.TabIndex = 219
        Me.ComboBox9.Tag = "確認_提供者_担当者コード,varchar,10"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(17, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 220
        Me.Label1.Text = "提出者"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(918, 344)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "内容情報"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(16, 210)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 224
        Me.Label9.Text = "病名"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.pnl療養食加算_回数)
        Me.GroupBox12.Controls.Add(Me.lbl療養食加算の根拠)
        Me.GroupBox12.Controls.Add(Me.lbl療養食の有無)
        Me.GroupBox12.Controls.Add(Me.Label30)
        Me.GroupBox12.Controls.Add(Me.ComboBox10)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(382, 122)
        Me.GroupBox12.TabIndex = 239
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "約束食事箋"
        '
        'pnl療養食加算_回数
        '
        Me.pnl療養食加算_回数.Controls.Add(Me.cmb療養食加算回数)
        Me.pnl療養食加算_回数.Controls.Add(Me.lbl療養食加算_回数)
        Me.pnl療養食加算_回数.Location = New System.Drawing.Point(60, 76)
        Me.pnl療養食加算_回数.Name = "pnl療養食加算_回数"
        Me.pnl療養食加算_回数.Size = New System.Drawing.Size(194, 30)
        Me.pnl療養食加算_回数.TabIndex = 240
        '
        'cmb療養食加算回数
        '
        Me.cmb療養食加算回数.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb療養食加算回数.FormattingEnabled = True
        Me.cmb療養食加算回数.Location = New System.Drawing.Point(144, 4)
        Me.cmb療養食加算回数.Name = "cmb療養食加算回数"
        Me.cmb療養食加算回数.Size = New System.Drawing.Size(43, 20)
        Me.cmb療養食加算回数.TabIndex = 243
        Me.cmb療養食加算回数.Tag = "療養食加算_回数初期値,int"
        '
        'lbl療養食加算_回数
        '
        Me.lbl療養食加算_回数.AutoSize = True
        Me.lbl療養食加算_回数.Location = New System.Drawing.Point(4, 8)
        Me.lbl療養食加算_回数.Name = "lbl療養食加算_回数"
        Me.lbl療養食加算_回数.Size = New System.Drawing.Size(139, 12)
        Me.lbl療養食加算_回数.TabIndex = 242
        Me.lbl療養食加算_回数.Text = "療養食加算の日毎の回数："
        '
        'lbl療養食加算の根拠
        '
        Me.lbl療養食加算の根拠.AutoSize = True
        Me.lbl療養食加算の根拠.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl療養食加算の根拠.ForeColor = System.Drawing.Color.Black
        Me.lbl療養食加算の根拠.Location = New System.Drawing.Point(145, 54)
        Me.lbl療養食加算の根拠.Name = "lbl療養食加算の根拠"
        Me.lbl療養食加算の根拠.Size = New System.Drawing.Size(89, 12)
        Me.lbl療養食加算の根拠.TabIndex = 241
        Me.lbl療養食加算の根拠.Tag = ""
        Me.lbl療養食加算の根拠.Text = "療養食の根拠？"
        '
        'lbl療養食の有無
        '
        Me.lbl療養食の有無.AutoSize = True
        Me.lbl療養食の有無.ForeColor = System.Drawing.Color.Black
        Me.lbl療養食の有無.Location = New System.Drawing.Point(64, 54)
        Me.lbl療養食の有無.Name = "lbl療養食の有無"
        Me.lbl療養食の有無.Size = New System.Drawing.Size(75, 12)
        Me.lbl療養食の有無.TabIndex = 240
        Me.lbl療養食の有無.Tag = ""
        Me.lbl療養食の有無.Text = "療養食の有無"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(22, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 239
        Me.Label30.Tag = ""
        Me.Label30.Text = "選択"
        '
        'ComboBox10
        '
        Me.ComboBox10.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox10.BackColor = System.Drawing.Color.White
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(60, 21)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(308, 20)
        Me.ComboBox10.TabIndex = 238
        Me.ComboBox10.Tag = "約束食事箋番号,int"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox3.Controls.Add(Me.RadioButton38)
        Me.GroupBox3.Controls.Add(Me.RadioButton22)
        Me.GroupBox3.Controls.Add(Me.RadioButton20)
        Me.GroupBox3.Controls.Add(Me.RadioButton19)
        Me.GroupBox3.Controls.Add(Me.RadioButton18)
        Me.GroupBox3.Controls.Add(Me.RadioButton17)
        Me.GroupBox3.Controls.Add(Me.RadioButton16)
        Me.GroupBox3.Controls.Add(Me.RadioButton15)
        Me.GroupBox3.Location = New System.Drawing.Point(401, 14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 166)
        Me.GroupBox3.TabIndex = 205
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "主食形態"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComboBox1)
        Me.GroupBox7.Location = New System.Drawing.Point(79, 14)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(71, 43)
        Me.GroupBox7.TabIndex = 219
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = "主食量,varchar,50"
        Me.GroupBox7.Text = "主食量"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"", "小", "中", "大", "おにぎり（三角）", "おにぎり（俵型）"})
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(8, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(57, 20)
        Me.ComboBox1.TabIndex = 25
        Me.ComboBox1.Tag = "主食区分_主食量,varchar,50"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton44)
        Me.Panel4.Controls.Add(Me.MyHistoryCombo7)
        Me.Panel4.Controls.Add(Me.RadioButton45)
        Me.Panel4.Controls.Add(Me.RadioButton46)
        Me.Panel4.Controls.Add(Me.RadioButton47)
        Me.Panel4.Controls.Add(Me.RadioButton48)
        Me.Panel4.Location = New System.Drawing.Point(168, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(145, 97)
        Me.Panel4.TabIndex = 217
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(9, 2)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton44.TabIndex = 62
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "主食区分_パン食時,varchar,50,パン（そのまま）"
        Me.RadioButton44.Text = "パン（そのまま）"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 26
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "主食区分_パン食時その他_備考"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(47, 71)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(92, 20)
        Me.MyHistoryCombo7.TabIndex = 67
        Me.MyHistoryCombo7.Tag = "主食区分_パン食時_他_備考,varchar,100"
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(9, 38)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(54, 16)
        Me.RadioButton45.TabIndex = 64
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "主食区分_パン食時,varchar,50,パン粥"
        Me.RadioButton45.Text = "パン粥"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(9, 56)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton46.TabIndex = 65
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "主食区分_パン食時,varchar,50,パン粥ミキサー"
        Me.RadioButton46.Text = "パン粥ミキサー"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(9, 74)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton47.TabIndex = 66
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "主食区分_パン食時,varchar,50,他"
        Me.RadioButton47.Text = "他"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(9, 20)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton48.TabIndex = 63
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "主食区分_パン食時,varchar,50,一口大"
        Me.RadioButton48.Text = "一口大"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(169, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(132, 12)
        Me.Label43.TabIndex = 216
        Me.Label43.Text = "-------パン食時-------"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 18
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "主食区分_他_備考"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(55, 140)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(92, 20)
        Me.MyHistoryCombo5.TabIndex = 44
        Me.MyHistoryCombo5.Tag = "主食区分_他_備考,varchar,50"
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(14, 142)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton38.TabIndex = 43
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "主食区分,varchar,50,他"
        Me.RadioButton38.Text = "他"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(14, 124)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton22.TabIndex = 33
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "主食区分,varchar,50,流動食"
        Me.RadioButton22.Text = "xxx"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(14, 106)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton20.TabIndex = 31
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "主食区分,varchar,50,三分粥"
        Me.RadioButton20.Text = "xxx"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(14, 88)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton19.TabIndex = 30
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "主食区分,varchar,50,五分粥"
        Me.RadioButton19.Text = "xxx"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(14, 70)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton18.TabIndex = 29
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "主食区分,varchar,50,七分粥"
        Me.RadioButton18.Text = "xxx"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(14, 52)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton17.TabIndex = 28
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "主食区分,varchar,50,全粥"
        Me.RadioButton17.Text = "xxx"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(14, 34)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton16.TabIndex = 26
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "主食区分,varchar,50,軟飯"
        Me.RadioButton16.Text = "xxx"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(14, 16)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton15.TabIndex = 0
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "主食区分,varchar,50,ご飯"
        Me.RadioButton15.Text = "xxx"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(48, 206)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(305, 46)
        Me.TextBox7.TabIndex = 200
        Me.TextBox7.Tag = "病名,varchar,1000,L3"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox9.Location = New System.Drawing.Point(754, 156)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(150, 46)
        Me.GroupBox9.TabIndex = 216
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "使用道具"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 20
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "使用道具"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(22, 15)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(115, 20)
        Me.MyHistoryCombo6.TabIndex = 43
        Me.MyHistoryCombo6.Tag = "使用道具,varchar,50"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(48, 263)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(305, 46)
        Me.TextBox1.TabIndex = 201
        Me.TextBox1.Tag = "備考,varchar,1000,L3"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox5.Controls.Add(Me.RadioButton28)
        Me.GroupBox5.Controls.Add(Me.RadioButton27)
        Me.GroupBox5.Controls.Add(Me.RadioButton26)
        Me.GroupBox5.Controls.Add(Me.RadioButton25)
        Me.GroupBox5.Controls.Add(Me.RadioButton24)
        Me.GroupBox5.Controls.Add(Me.RadioButton23)
        Me.GroupBox5.Location = New System.Drawing.Point(751, 18)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox5.TabIndex = 206
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "副食形態"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 25
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "副食形態_他_備考"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(53, 104)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(92, 20)
        Me.MyHistoryCombo1.TabIndex = 42
        Me.MyHistoryCombo1.Tag = "副食形態_他_備考,varchar,50"
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(15, 106)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton28.TabIndex = 5
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "副食形態,varchar,50,他"
        Me.RadioButton28.Text = "他"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(15, 88)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton27.TabIndex = 4
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "副食形態,varchar,50,ミキサー"
        Me.RadioButton27.Text = "xxxx"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(15, 70)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 3
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "副食形態,varchar,50,みじん"
        Me.RadioButton26.Text = "xxxx"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(15, 52)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 2
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "副食形態,varchar,50,きざみ"
        Me.RadioButton25.Text = "xxxx"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "副食形態,varchar,50,一口大"
        Me.RadioButton24.Text = "xxxx"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(15, 16)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "副食形態,varchar,50,普通"
        Me.RadioButton23.Text = "xxxx"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(16, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 225
        Me.Label10.Text = "備考"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn利用者情報から最新の注意事項を取得)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Location = New System.Drawing.Point(401, 206)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(428, 132)
        Me.GroupBox4.TabIndex = 223
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "注意事項"
        '
        'btn利用者情報から最新の注意事項を取得
        '
        Me.btn利用者情報から最新の注意事項を取得.Location = New System.Drawing.Point(14, 18)
        Me.btn利用者情報から最新の注意事項を取得.Name = "btn利用者情報から最新の注意事項を取得"
        Me.btn利用者情報から最新の注意事項を取得.Size = New System.Drawing.Size(293, 21)
        Me.btn利用者情報から最新の注意事項を取得.TabIndex = 203
        Me.btn利用者情報から最新の注意事項を取得.Text = "利用者情報から最新の分類が「食事」の注意事項を取得"
        Me.btn利用者情報から最新の注意事項を取得.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(14, 45)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(398, 73)
        Me.TextBox2.TabIndex = 202
        Me.TextBox2.Tag = "注意事項,varchar,1000,L5"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox6.Controls.Add(Me.RadioButton39)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox6.Controls.Add(Me.RadioButton14)
        Me.GroupBox6.Controls.Add(Me.RadioButton9)
        Me.GroupBox6.Controls.Add(Me.hist都道府県)
        Me.GroupBox6.Controls.Add(Me.RadioButton8)
        Me.GroupBox6.Controls.Add(Me.RadioButton7)
        Me.GroupBox6.Controls.Add(Me.RadioButton6)
        Me.GroupBox6.Controls.Add(Me.RadioButton5)
        Me.GroupBox6.Controls.Add(Me.RadioButton4)
        Me.GroupBox6.Controls.Add(Me.RadioButton3)
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Controls.Add(Me.RadioButton13)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(111, 1)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(228, 278)
        Me.GroupBox6.TabIndex = 215
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "食種区分"
        Me.GroupBox6.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(194, 258)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(11, 12)
        Me.Label26.TabIndex = 216
        Me.Label26.Text = "）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(78, 258)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "（"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(90, 256)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox1.TabIndex = 214
        Me.CheckBox1.Tag = "食種区分_その他_療養食加算対象,varchar,1"
        Me.CheckBox1.Text = "療養食加算対象"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(27, 222)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(173, 12)
        Me.Label18.TabIndex = 213
        Me.Label18.Text = "----------------------------"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 0
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "食種区分_経管用濃厚流動食_備考"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(142, 30)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(77, 20)
        Me.MyHistoryCombo4.TabIndex = 210
        Me.MyHistoryCombo4.Tag = "食種区分_経管用濃厚流動食_備考,varchar,50"
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.ForeColor = System.Drawing.Color.Black
        Me.RadioButton39.Location = New System.Drawing.Point(18, 34)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton39.TabIndex = 209
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "食種区分,varchar,50,経管用濃厚流動食"
        Me.RadioButton39.Text = "経管用濃厚流動食"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(27, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 12)
        Me.Label3.TabIndex = 208
        Me.Label3.Text = "----------------------------"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 0
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "食種区分_糖尿病食_備考"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(89, 95)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(77, 20)
        Me.MyHistoryCombo2.TabIndex = 42
        Me.MyHistoryCombo2.Tag = "食種区分_糖尿病食_備考,varchar,50"
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Location = New System.Drawing.Point(18, 235)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(54, 16)
        Me.RadioButton14.TabIndex = 10
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "食種区分,varchar,50,その他"
        Me.RadioButton14.Text = "その他"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(18, 207)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton9.TabIndex = 9
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "食種区分,varchar,50,特別な場合の検査食"
        Me.RadioButton9.Text = "特別な場合の検査食"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'hist都道府県
        '
        Me.hist都道府県._MyMax漢字文字数 = 0
        Me.hist都道府県._Myかな漢字モード = True
        Me.hist都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県._Myツールチップ = Nothing
        Me.hist都道府県._Myデータ取得または設定 = ""
        Me.hist都道府県._Myヒストリ項目名 = "食種区分_その他_備考"
        Me.hist都道府県.BackColor = System.Drawing.Color.White
        Me.hist都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県.Location = New System.Drawing.Point(76, 233)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(141, 20)
        Me.hist都道府県.TabIndex = 41
        Me.hist都道府県.Tag = "食種区分_その他_備考,varchar,100"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Location = New System.Drawing.Point(18, 189)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton8.TabIndex = 8
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "食種区分,varchar,50,痛風食"
        Me.RadioButton8.Text = "痛風食"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Location = New System.Drawing.Point(18, 171)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton7.TabIndex = 7
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "食種区分,varchar,50,高脂血症食"
        Me.RadioButton7.Text = "高脂血症食"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Location = New System.Drawing.Point(18, 153)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton6.TabIndex = 6
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "食種区分,varchar,50,膵臓病食"
        Me.RadioButton6.Text = "膵臓病食"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(18, 135)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "食種区分,varchar,50,貧血食"
        Me.RadioButton5.Text = "貧血食"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(18, 117)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(146, 16)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "食種区分,varchar,50,胃潰瘍食（流動食を除く）"
        Me.RadioButton4.Text = "胃潰瘍食（流動食を除く）"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(18, 99)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "食種区分,varchar,50,糖尿病食"
        Me.RadioButton3.Text = "糖尿病食"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(18, 81)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "食種区分,varchar,50,肝臓病食"
        Me.RadioButton2.Text = "肝臓病食"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(18, 63)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "食種区分,varchar,50,腎臓病食"
        Me.RadioButton1.Text = "腎臓病食"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton13.Location = New System.Drawing.Point(18, 16)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "食種区分,varchar,50,普通食"
        Me.RadioButton13.Text = "普通食"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.radio請求対象外)
        Me.GroupBox2.Controls.Add(Me.RadioButton43)
        Me.GroupBox2.Controls.Add(Me.RadioButton42)
        Me.GroupBox2.Controls.Add(Me.RadioButton41)
        Me.GroupBox2.Controls.Add(Me.RadioButton40)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Location = New System.Drawing.Point(635, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(150, 121)
        Me.GroupBox2.TabIndex = 226
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "加算（算定項目）"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(17, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(107, 12)
        Me.Label19.TabIndex = 209
        Me.Label19.Text = "-----------------"
        '
        'radio請求対象外
        '
        Me.radio請求対象外.AutoSize = True
        Me.radio請求対象外.Location = New System.Drawing.Point(14, 18)
        Me.radio請求対象外.Name = "radio請求対象外"
        Me.radio請求対象外.Size = New System.Drawing.Size(83, 16)
        Me.radio請求対象外.TabIndex = 8
        Me.radio請求対象外.TabStop = True
        Me.radio請求対象外.Tag = "請求加算対象_種類,varchar,50,請求対象外"
        Me.radio請求対象外.Text = "請求対象外"
        Me.radio請求対象外.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(14, 44)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton43.TabIndex = 7
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "請求加算対象_種類,varchar,50,経口移行加算"
        Me.RadioButton43.Text = "経口移行加算"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(14, 63)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton42.TabIndex = 6
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "請求加算対象_種類,varchar,50,経口維持加算Ⅰ"
        Me.RadioButton42.Text = "経口維持加算Ⅰ"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(14, 83)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton41.TabIndex = 5
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "請求加算対象_種類,varchar,50,経口維持加算Ⅱ"
        Me.RadioButton41.Text = "経口維持加算Ⅱ"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(14, 102)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton40.TabIndex = 4
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "請求加算対象_種類,varchar,50,療養食加算"
        Me.RadioButton40.Text = "療養食加算"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_3_プラン
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.chk食事連絡票表示)
        Me.Panel3.Controls.Add(Me.chk食事箋表示)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.lst食事情報一覧)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.pic見出し)
        Me.Panel3.Location = New System.Drawing.Point(29, 512)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(945, 138)
        Me.Panel3.TabIndex = 540
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(420, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "約束食事箋名"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(44, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "分類"
        '
        'chk食事連絡票表示
        '
        Me.chk食事連絡票表示.AutoSize = True
        Me.chk食事連絡票表示.Location = New System.Drawing.Point(802, 6)
        Me.chk食事連絡票表示.Name = "chk食事連絡票表示"
        Me.chk食事連絡票表示.Size = New System.Drawing.Size(108, 16)
        Me.chk食事連絡票表示.TabIndex = 51
        Me.chk食事連絡票表示.Text = "食事連絡票表示"
        Me.chk食事連絡票表示.UseVisualStyleBackColor = True
        '
        'chk食事箋表示
        '
        Me.chk食事箋表示.AutoSize = True
        Me.chk食事箋表示.Location = New System.Drawing.Point(707, 6)
        Me.chk食事箋表示.Name = "chk食事箋表示"
        Me.chk食事箋表示.Size = New System.Drawing.Size(84, 16)
        Me.chk食事箋表示.TabIndex = 50
        Me.chk食事箋表示.Text = "食事箋表示"
        Me.chk食事箋表示.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(84, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 12)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "区分・理由"
        '
        'lst食事情報一覧
        '
        Me.lst食事情報一覧._Isスクロールバー非表示 = False
        Me.lst食事情報一覧._Isマウスオーバー時の強制フォーカス禁止 = False
        Me.lst食事情報一覧._MyIs有効_ホイール = False
        Me.lst食事情報一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst食事情報一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst食事情報一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst食事情報一覧._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst食事情報一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst食事情報一覧._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst食事情報一覧._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst食事情報一覧._My無効_表面色 = System.Drawing.Color.White
        Me.lst食事情報一覧._My行の高さ = 17
        Me.lst食事情報一覧._My行表示_無変化 = False
        Me.lst食事情報一覧._My行間 = 0
        Me.lst食事情報一覧._My行頭Index = -1
        Me.lst食事情報一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst食事情報一覧._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst食事情報一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.lst食事情報一覧._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst食事情報一覧._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst食事情報一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst食事情報一覧._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst食事情報一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.lst食事情報一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst食事情報一覧.ListIndex = -1
        Me.lst食事情報一覧.ListIndexWithNoEvent = -1
        Me.lst食事情報一覧.Location = New System.Drawing.Point(35, 43)
        Me.lst食事情報一覧.Name = "lst食事情報一覧"
        Me.lst食事情報一覧.Size = New System.Drawing.Size(875, 82)
        Me.lst食事情報一覧.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(197, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "期間"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(509, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(149, 12)
        Me.Label34.TabIndex = 35
        Me.Label34.Text = "主食形態　　　　副食形態"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(742, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 12)
        Me.Label39.TabIndex = 35
        Me.Label39.Text = "備　考"
        '
        'pic見出し
        '
        Me.pic見出し.Image = CType(resources.GetObject("pic見出し.Image"), System.Drawing.Image)
        Me.pic見出し.Location = New System.Drawing.Point(35, 23)
        Me.pic見出し.Name = "pic見出し"
        Me.pic見出し.Size = New System.Drawing.Size(875, 19)
        Me.pic見出し.TabIndex = 39
        Me.pic見出し.TabStop = False
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(924, 54)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 620
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(859, 54)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 619
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(798, 54)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 618
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(735, 54)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 617
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'My予定管理_食事管理情報PageButton1
        '
        Me.My予定管理_食事管理情報PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My予定管理_食事管理情報PageButton1.Location = New System.Drawing.Point(18, 106)
        Me.My予定管理_食事管理情報PageButton1.Name = "My予定管理_食事管理情報PageButton1"
        Me.My予定管理_食事管理情報PageButton1.Size = New System.Drawing.Size(958, 22)
        Me.My予定管理_食事管理情報PageButton1.TabIndex = 621
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.施設予定管理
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
        Me.My利用者パネル1.TabIndex = 136
        '
        'fV4_予定管理_食事管理情報
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My予定管理_食事管理情報PageButton1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_予定管理_食事管理情報"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.pnl療養食加算_回数.ResumeLayout(False)
        Me.pnl療養食加算_回数.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.pic見出し, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
