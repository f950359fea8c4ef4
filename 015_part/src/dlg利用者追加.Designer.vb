Partial Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt公費本人負担額 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.grp特定条件の利用者作成 = New System.Windows.Forms.GroupBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chk認知症専門棟 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.radioユニット型準個室 = New System.Windows.Forms.RadioButton()
        Me.radioユニット型個室 = New System.Windows.Forms.RadioButton()
        Me.radio多床室 = New System.Windows.Forms.RadioButton()
        Me.radio個室 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.date終了日 = New MyDate()
        Me.date開始日 = New MyDate()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.radioショート = New System.Windows.Forms.RadioButton()
        Me.radio入所 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.radio朝昼夕の3食 = New System.Windows.Forms.RadioButton()
        Me.radio食事一日分 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.grpトータルテスト年月更新 = New System.Windows.Forms.GroupBox()
        Me.chkトータルテスト年月更新_表示 = New System.Windows.Forms.CheckBox()
        Me.btn更新テーブル_全チェック = New System.Windows.Forms.Button()
        Me.chkテーブル名称1 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbl実績開始年月 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnトータルテストデータ複写 = New System.Windows.Forms.Button()
        Me.txt複写月数 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grp特定条件の利用者作成.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.grpトータルテスト年月更新.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(693, 604)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 91)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(466, 103)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "被保険者証情報"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 12)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "居宅介護支援事業所"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(133, 18)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(268, 20)
        Me.ComboBox5.TabIndex = 5
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(15, 44)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(268, 16)
        Me.CheckBox2.TabIndex = 3
        Me.CheckBox2.Text = "生保単独(被保険者番号の先頭が'H'で、公費あり)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"要支援１", "要支援２", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"})
        Me.ComboBox2.Location = New System.Drawing.Point(320, 67)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox2.TabIndex = 2
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(188, 69)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(126, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "月途中から区分変更"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"要支援１", "要支援２", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"})
        Me.ComboBox1.Location = New System.Drawing.Point(15, 67)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txt公費本人負担額)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(27, 207)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(466, 50)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "公費情報"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(396, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "円"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(243, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "公費本人負担額"
        '
        'txt公費本人負担額
        '
        Me.txt公費本人負担額.Location = New System.Drawing.Point(338, 18)
        Me.txt公費本人負担額.MaxLength = 5
        Me.txt公費本人負担額.Name = "txt公費本人負担額"
        Me.txt公費本人負担額.Size = New System.Drawing.Size(52, 19)
        Me.txt公費本人負担額.TabIndex = 4
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(15, 22)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "生活保護の公費(法別番号：12)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox8)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Location = New System.Drawing.Point(27, 269)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(466, 106)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "減額認定証"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.TextBox6)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.TextBox1)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 50)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(445, 50)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "(制度2) 社会福祉軽減"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(290, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "居住費　軽減率"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(383, 20)
        Me.TextBox7.MaxLength = 5
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(26, 19)
        Me.TextBox7.TabIndex = 11
        Me.TextBox7.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(153, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 12)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "食費　軽減率"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(232, 20)
        Me.TextBox6.MaxLength = 5
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(26, 19)
        Me.TextBox6.TabIndex = 9
        Me.TextBox6.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "保険分　軽減率"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(102, 20)
        Me.TextBox1.MaxLength = 5
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(26, 19)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(178, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "(制度4) 食費・居住費"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"", "第一段階", "第二段階", "第三段階"})
        Me.ComboBox3.Location = New System.Drawing.Point(297, 20)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox3.TabIndex = 4
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(15, 22)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(126, 16)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Text = "(制度3) 給付率100%"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Controls.Add(Me.ComboBox4)
        Me.GroupBox4.Location = New System.Drawing.Point(27, 23)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(408, 60)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "基本情報"
        '
        'TextBox5
        '
        Me.TextBox5.ForeColor = System.Drawing.Color.Maroon
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(117, 32)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(83, 19)
        Me.TextBox5.TabIndex = 18
        '
        'TextBox4
        '
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox4.Location = New System.Drawing.Point(117, 13)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(83, 19)
        Me.TextBox4.TabIndex = 18
        '
        'TextBox3
        '
        Me.TextBox3.ForeColor = System.Drawing.Color.Maroon
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(11, 32)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 19)
        Me.TextBox3.TabIndex = 17
        '
        'TextBox2
        '
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox2.Location = New System.Drawing.Point(11, 13)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 19)
        Me.TextBox2.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(206, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "生年月日"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(206, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "性別"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(320, 15)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "再設定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(689, 21)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "次月から"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(618, 21)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton2.TabIndex = 7
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "前月から"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(547, 21)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "当月から"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"", "現金集金", "振込", "自動引落し(ゆうちょ銀行)", "自動引落し(りそな銀行)", "その他(他引落しシステム)"})
        Me.ComboBox4.Location = New System.Drawing.Point(410, 18)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox4.TabIndex = 5
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.CheckBox15)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.CheckBox14)
        Me.GroupBox5.Controls.Add(Me.CheckBox13)
        Me.GroupBox5.Controls.Add(Me.CheckBox12)
        Me.GroupBox5.Controls.Add(Me.CheckBox11)
        Me.GroupBox5.Controls.Add(Me.CheckBox10)
        Me.GroupBox5.Controls.Add(Me.CheckBox9)
        Me.GroupBox5.Controls.Add(Me.CheckBox8)
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Controls.Add(Me.CheckBox4)
        Me.GroupBox5.Location = New System.Drawing.Point(27, 381)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(809, 73)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "自社サービス種類"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(750, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 12)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "(×自社)"
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(644, 22)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(110, 16)
        Me.CheckBox15.TabIndex = 14
        Me.CheckBox15.Text = "73.小規模多機能"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(644, 44)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(155, 23)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "全てチェックする"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(441, 44)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox14.TabIndex = 12
        Me.CheckBox14.Text = "72.認知通所"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(228, 44)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox13.TabIndex = 11
        Me.CheckBox13.Text = "71.夜間訪問"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(122, 44)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox12.TabIndex = 10
        Me.CheckBox12.Text = "31.居宅療養"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(15, 44)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox11.TabIndex = 9
        Me.CheckBox11.Text = "17.福祉用具"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(547, 22)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(79, 16)
        Me.CheckBox10.TabIndex = 8
        Me.CheckBox10.Text = "16.通所リハ"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(441, 22)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox9.TabIndex = 7
        Me.CheckBox9.Text = "15.通所介護"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(329, 22)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(79, 16)
        Me.CheckBox8.TabIndex = 6
        Me.CheckBox8.Text = "14.訪問リハ"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(228, 22)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox7.TabIndex = 5
        Me.CheckBox7.Text = "13.訪問看護"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(122, 22)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox6.TabIndex = 4
        Me.CheckBox6.Text = "12.訪問入浴"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(15, 22)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(86, 16)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "11.訪問介護"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'grp特定条件の利用者作成
        '
        Me.grp特定条件の利用者作成.Controls.Add(Me.CheckBox22)
        Me.grp特定条件の利用者作成.Controls.Add(Me.Panel2)
        Me.grp特定条件の利用者作成.ForeColor = System.Drawing.Color.Green
        Me.grp特定条件の利用者作成.Location = New System.Drawing.Point(810, 95)
        Me.grp特定条件の利用者作成.Name = "grp特定条件の利用者作成"
        Me.grp特定条件の利用者作成.Size = New System.Drawing.Size(288, 274)
        Me.grp特定条件の利用者作成.TabIndex = 6
        Me.grp特定条件の利用者作成.TabStop = False
        Me.grp特定条件の利用者作成.Text = "(非表示中)特定条件の利用者作成"
        Me.grp特定条件の利用者作成.Visible = False
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(134, 0)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(85, 16)
        Me.CheckBox22.TabIndex = 7
        Me.CheckBox22.Text = "全てにチェック"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.CheckBox32)
        Me.Panel2.Controls.Add(Me.CheckBox33)
        Me.Panel2.Controls.Add(Me.CheckBox34)
        Me.Panel2.Controls.Add(Me.CheckBox31)
        Me.Panel2.Controls.Add(Me.CheckBox30)
        Me.Panel2.Controls.Add(Me.CheckBox28)
        Me.Panel2.Controls.Add(Me.CheckBox29)
        Me.Panel2.Controls.Add(Me.CheckBox27)
        Me.Panel2.Controls.Add(Me.CheckBox26)
        Me.Panel2.Controls.Add(Me.CheckBox25)
        Me.Panel2.Controls.Add(Me.CheckBox24)
        Me.Panel2.Controls.Add(Me.CheckBox23)
        Me.Panel2.Controls.Add(Me.CheckBox16)
        Me.Panel2.Controls.Add(Me.CheckBox17)
        Me.Panel2.Controls.Add(Me.CheckBox21)
        Me.Panel2.Controls.Add(Me.CheckBox18)
        Me.Panel2.Controls.Add(Me.CheckBox20)
        Me.Panel2.Controls.Add(Me.CheckBox19)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(282, 256)
        Me.Panel2.TabIndex = 11
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(14, 383)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(186, 16)
        Me.CheckBox32.TabIndex = 20
        Me.CheckBox32.Text = "第2段階　し単入2多　ｼﾀﾝﾆｭｳ2ﾀ"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(14, 361)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(190, 16)
        Me.CheckBox33.TabIndex = 19
        Me.CheckBox33.Text = "第2段階　し併入2個　シﾍｲﾆｭｳ2ｺ"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(14, 340)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(187, 16)
        Me.CheckBox34.TabIndex = 18
        Me.CheckBox34.Text = "第2段階　し併入2多　ｼﾍｲﾆｭｳ2ﾀ"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(14, 318)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(186, 16)
        Me.CheckBox31.TabIndex = 17
        Me.CheckBox31.Text = "第1段階　さ単入1多　ｻﾀﾝﾆｭｳ1ﾀ"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(14, 296)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(187, 16)
        Me.CheckBox30.TabIndex = 16
        Me.CheckBox30.Text = "第1段階　さ併入1個　ｻﾍｲﾆｭｳ1ｺ"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(14, 253)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(193, 16)
        Me.CheckBox28.TabIndex = 15
        Me.CheckBox28.Text = "公費25　か単短公25　ｶﾀﾝﾀﾝｺｳ25"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(14, 231)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(194, 16)
        Me.CheckBox29.TabIndex = 14
        Me.CheckBox29.Text = "公費25　か併短公25　ｶﾍｲﾀﾝｺｳ25"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(14, 209)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(201, 16)
        Me.CheckBox27.TabIndex = 13
        Me.CheckBox27.Text = "公費25　か単入公25　ｶﾀﾝﾆｭｳｺｳ25"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(14, 187)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(202, 16)
        Me.CheckBox26.TabIndex = 12
        Me.CheckBox26.Text = "公費25　か併入公25　ｶﾍｲﾆｭｳｺｳ25"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(14, 275)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(187, 16)
        Me.CheckBox25.TabIndex = 11
        Me.CheckBox25.Text = "第1段階　さ併入1多　ｻﾍｲﾆｭｳ1ﾀ"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(14, 165)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(173, 16)
        Me.CheckBox24.TabIndex = 10
        Me.CheckBox24.Text = "保険者変更　う証変　ｳｼｮｳﾍﾝ"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(14, 143)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(192, 16)
        Me.CheckBox23.TabIndex = 9
        Me.CheckBox23.Text = "生保単独→併用　い単併　ｲﾀﾝﾍｲ"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(14, 33)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(225, 16)
        Me.CheckBox16.TabIndex = 3
        Me.CheckBox16.Text = "生保単独(被保先頭'H')　あ単独　ｱｾｲﾀﾝ"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(14, 11)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox17.TabIndex = 4
        Me.CheckBox17.Text = "生保併用　あ生保　ｱｾｲﾎ"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(14, 121)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(265, 16)
        Me.CheckBox21.TabIndex = 8
        Me.CheckBox21.Text = "区分変更(要介護２→要介護５)　い介介　ｲｶｲｶｲ"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(14, 55)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(251, 16)
        Me.CheckBox18.TabIndex = 5
        Me.CheckBox18.Text = "区分変更(要支援１→要支援２)　い支支　ｲｼｼ"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(14, 99)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(258, 16)
        Me.CheckBox20.TabIndex = 7
        Me.CheckBox20.Text = "区分変更(要介護３→要支援１)　い介支　ｲｶｲｼ"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(14, 77)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(258, 16)
        Me.CheckBox19.TabIndex = 6
        Me.CheckBox19.Text = "区分変更(要支援２→要介護１)　い支介　ｲｼｶｲ"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chk認知症専門棟)
        Me.GroupBox6.Controls.Add(Me.Panel1)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.date終了日)
        Me.GroupBox6.Controls.Add(Me.date開始日)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.radioショート)
        Me.GroupBox6.Controls.Add(Me.radio入所)
        Me.GroupBox6.Location = New System.Drawing.Point(27, 470)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(809, 71)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "部屋"
        '
        'chk認知症専門棟
        '
        Me.chk認知症専門棟.AutoSize = True
        Me.chk認知症専門棟.Location = New System.Drawing.Point(501, 43)
        Me.chk認知症専門棟.Name = "chk認知症専門棟"
        Me.chk認知症専門棟.Size = New System.Drawing.Size(215, 16)
        Me.chk認知症専門棟.TabIndex = 12
        Me.chk認知症専門棟.Text = "認知症専門棟(個室・多床室のみ対象)"
        Me.chk認知症専門棟.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radioユニット型準個室)
        Me.Panel1.Controls.Add(Me.radioユニット型個室)
        Me.Panel1.Controls.Add(Me.radio多床室)
        Me.Panel1.Controls.Add(Me.radio個室)
        Me.Panel1.Location = New System.Drawing.Point(495, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(304, 22)
        Me.Panel1.TabIndex = 11
        '
        'radioユニット型準個室
        '
        Me.radioユニット型準個室.AutoSize = True
        Me.radioユニット型準個室.Location = New System.Drawing.Point(222, 3)
        Me.radioユニット型準個室.Name = "radioユニット型準個室"
        Me.radioユニット型準個室.Size = New System.Drawing.Size(81, 16)
        Me.radioユニット型準個室.TabIndex = 10
        Me.radioユニット型準個室.Text = "ユ型準個室"
        Me.radioユニット型準個室.UseVisualStyleBackColor = True
        '
        'radioユニット型個室
        '
        Me.radioユニット型個室.AutoSize = True
        Me.radioユニット型個室.Location = New System.Drawing.Point(123, 3)
        Me.radioユニット型個室.Name = "radioユニット型個室"
        Me.radioユニット型個室.Size = New System.Drawing.Size(93, 16)
        Me.radioユニット型個室.TabIndex = 9
        Me.radioユニット型個室.Text = "ユニット型個室"
        Me.radioユニット型個室.UseVisualStyleBackColor = True
        '
        'radio多床室
        '
        Me.radio多床室.AutoSize = True
        Me.radio多床室.Location = New System.Drawing.Point(59, 3)
        Me.radio多床室.Name = "radio多床室"
        Me.radio多床室.Size = New System.Drawing.Size(59, 16)
        Me.radio多床室.TabIndex = 8
        Me.radio多床室.Text = "多床室"
        Me.radio多床室.UseVisualStyleBackColor = True
        '
        'radio個室
        '
        Me.radio個室.AutoSize = True
        Me.radio個室.Checked = True
        Me.radio個室.Location = New System.Drawing.Point(6, 3)
        Me.radio個室.Name = "radio個室"
        Me.radio個室.Size = New System.Drawing.Size(47, 16)
        Me.radio個室.TabIndex = 7
        Me.radio個室.TabStop = True
        Me.radio個室.Text = "個室"
        Me.radio個室.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(327, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "～"
        '
        'date終了日
        '
        Me.date終了日._MyIsReadOnly = False
        Me.date終了日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date終了日._MyIsボタン表示 = True
        Me.date終了日._My日付 = New Date(CType(0, Long))
        Me.date終了日.BackColor = System.Drawing.Color.White
        Me.date終了日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date終了日.Location = New System.Drawing.Point(352, 17)
        Me.date終了日.Name = "date終了日"
        Me.date終了日.Size = New System.Drawing.Size(126, 19)
        Me.date終了日.TabIndex = 9
        '
        'date開始日
        '
        Me.date開始日._MyIsReadOnly = False
        Me.date開始日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date開始日._MyIsボタン表示 = True
        Me.date開始日._My日付 = New Date(CType(0, Long))
        Me.date開始日.BackColor = System.Drawing.Color.White
        Me.date開始日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date開始日.Location = New System.Drawing.Point(188, 18)
        Me.date開始日.Name = "date開始日"
        Me.date開始日.Size = New System.Drawing.Size(126, 19)
        Me.date開始日.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(147, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "期間："
        '
        'radioショート
        '
        Me.radioショート.AutoSize = True
        Me.radioショート.Location = New System.Drawing.Point(84, 20)
        Me.radioショート.Name = "radioショート"
        Me.radioショート.Size = New System.Drawing.Size(57, 16)
        Me.radioショート.TabIndex = 7
        Me.radioショート.Text = "ショート"
        Me.radioショート.UseVisualStyleBackColor = True
        '
        'radio入所
        '
        Me.radio入所.AutoSize = True
        Me.radio入所.Checked = True
        Me.radio入所.Location = New System.Drawing.Point(11, 20)
        Me.radio入所.Name = "radio入所"
        Me.radio入所.Size = New System.Drawing.Size(67, 16)
        Me.radio入所.TabIndex = 6
        Me.radio入所.TabStop = True
        Me.radio入所.Text = "入所(居)"
        Me.radio入所.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.radio朝昼夕の3食)
        Me.GroupBox7.Controls.Add(Me.radio食事一日分)
        Me.GroupBox7.Location = New System.Drawing.Point(27, 547)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(241, 50)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "食事"
        '
        'radio朝昼夕の3食
        '
        Me.radio朝昼夕の3食.AutoSize = True
        Me.radio朝昼夕の3食.Location = New System.Drawing.Point(117, 18)
        Me.radio朝昼夕の3食.Name = "radio朝昼夕の3食"
        Me.radio朝昼夕の3食.Size = New System.Drawing.Size(99, 16)
        Me.radio朝昼夕の3食.TabIndex = 8
        Me.radio朝昼夕の3食.Text = "朝・昼・夕の3食"
        Me.radio朝昼夕の3食.UseVisualStyleBackColor = True
        '
        'radio食事一日分
        '
        Me.radio食事一日分.AutoSize = True
        Me.radio食事一日分.Checked = True
        Me.radio食事一日分.Location = New System.Drawing.Point(11, 18)
        Me.radio食事一日分.Name = "radio食事一日分"
        Me.radio食事一日分.Size = New System.Drawing.Size(83, 16)
        Me.radio食事一日分.TabIndex = 7
        Me.radio食事一日分.TabStop = True
        Me.radio食事一日分.Text = "食事一日分"
        Me.radio食事一日分.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button3)
        Me.GroupBox9.Controls.Add(Me.CheckBox36)
        Me.GroupBox9.Controls.Add(Me.CheckBox35)
        Me.GroupBox9.Location = New System.Drawing.Point(293, 547)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(408, 50)
        Me.GroupBox9.TabIndex = 9
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "平成26年度4月版"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(235, 15)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(155, 23)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "テストデータ自動生成"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(99, 19)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(85, 16)
        Me.CheckBox36.TabIndex = 10
        Me.CheckBox36.Text = "ショートステイ"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(18, 19)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox35.TabIndex = 9
        Me.CheckBox35.Text = "入所"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'grpトータルテスト年月更新
        '
        Me.grpトータルテスト年月更新.Controls.Add(Me.chkトータルテスト年月更新_表示)
        Me.grpトータルテスト年月更新.Controls.Add(Me.btn更新テーブル_全チェック)
        Me.grpトータルテスト年月更新.Controls.Add(Me.chkテーブル名称1)
        Me.grpトータルテスト年月更新.Controls.Add(Me.Panel3)
        Me.grpトータルテスト年月更新.Controls.Add(Me.lbl実績開始年月)
        Me.grpトータルテスト年月更新.Controls.Add(Me.Label13)
        Me.grpトータルテスト年月更新.Controls.Add(Me.Label14)
        Me.grpトータルテスト年月更新.Controls.Add(Me.btnトータルテストデータ複写)
        Me.grpトータルテスト年月更新.Controls.Add(Me.txt複写月数)
        Me.grpトータルテスト年月更新.ForeColor = System.Drawing.Color.Maroon
        Me.grpトータルテスト年月更新.Location = New System.Drawing.Point(503, 23)
        Me.grpトータルテスト年月更新.Name = "grpトータルテスト年月更新"
        Me.grpトータルテスト年月更新.Size = New System.Drawing.Size(322, 352)
        Me.grpトータルテスト年月更新.TabIndex = 19
        Me.grpトータルテスト年月更新.TabStop = False
        Me.grpトータルテスト年月更新.Text = "【トータルテスト】年月更新"
        '
        'chkトータルテスト年月更新_表示
        '
        Me.chkトータルテスト年月更新_表示.AutoSize = True
        Me.chkトータルテスト年月更新_表示.Location = New System.Drawing.Point(8, -1)
        Me.chkトータルテスト年月更新_表示.Name = "chkトータルテスト年月更新_表示"
        Me.chkトータルテスト年月更新_表示.Size = New System.Drawing.Size(146, 16)
        Me.chkトータルテスト年月更新_表示.TabIndex = 43
        Me.chkトータルテスト年月更新_表示.Text = "【トータルテスト】年月更新"
        Me.chkトータルテスト年月更新_表示.UseVisualStyleBackColor = True
        '
        'btn更新テーブル_全チェック
        '
        Me.btn更新テーブル_全チェック.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn更新テーブル_全チェック.ForeColor = System.Drawing.Color.Black
        Me.btn更新テーブル_全チェック.Location = New System.Drawing.Point(226, 20)
        Me.btn更新テーブル_全チェック.Name = "btn更新テーブル_全チェック"
        Me.btn更新テーブル_全チェック.Size = New System.Drawing.Size(86, 23)
        Me.btn更新テーブル_全チェック.TabIndex = 42
        Me.btn更新テーブル_全チェック.Text = "全チェックなし"
        Me.btn更新テーブル_全チェック.UseVisualStyleBackColor = True
        '
        'chkテーブル名称1
        '
        Me.chkテーブル名称1.AutoSize = True
        Me.chkテーブル名称1.ForeColor = System.Drawing.Color.Black
        Me.chkテーブル名称1.Location = New System.Drawing.Point(15, 82)
        Me.chkテーブル名称1.Name = "chkテーブル名称1"
        Me.chkテーブル名称1.Size = New System.Drawing.Size(312, 16)
        Me.chkテーブル名称1.TabIndex = 41
        Me.chkテーブル名称1.Text = "テーブル名(メソッドで更新テーブル名チェックボックス自動作成)"
        Me.chkテーブル名称1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel3.Location = New System.Drawing.Point(15, 72)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(294, 1)
        Me.Panel3.TabIndex = 40
        '
        'lbl実績開始年月
        '
        Me.lbl実績開始年月.AutoSize = True
        Me.lbl実績開始年月.ForeColor = System.Drawing.Color.Black
        Me.lbl実績開始年月.Location = New System.Drawing.Point(100, 53)
        Me.lbl実績開始年月.Name = "lbl実績開始年月"
        Me.lbl実績開始年月.Size = New System.Drawing.Size(103, 12)
        Me.lbl実績開始年月.TabIndex = 22
        Me.lbl実績開始年月.Text = "平成YY年MM月から"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(15, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 12)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "実績開始年月："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(66, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "ヶ月後へ"
        '
        'btnトータルテストデータ複写
        '
        Me.btnトータルテストデータ複写.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnトータルテストデータ複写.ForeColor = System.Drawing.Color.Black
        Me.btnトータルテストデータ複写.Location = New System.Drawing.Point(115, 21)
        Me.btnトータルテストデータ複写.Name = "btnトータルテストデータ複写"
        Me.btnトータルテストデータ複写.Size = New System.Drawing.Size(86, 23)
        Me.btnトータルテストデータ複写.TabIndex = 17
        Me.btnトータルテストデータ複写.Text = "更新する"
        Me.btnトータルテストデータ複写.UseVisualStyleBackColor = True
        '
        'txt複写月数
        '
        Me.txt複写月数.ForeColor = System.Drawing.Color.Maroon
        Me.txt複写月数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt複写月数.Location = New System.Drawing.Point(15, 22)
        Me.txt複写月数.Name = "txt複写月数"
        Me.txt複写月数.Size = New System.Drawing.Size(45, 19)
        Me.txt複写月数.TabIndex = 19
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(27, 603)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(166, 23)
        Me.Button4.TabIndex = 20
        Me.Button4.Text = "被保険者証切れを延長する"
        Me.ToolTip1.SetToolTip(Me.Button4, "期限切れのみ当月から6ヶ月後に延長します")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'dlg利用者追加
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(851, 642)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.grpトータルテスト年月更新)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.grp特定条件の利用者作成)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg利用者追加"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "利用者追加"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grp特定条件の利用者作成.ResumeLayout(False)
        Me.grp特定条件の利用者作成.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.grpトータルテスト年月更新.ResumeLayout(False)
        Me.grpトータルテスト年月更新.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
