<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg待機者優先順位のための項目設定_神奈川県準拠_brivitro
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl性別 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rb要介護5 = New System.Windows.Forms.RadioButton()
        Me.rb要介護4 = New System.Windows.Forms.RadioButton()
        Me.rb要介護3 = New System.Windows.Forms.RadioButton()
        Me.rb要介護2 = New System.Windows.Forms.RadioButton()
        Me.rb要介護1 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rb介護者の状況6 = New System.Windows.Forms.RadioButton()
        Me.rb介護者の状況5 = New System.Windows.Forms.RadioButton()
        Me.rb介護者の状況4 = New System.Windows.Forms.RadioButton()
        Me.rb介護者の状況3 = New System.Windows.Forms.RadioButton()
        Me.rb介護者の状況2 = New System.Windows.Forms.RadioButton()
        Me.rb介護者の状況1 = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lbl被保険者証有効期限 = New System.Windows.Forms.Label()
        Me.lbl要介護度 = New System.Windows.Forms.Label()
        Me.lbl生年月日 = New System.Windows.Forms.Label()
        Me.lbl年齢 = New System.Windows.Forms.Label()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl評価基準点数 = New System.Windows.Forms.Label()
        Me.lbl点数_介護度 = New System.Windows.Forms.Label()
        Me.lbl点数_家族の状況 = New System.Windows.Forms.Label()
        Me.btn全Clear = New System.Windows.Forms.Button()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lbl判定方式 = New System.Windows.Forms.Label()
        Me.lblメッセージ = New System.Windows.Forms.Label()
        Me.lbl入所待機期間 = New System.Windows.Forms.Label()
        Me.lbl申込日 = New System.Windows.Forms.Label()
        Me.txt備考 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt自由項目1 = New System.Windows.Forms.TextBox()
        Me.txt自由項目2 = New System.Windows.Forms.TextBox()
        Me.txt自由項目3 = New System.Windows.Forms.TextBox()
        Me.lbl点数_自由項目 = New System.Windows.Forms.Label()
        Me.num自由項目1_点数 = New 施設版.MyNumeric()
        Me.lbl自由項目_総合点数 = New System.Windows.Forms.Label()
        Me.num自由項目2_点数 = New 施設版.MyNumeric()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.num自由項目3_点数 = New 施設版.MyNumeric()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(470, 438)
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(25, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 12)
        Me.Label7.TabIndex = 511
        Me.Label7.Text = "２.介護者の状況"
        '
        'lbl性別
        '
        Me.lbl性別.AutoSize = True
        Me.lbl性別.BackColor = System.Drawing.Color.Transparent
        Me.lbl性別.ForeColor = System.Drawing.Color.White
        Me.lbl性別.Location = New System.Drawing.Point(338, 12)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(29, 12)
        Me.lbl性別.TabIndex = 510
        Me.lbl性別.Text = "女性"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(25, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 12)
        Me.Label5.TabIndex = 509
        Me.Label5.Text = "１. 介護度"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 508
        Me.Label2.Text = "待機者名"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(25, 385)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 12)
        Me.Label13.TabIndex = 524
        Me.Label13.Text = "４. 備考"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(5, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 528
        Me.Label25.Text = "待機点数"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.rb要介護5)
        Me.Panel1.Controls.Add(Me.rb要介護4)
        Me.Panel1.Controls.Add(Me.rb要介護3)
        Me.Panel1.Controls.Add(Me.rb要介護2)
        Me.Panel1.Controls.Add(Me.rb要介護1)
        Me.Panel1.Location = New System.Drawing.Point(120, 127)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(452, 22)
        Me.Panel1.TabIndex = 0
        '
        'rb要介護5
        '
        Me.rb要介護5.AutoSize = True
        Me.rb要介護5.Location = New System.Drawing.Point(368, 2)
        Me.rb要介護5.Name = "rb要介護5"
        Me.rb要介護5.Size = New System.Drawing.Size(67, 16)
        Me.rb要介護5.TabIndex = 4
        Me.rb要介護5.TabStop = True
        Me.rb要介護5.Text = "要介護５"
        Me.rb要介護5.UseVisualStyleBackColor = True
        '
        'rb要介護4
        '
        Me.rb要介護4.AutoSize = True
        Me.rb要介護4.Location = New System.Drawing.Point(275, 2)
        Me.rb要介護4.Name = "rb要介護4"
        Me.rb要介護4.Size = New System.Drawing.Size(67, 16)
        Me.rb要介護4.TabIndex = 3
        Me.rb要介護4.TabStop = True
        Me.rb要介護4.Text = "要介護４"
        Me.rb要介護4.UseVisualStyleBackColor = True
        '
        'rb要介護3
        '
        Me.rb要介護3.AutoSize = True
        Me.rb要介護3.Location = New System.Drawing.Point(187, 2)
        Me.rb要介護3.Name = "rb要介護3"
        Me.rb要介護3.Size = New System.Drawing.Size(67, 16)
        Me.rb要介護3.TabIndex = 2
        Me.rb要介護3.TabStop = True
        Me.rb要介護3.Text = "要介護３"
        Me.rb要介護3.UseVisualStyleBackColor = True
        '
        'rb要介護2
        '
        Me.rb要介護2.AutoSize = True
        Me.rb要介護2.Location = New System.Drawing.Point(97, 2)
        Me.rb要介護2.Name = "rb要介護2"
        Me.rb要介護2.Size = New System.Drawing.Size(67, 16)
        Me.rb要介護2.TabIndex = 1
        Me.rb要介護2.TabStop = True
        Me.rb要介護2.Text = "要介護２"
        Me.rb要介護2.UseVisualStyleBackColor = True
        '
        'rb要介護1
        '
        Me.rb要介護1.AutoSize = True
        Me.rb要介護1.Location = New System.Drawing.Point(7, 2)
        Me.rb要介護1.Name = "rb要介護1"
        Me.rb要介護1.Size = New System.Drawing.Size(67, 16)
        Me.rb要介護1.TabIndex = 0
        Me.rb要介護1.TabStop = True
        Me.rb要介護1.Text = "要介護１"
        Me.rb要介護1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.rb介護者の状況6)
        Me.Panel2.Controls.Add(Me.rb介護者の状況5)
        Me.Panel2.Controls.Add(Me.rb介護者の状況4)
        Me.Panel2.Controls.Add(Me.rb介護者の状況3)
        Me.Panel2.Controls.Add(Me.rb介護者の状況2)
        Me.Panel2.Controls.Add(Me.rb介護者の状況1)
        Me.Panel2.Location = New System.Drawing.Point(120, 154)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(452, 168)
        Me.Panel2.TabIndex = 1
        '
        'rb介護者の状況6
        '
        Me.rb介護者の状況6.AutoSize = True
        Me.rb介護者の状況6.Location = New System.Drawing.Point(7, 139)
        Me.rb介護者の状況6.Name = "rb介護者の状況6"
        Me.rb介護者の状況6.Size = New System.Drawing.Size(305, 16)
        Me.rb介護者の状況6.TabIndex = 5
        Me.rb介護者の状況6.TabStop = True
        Me.rb介護者の状況6.Tag = "6"
        Me.rb介護者の状況6.Text = "介護する者はいるが、就業しているため、十分な介護が困難"
        Me.rb介護者の状況6.UseVisualStyleBackColor = True
        '
        'rb介護者の状況5
        '
        Me.rb介護者の状況5.AutoSize = True
        Me.rb介護者の状況5.Location = New System.Drawing.Point(7, 117)
        Me.rb介護者の状況5.Name = "rb介護者の状況5"
        Me.rb介護者の状況5.Size = New System.Drawing.Size(393, 16)
        Me.rb介護者の状況5.TabIndex = 4
        Me.rb介護者の状況5.TabStop = True
        Me.rb介護者の状況5.Tag = "5"
        Me.rb介護者の状況5.Text = "介護する者はいるが、複数の介護や育児を行っているなど、十分な介護が困難"
        Me.rb介護者の状況5.UseVisualStyleBackColor = True
        '
        'rb介護者の状況4
        '
        Me.rb介護者の状況4.AutoSize = True
        Me.rb介護者の状況4.Location = New System.Drawing.Point(7, 95)
        Me.rb介護者の状況4.Name = "rb介護者の状況4"
        Me.rb介護者の状況4.Size = New System.Drawing.Size(390, 16)
        Me.rb介護者の状況4.TabIndex = 3
        Me.rb介護者の状況4.TabStop = True
        Me.rb介護者の状況4.Tag = "4"
        Me.rb介護者の状況4.Text = "介護する者はいるが、要支援状態、高齢等の状況にあり、十分な介護が困難"
        Me.rb介護者の状況4.UseVisualStyleBackColor = True
        '
        'rb介護者の状況3
        '
        Me.rb介護者の状況3.AutoSize = True
        Me.rb介護者の状況3.Location = New System.Drawing.Point(7, 61)
        Me.rb介護者の状況3.Name = "rb介護者の状況3"
        Me.rb介護者の状況3.Size = New System.Drawing.Size(413, 28)
        Me.rb介護者の状況3.TabIndex = 2
        Me.rb介護者の状況3.TabStop = True
        Me.rb介護者の状況3.Tag = "3"
        Me.rb介護者の状況3.Text = "介護する者はいるが、要介護状態、病気療養中、障害を有するなどの状況にあり、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "十分な介護が困難"
        Me.rb介護者の状況3.UseVisualStyleBackColor = True
        '
        'rb介護者の状況2
        '
        Me.rb介護者の状況2.AutoSize = True
        Me.rb介護者の状況2.Location = New System.Drawing.Point(7, 27)
        Me.rb介護者の状況2.Name = "rb介護者の状況2"
        Me.rb介護者の状況2.Size = New System.Drawing.Size(450, 28)
        Me.rb介護者の状況2.TabIndex = 1
        Me.rb介護者の状況2.TabStop = True
        Me.rb介護者の状況2.Tag = "2"
        Me.rb介護者の状況2.Text = "介護する者はいるが、地理的に離れている若しくは病院等に長期入院中などの状況により、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "事実上介護が不能"
        Me.rb介護者の状況2.UseVisualStyleBackColor = True
        '
        'rb介護者の状況1
        '
        Me.rb介護者の状況1.AutoSize = True
        Me.rb介護者の状況1.Location = New System.Drawing.Point(7, 5)
        Me.rb介護者の状況1.Name = "rb介護者の状況1"
        Me.rb介護者の状況1.Size = New System.Drawing.Size(370, 16)
        Me.rb介護者の状況1.TabIndex = 0
        Me.rb介護者の状況1.TabStop = True
        Me.rb介護者の状況1.Tag = "1"
        Me.rb介護者の状況1.Text = "身寄りがない若しくは家族等がいても疎遠であるなど介護するものがいない"
        Me.rb介護者の状況1.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.lbl被保険者証有効期限)
        Me.Panel13.Controls.Add(Me.lbl要介護度)
        Me.Panel13.Controls.Add(Me.lbl生年月日)
        Me.Panel13.Controls.Add(Me.lbl年齢)
        Me.Panel13.Controls.Add(Me.lbl氏名)
        Me.Panel13.Controls.Add(Me.lbl性別)
        Me.Panel13.Controls.Add(Me.Label2)
        Me.Panel13.Location = New System.Drawing.Point(24, 35)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(445, 50)
        Me.Panel13.TabIndex = 542
        '
        'lbl被保険者証有効期限
        '
        Me.lbl被保険者証有効期限.BackColor = System.Drawing.Color.Transparent
        Me.lbl被保険者証有効期限.ForeColor = System.Drawing.Color.White
        Me.lbl被保険者証有効期限.Location = New System.Drawing.Point(9, 29)
        Me.lbl被保険者証有効期限.Name = "lbl被保険者証有効期限"
        Me.lbl被保険者証有効期限.Size = New System.Drawing.Size(421, 14)
        Me.lbl被保険者証有効期限.TabIndex = 602
        Me.lbl被保険者証有効期限.Text = "被保険者証有効期限：平成22年11月1日 新規申請中"
        Me.lbl被保険者証有効期限.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl要介護度
        '
        Me.lbl要介護度.AutoSize = True
        Me.lbl要介護度.BackColor = System.Drawing.Color.Transparent
        Me.lbl要介護度.ForeColor = System.Drawing.Color.White
        Me.lbl要介護度.Location = New System.Drawing.Point(381, 12)
        Me.lbl要介護度.Name = "lbl要介護度"
        Me.lbl要介護度.Size = New System.Drawing.Size(49, 12)
        Me.lbl要介護度.TabIndex = 514
        Me.lbl要介護度.Text = "要介護３"
        '
        'lbl生年月日
        '
        Me.lbl生年月日.AutoSize = True
        Me.lbl生年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日.ForeColor = System.Drawing.Color.White
        Me.lbl生年月日.Location = New System.Drawing.Point(194, 12)
        Me.lbl生年月日.Name = "lbl生年月日"
        Me.lbl生年月日.Size = New System.Drawing.Size(97, 12)
        Me.lbl生年月日.TabIndex = 513
        Me.lbl生年月日.Text = "昭和 3年 6月15日"
        '
        'lbl年齢
        '
        Me.lbl年齢.AutoSize = True
        Me.lbl年齢.BackColor = System.Drawing.Color.Transparent
        Me.lbl年齢.ForeColor = System.Drawing.Color.White
        Me.lbl年齢.Location = New System.Drawing.Point(294, 12)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(41, 12)
        Me.lbl年齢.TabIndex = 512
        Me.lbl年齢.Text = "（82歳）"
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.Transparent
        Me.lbl氏名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl氏名.ForeColor = System.Drawing.Color.White
        Me.lbl氏名.Location = New System.Drawing.Point(71, 9)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(115, 16)
        Me.lbl氏名.TabIndex = 511
        Me.lbl氏名.Text = "山田　太郎"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label4)
        Me.Panel14.Controls.Add(Me.lbl評価基準点数)
        Me.Panel14.Controls.Add(Me.Label25)
        Me.Panel14.Location = New System.Drawing.Point(468, 35)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(144, 50)
        Me.Panel14.TabIndex = 543
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(118, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 512
        Me.Label4.Text = "点"
        '
        'lbl評価基準点数
        '
        Me.lbl評価基準点数.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価基準点数.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl評価基準点数.ForeColor = System.Drawing.Color.White
        Me.lbl評価基準点数.Location = New System.Drawing.Point(74, 15)
        Me.lbl評価基準点数.Name = "lbl評価基準点数"
        Me.lbl評価基準点数.Size = New System.Drawing.Size(44, 20)
        Me.lbl評価基準点数.TabIndex = 511
        Me.lbl評価基準点数.Text = "55"
        Me.lbl評価基準点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護度
        '
        Me.lbl点数_介護度.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護度.Location = New System.Drawing.Point(571, 132)
        Me.lbl点数_介護度.Name = "lbl点数_介護度"
        Me.lbl点数_介護度.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護度.TabIndex = 544
        Me.lbl点数_介護度.Text = "XX点"
        Me.lbl点数_介護度.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_家族の状況
        '
        Me.lbl点数_家族の状況.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_家族の状況.Location = New System.Drawing.Point(571, 156)
        Me.lbl点数_家族の状況.Name = "lbl点数_家族の状況"
        Me.lbl点数_家族の状況.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_家族の状況.TabIndex = 545
        Me.lbl点数_家族の状況.Text = "XX点"
        Me.lbl点数_家族の状況.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn全Clear
        '
        Me.btn全Clear.Location = New System.Drawing.Point(18, 441)
        Me.btn全Clear.Name = "btn全Clear"
        Me.btn全Clear.Size = New System.Drawing.Size(67, 22)
        Me.btn全Clear.TabIndex = 10
        Me.btn全Clear.Text = "全Clear"
        Me.btn全Clear.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.lbl判定方式)
        Me.Panel15.Location = New System.Drawing.Point(415, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(197, 20)
        Me.Panel15.TabIndex = 558
        '
        'lbl判定方式
        '
        Me.lbl判定方式.BackColor = System.Drawing.Color.Transparent
        Me.lbl判定方式.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl判定方式.ForeColor = System.Drawing.Color.White
        Me.lbl判定方式.Location = New System.Drawing.Point(0, 0)
        Me.lbl判定方式.Name = "lbl判定方式"
        Me.lbl判定方式.Size = New System.Drawing.Size(193, 16)
        Me.lbl判定方式.TabIndex = 528
        Me.lbl判定方式.Text = "神奈川県　準拠"
        Me.lbl判定方式.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblメッセージ
        '
        Me.lblメッセージ.AutoSize = True
        Me.lblメッセージ.BackColor = System.Drawing.Color.Transparent
        Me.lblメッセージ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblメッセージ.Location = New System.Drawing.Point(147, 444)
        Me.lblメッセージ.Name = "lblメッセージ"
        Me.lblメッセージ.Size = New System.Drawing.Size(139, 12)
        Me.lblメッセージ.TabIndex = 560
        Me.lblメッセージ.Text = "選択項目に抜けがあります。"
        '
        'lbl入所待機期間
        '
        Me.lbl入所待機期間.AutoSize = True
        Me.lbl入所待機期間.BackColor = System.Drawing.Color.Transparent
        Me.lbl入所待機期間.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入所待機期間.ForeColor = System.Drawing.Color.SeaGreen
        Me.lbl入所待機期間.Location = New System.Drawing.Point(228, 104)
        Me.lbl入所待機期間.Name = "lbl入所待機期間"
        Me.lbl入所待機期間.Size = New System.Drawing.Size(112, 13)
        Me.lbl入所待機期間.TabIndex = 566
        Me.lbl入所待機期間.Text = "～１２ヶ月 待機中"
        '
        'lbl申込日
        '
        Me.lbl申込日.AutoSize = True
        Me.lbl申込日.BackColor = System.Drawing.Color.Transparent
        Me.lbl申込日.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込日.ForeColor = System.Drawing.Color.Black
        Me.lbl申込日.Location = New System.Drawing.Point(103, 104)
        Me.lbl申込日.Name = "lbl申込日"
        Me.lbl申込日.Size = New System.Drawing.Size(117, 13)
        Me.lbl申込日.TabIndex = 564
        Me.lbl申込日.Text = "平成24年12月1日"
        '
        'txt備考
        '
        Me.txt備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt備考.Location = New System.Drawing.Point(120, 382)
        Me.txt備考.MaxLength = 115
        Me.txt備考.Multiline = True
        Me.txt備考.Name = "txt備考"
        Me.txt備考.Size = New System.Drawing.Size(417, 45)
        Me.txt備考.TabIndex = 9
        Me.txt備考.Text = "１２３４５６７８９あ１２３４５６７８９い１２３４５６７８９う１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "１２３４５６７８９あ１２３４５６７８９い１２３４５６７８９う１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "１２３４５６７８９あ１２３４５６７８９い１２３４５６７８９う１２３４"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(25, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 567
        Me.Label6.Text = "申込年月日："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(25, 336)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 12)
        Me.Label1.TabIndex = 568
        Me.Label1.Text = "３. 自由項目"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(118, 336)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 569
        Me.Label3.Text = "項目①"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(272, 336)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 570
        Me.Label8.Text = "項目②"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(423, 336)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 571
        Me.Label9.Text = "項目③"
        '
        'txt自由項目1
        '
        Me.txt自由項目1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由項目1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt自由項目1.Location = New System.Drawing.Point(120, 351)
        Me.txt自由項目1.MaxLength = 10
        Me.txt自由項目1.Name = "txt自由項目1"
        Me.txt自由項目1.Size = New System.Drawing.Size(100, 19)
        Me.txt自由項目1.TabIndex = 3
        '
        'txt自由項目2
        '
        Me.txt自由項目2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由項目2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt自由項目2.Location = New System.Drawing.Point(274, 351)
        Me.txt自由項目2.MaxLength = 10
        Me.txt自由項目2.Name = "txt自由項目2"
        Me.txt自由項目2.Size = New System.Drawing.Size(100, 19)
        Me.txt自由項目2.TabIndex = 5
        '
        'txt自由項目3
        '
        Me.txt自由項目3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由項目3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt自由項目3.Location = New System.Drawing.Point(425, 351)
        Me.txt自由項目3.MaxLength = 10
        Me.txt自由項目3.Name = "txt自由項目3"
        Me.txt自由項目3.Size = New System.Drawing.Size(100, 19)
        Me.txt自由項目3.TabIndex = 7
        '
        'lbl点数_自由項目
        '
        Me.lbl点数_自由項目.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_自由項目.Location = New System.Drawing.Point(228, 355)
        Me.lbl点数_自由項目.Name = "lbl点数_自由項目"
        Me.lbl点数_自由項目.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_自由項目.TabIndex = 4
        Me.lbl点数_自由項目.Text = "点"
        Me.lbl点数_自由項目.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'num自由項目1_点数
        '
        Me.num自由項目1_点数._MyToolTip = ""
        Me.num自由項目1_点数.BackColor = System.Drawing.Color.White
        Me.num自由項目1_点数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num自由項目1_点数.Isピリオドを許可する = False
        Me.num自由項目1_点数.Isマイナスを許可する = False
        Me.num自由項目1_点数.Location = New System.Drawing.Point(221, 351)
        Me.num自由項目1_点数.Name = "num自由項目1_点数"
        Me.num自由項目1_点数.Size = New System.Drawing.Size(19, 19)
        Me.num自由項目1_点数.TabIndex = 4
        '
        'lbl自由項目_総合点数
        '
        Me.lbl自由項目_総合点数.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由項目_総合点数.Location = New System.Drawing.Point(571, 355)
        Me.lbl自由項目_総合点数.Name = "lbl自由項目_総合点数"
        Me.lbl自由項目_総合点数.Size = New System.Drawing.Size(31, 14)
        Me.lbl自由項目_総合点数.TabIndex = 578
        Me.lbl自由項目_総合点数.Text = "XX点"
        Me.lbl自由項目_総合点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'num自由項目2_点数
        '
        Me.num自由項目2_点数._MyToolTip = ""
        Me.num自由項目2_点数.BackColor = System.Drawing.Color.White
        Me.num自由項目2_点数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num自由項目2_点数.Isピリオドを許可する = False
        Me.num自由項目2_点数.Isマイナスを許可する = False
        Me.num自由項目2_点数.Location = New System.Drawing.Point(375, 351)
        Me.num自由項目2_点数.Name = "num自由項目2_点数"
        Me.num自由項目2_点数.Size = New System.Drawing.Size(19, 19)
        Me.num自由項目2_点数.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(382, 355)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 12)
        Me.Label11.TabIndex = 579
        Me.Label11.Text = "点"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'num自由項目3_点数
        '
        Me.num自由項目3_点数._MyToolTip = ""
        Me.num自由項目3_点数.BackColor = System.Drawing.Color.White
        Me.num自由項目3_点数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num自由項目3_点数.Isピリオドを許可する = False
        Me.num自由項目3_点数.Isマイナスを許可する = False
        Me.num自由項目3_点数.Location = New System.Drawing.Point(526, 351)
        Me.num自由項目3_点数.Name = "num自由項目3_点数"
        Me.num自由項目3_点数.Size = New System.Drawing.Size(19, 19)
        Me.num自由項目3_点数.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(533, 355)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 12)
        Me.Label12.TabIndex = 581
        Me.Label12.Text = "点"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlg待機者優先順位のための項目設定_神奈川県準拠_brivitro
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(628, 476)
        Me.Controls.Add(Me.num自由項目3_点数)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.num自由項目2_点数)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbl自由項目_総合点数)
        Me.Controls.Add(Me.num自由項目1_点数)
        Me.Controls.Add(Me.lbl点数_自由項目)
        Me.Controls.Add(Me.txt自由項目3)
        Me.Controls.Add(Me.txt自由項目2)
        Me.Controls.Add(Me.txt自由項目1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl入所待機期間)
        Me.Controls.Add(Me.txt備考)
        Me.Controls.Add(Me.lbl申込日)
        Me.Controls.Add(Me.lblメッセージ)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.btn全Clear)
        Me.Controls.Add(Me.lbl点数_家族の状況)
        Me.Controls.Add(Me.lbl点数_介護度)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg待機者優先順位のための項目設定_神奈川県準拠_brivitro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "待機者優先順位のための項目設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rb要介護4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb要介護3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb要介護2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb要介護1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rb介護者の状況3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb介護者の状況2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb介護者の状況1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl年齢 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl評価基準点数 As System.Windows.Forms.Label
    Friend WithEvents lbl生年月日 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護度 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_家族の状況 As System.Windows.Forms.Label
    Friend WithEvents btn全Clear As System.Windows.Forms.Button
    Friend WithEvents lbl要介護度 As System.Windows.Forms.Label
    Friend WithEvents rb要介護5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lbl判定方式 As System.Windows.Forms.Label
    Friend WithEvents lblメッセージ As System.Windows.Forms.Label
    Friend WithEvents txt備考 As System.Windows.Forms.TextBox
    Friend WithEvents lbl入所待機期間 As System.Windows.Forms.Label
    Friend WithEvents lbl申込日 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt自由項目1 As System.Windows.Forms.TextBox
    Friend WithEvents txt自由項目2 As System.Windows.Forms.TextBox
    Friend WithEvents txt自由項目3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl点数_自由項目 As System.Windows.Forms.Label
    Friend WithEvents num自由項目1_点数 As 施設版.MyNumeric
    Friend WithEvents lbl自由項目_総合点数 As System.Windows.Forms.Label
    Friend WithEvents num自由項目2_点数 As 施設版.MyNumeric
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents num自由項目3_点数 As 施設版.MyNumeric
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl被保険者証有効期限 As System.Windows.Forms.Label
    Friend WithEvents rb介護者の状況6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb介護者の状況5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb介護者の状況4 As System.Windows.Forms.RadioButton

End Class
