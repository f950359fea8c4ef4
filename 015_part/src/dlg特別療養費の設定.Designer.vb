<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg特別療養費の設定
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlg特別療養費の設定))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl合計件数 = New System.Windows.Forms.Label()
        Me.lbl合計_単位数回数_公費分 = New System.Windows.Forms.Label()
        Me.lbl合計_単位数回数 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.zBase入退所情報 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.zBase入所 = New System.Windows.Forms.Panel()
        Me.ChkAllCheck = New System.Windows.Forms.CheckBox()
        Me.Lbl入所日補足 = New System.Windows.Forms.Label()
        Me.Lbl入所日 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl制限回数 = New System.Windows.Forms.Label()
        Me.lbl算定単位 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnクリア = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.btn確定 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmb利用者の状態 = New System.Windows.Forms.ComboBox()
        Me.cmb特別療養費 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl利用者負担額 = New System.Windows.Forms.Label()
        Me.picダミーフォーカスセット用 = New System.Windows.Forms.PictureBox()
        Me.lst特別療養費情報 = New 施設版.MyGradSelectList()
        Me.Date入所日 = New 施設版.MyDate()
        Me.date算定日 = New 施設版.MyCalendar()
        Me.num算定回数 = New 施設版.MyNumeric()
        Me.hist特別療養費_病名 = New 施設版.MyHistoryCombo()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.zBase入退所情報.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase入所.SuspendLayout()
        CType(Me.picダミーフォーカスセット用, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(681, 526)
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
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "完了"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(339, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "公費情報："
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(395, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(425, 13)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "12.生活保護　平成24年09月01日～平成24年09月30日　本人負担額：15,000円"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl合計件数)
        Me.Panel1.Controls.Add(Me.lbl合計_単位数回数_公費分)
        Me.Panel1.Controls.Add(Me.lbl合計_単位数回数)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(31, 130)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(789, 24)
        Me.Panel1.TabIndex = 103
        '
        'lbl合計件数
        '
        Me.lbl合計件数.AutoSize = True
        Me.lbl合計件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計件数.Location = New System.Drawing.Point(5, 6)
        Me.lbl合計件数.Name = "lbl合計件数"
        Me.lbl合計件数.Size = New System.Drawing.Size(49, 12)
        Me.lbl合計件数.TabIndex = 92
        Me.lbl合計件数.Text = "全 99 件"
        '
        'lbl合計_単位数回数_公費分
        '
        Me.lbl合計_単位数回数_公費分.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計_単位数回数_公費分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_単位数回数_公費分.Location = New System.Drawing.Point(662, 6)
        Me.lbl合計_単位数回数_公費分.Name = "lbl合計_単位数回数_公費分"
        Me.lbl合計_単位数回数_公費分.Size = New System.Drawing.Size(120, 13)
        Me.lbl合計_単位数回数_公費分.TabIndex = 90
        Me.lbl合計_単位数回数_公費分.Text = "0"
        Me.lbl合計_単位数回数_公費分.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl合計_単位数回数
        '
        Me.lbl合計_単位数回数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計_単位数回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_単位数回数.Location = New System.Drawing.Point(511, 6)
        Me.lbl合計_単位数回数.Name = "lbl合計_単位数回数"
        Me.lbl合計_単位数回数.Size = New System.Drawing.Size(145, 13)
        Me.lbl合計_単位数回数.TabIndex = 89
        Me.lbl合計_単位数回数.Text = "500"
        Me.lbl合計_単位数回数.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(429, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 12)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "合計："
        '
        'zBase入退所情報
        '
        Me.zBase入退所情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase入退所情報.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase入退所情報.Controls.Add(Me.Label11)
        Me.zBase入退所情報.Controls.Add(Me.Label3)
        Me.zBase入退所情報.Controls.Add(Me.Label1)
        Me.zBase入退所情報.Controls.Add(Me.Label2)
        Me.zBase入退所情報.Controls.Add(Me.Label79)
        Me.zBase入退所情報.Controls.Add(Me.Label77)
        Me.zBase入退所情報.Controls.Add(Me.Label67)
        Me.zBase入退所情報.Controls.Add(Me.lst特別療養費情報)
        Me.zBase入退所情報.Controls.Add(Me.Label61)
        Me.zBase入退所情報.Controls.Add(Me.Label62)
        Me.zBase入退所情報.Controls.Add(Me.Label63)
        Me.zBase入退所情報.Controls.Add(Me.PictureBox5)
        Me.zBase入退所情報.Location = New System.Drawing.Point(31, 37)
        Me.zBase入退所情報.Name = "zBase入退所情報"
        Me.zBase入退所情報.Size = New System.Drawing.Size(788, 94)
        Me.zBase入退所情報.TabIndex = 101
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 90
        Me.Label11.Text = "日付"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(715, 12)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "01　　病名１　　　　　　　　　　　　　　　　01　　　　　感染対策指導管理　　　　　5　　　　　10　　　　　　　　　　　50 " & _
    "　　　　　　　0　　　　　　　　　　　　　0"
        Me.Label3.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(662, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "点数×公費回数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(603, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "公費回数"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(511, 6)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(65, 12)
        Me.Label79.TabIndex = 85
        Me.Label79.Text = "点数×回数"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(465, 6)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 12)
        Me.Label77.TabIndex = 83
        Me.Label77.Text = "回数"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(406, 6)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 12)
        Me.Label67.TabIndex = 43
        Me.Label67.Text = "点数"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(36, 5)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 12)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "病名"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(175, 6)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(53, 12)
        Me.Label62.TabIndex = 35
        Me.Label62.Text = "識別番号"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(244, 6)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(29, 12)
        Me.Label63.TabIndex = 35
        Me.Label63.Text = "名称"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(1, 2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(873, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'zBase入所
        '
        Me.zBase入所.Controls.Add(Me.ChkAllCheck)
        Me.zBase入所.Controls.Add(Me.Lbl入所日補足)
        Me.zBase入所.Controls.Add(Me.Date入所日)
        Me.zBase入所.Controls.Add(Me.Lbl入所日)
        Me.zBase入所.Controls.Add(Me.date算定日)
        Me.zBase入所.Controls.Add(Me.Label4)
        Me.zBase入所.Controls.Add(Me.lbl制限回数)
        Me.zBase入所.Controls.Add(Me.lbl算定単位)
        Me.zBase入所.Controls.Add(Me.Label7)
        Me.zBase入所.Controls.Add(Me.btnクリア)
        Me.zBase入所.Controls.Add(Me.num算定回数)
        Me.zBase入所.Controls.Add(Me.btn行削除)
        Me.zBase入所.Controls.Add(Me.btn確定)
        Me.zBase入所.Controls.Add(Me.btn新規)
        Me.zBase入所.Controls.Add(Me.hist特別療養費_病名)
        Me.zBase入所.Controls.Add(Me.cmb利用者の状態)
        Me.zBase入所.Controls.Add(Me.cmb特別療養費)
        Me.zBase入所.Controls.Add(Me.Label70)
        Me.zBase入所.Controls.Add(Me.Label82)
        Me.zBase入所.Controls.Add(Me.Label10)
        Me.zBase入所.Controls.Add(Me.Label81)
        Me.zBase入所.Location = New System.Drawing.Point(31, 159)
        Me.zBase入所.Name = "zBase入所"
        Me.zBase入所.Size = New System.Drawing.Size(720, 364)
        Me.zBase入所.TabIndex = 1
        '
        'ChkAllCheck
        '
        Me.ChkAllCheck.AutoSize = True
        Me.ChkAllCheck.Enabled = False
        Me.ChkAllCheck.Location = New System.Drawing.Point(96, 221)
        Me.ChkAllCheck.Name = "ChkAllCheck"
        Me.ChkAllCheck.Size = New System.Drawing.Size(114, 16)
        Me.ChkAllCheck.TabIndex = 8
        Me.ChkAllCheck.Text = "期間内を全て加算"
        Me.ChkAllCheck.UseVisualStyleBackColor = True
        '
        'Lbl入所日補足
        '
        Me.Lbl入所日補足.AutoSize = True
        Me.Lbl入所日補足.ForeColor = System.Drawing.Color.Gray
        Me.Lbl入所日補足.Location = New System.Drawing.Point(218, 314)
        Me.Lbl入所日補足.Name = "Lbl入所日補足"
        Me.Lbl入所日補足.Size = New System.Drawing.Size(173, 12)
        Me.Lbl入所日補足.TabIndex = 16
        Me.Lbl入所日補足.Text = "（５２.短期集中リハビリ加算で必須）"
        Me.Lbl入所日補足.Visible = False
        '
        'Lbl入所日
        '
        Me.Lbl入所日.AutoSize = True
        Me.Lbl入所日.ForeColor = System.Drawing.Color.Black
        Me.Lbl入所日.Location = New System.Drawing.Point(7, 314)
        Me.Lbl入所日.Name = "Lbl入所日"
        Me.Lbl入所日.Size = New System.Drawing.Size(41, 12)
        Me.Lbl入所日.TabIndex = 14
        Me.Lbl入所日.Text = "入所日"
        Me.Lbl入所日.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(526, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "(３５.重度療養管理で必須)"
        '
        'lbl制限回数
        '
        Me.lbl制限回数.AutoSize = True
        Me.lbl制限回数.ForeColor = System.Drawing.Color.Gray
        Me.lbl制限回数.Location = New System.Drawing.Point(503, 40)
        Me.lbl制限回数.Name = "lbl制限回数"
        Me.lbl制限回数.Size = New System.Drawing.Size(152, 12)
        Me.lbl制限回数.TabIndex = 5
        Me.lbl制限回数.Text = "制限回数：一月につき4回限度"
        '
        'lbl算定単位
        '
        Me.lbl算定単位.AutoSize = True
        Me.lbl算定単位.ForeColor = System.Drawing.Color.Gray
        Me.lbl算定単位.Location = New System.Drawing.Point(332, 40)
        Me.lbl算定単位.Name = "lbl算定単位"
        Me.lbl算定単位.Size = New System.Drawing.Size(148, 12)
        Me.lbl算定単位.TabIndex = 4
        Me.lbl算定単位.Text = "算定単位：一回につき、350点"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "算定日"
        '
        'btnクリア
        '
        Me.btnクリア.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnクリア.Location = New System.Drawing.Point(306, 339)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(64, 22)
        Me.btnクリア.TabIndex = 20
        Me.btnクリア.Tag = "クリア"
        Me.btnクリア.Text = "クリア"
        Me.btnクリア.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn行削除.Location = New System.Drawing.Point(234, 339)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(64, 22)
        Me.btn行削除.TabIndex = 19
        Me.btn行削除.Tag = "行削除"
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'btn確定
        '
        Me.btn確定.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn確定.Location = New System.Drawing.Point(159, 339)
        Me.btn確定.Name = "btn確定"
        Me.btn確定.Size = New System.Drawing.Size(64, 22)
        Me.btn確定.TabIndex = 18
        Me.btn確定.Tag = "確定"
        Me.btn確定.Text = "確定"
        Me.btn確定.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn新規.Location = New System.Drawing.Point(86, 339)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(64, 22)
        Me.btn新規.TabIndex = 17
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'cmb利用者の状態
        '
        Me.cmb利用者の状態.BackColor = System.Drawing.Color.White
        Me.cmb利用者の状態.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb利用者の状態.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb利用者の状態.FormattingEnabled = True
        Me.cmb利用者の状態.Location = New System.Drawing.Point(86, 276)
        Me.cmb利用者の状態.Name = "cmb利用者の状態"
        Me.cmb利用者の状態.Size = New System.Drawing.Size(434, 21)
        Me.cmb利用者の状態.TabIndex = 12
        Me.cmb利用者の状態.Tag = "摘要"
        '
        'cmb特別療養費
        '
        Me.cmb特別療養費.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb特別療養費.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb特別療養費.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb特別療養費.FormattingEnabled = True
        Me.cmb特別療養費.Location = New System.Drawing.Point(86, 36)
        Me.cmb特別療養費.Name = "cmb特別療養費"
        Me.cmb特別療養費.Size = New System.Drawing.Size(235, 21)
        Me.cmb特別療養費.TabIndex = 3
        Me.cmb特別療養費.Tag = "特別療養費_識別番号"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(7, 40)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 12)
        Me.Label70.TabIndex = 2
        Me.Label70.Text = "特別療養費"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(7, 280)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(75, 12)
        Me.Label82.TabIndex = 11
        Me.Label82.Text = "利用者の状態"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(7, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "傷病名"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(7, 250)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(53, 12)
        Me.Label81.TabIndex = 9
        Me.Label81.Text = "算定回数"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(673, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 12)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "利用者負担額："
        '
        'lbl利用者負担額
        '
        Me.lbl利用者負担額.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl利用者負担額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者負担額.Location = New System.Drawing.Point(757, 22)
        Me.lbl利用者負担額.Name = "lbl利用者負担額"
        Me.lbl利用者負担額.Size = New System.Drawing.Size(63, 13)
        Me.lbl利用者負担額.TabIndex = 105
        Me.lbl利用者負担額.Text = "99,999円"
        Me.lbl利用者負担額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picダミーフォーカスセット用
        '
        Me.picダミーフォーカスセット用.Location = New System.Drawing.Point(31, 523)
        Me.picダミーフォーカスセット用.Name = "picダミーフォーカスセット用"
        Me.picダミーフォーカスセット用.Size = New System.Drawing.Size(100, 31)
        Me.picダミーフォーカスセット用.TabIndex = 106
        Me.picダミーフォーカスセット用.TabStop = False
        '
        'lst特別療養費情報
        '
        Me.lst特別療養費情報._Isスクロールバー非表示 = False
        Me.lst特別療養費情報._Isマウスオーバー時の強制フォーカス禁止 = True
        Me.lst特別療養費情報._MyIs有効_ホイール = False
        Me.lst特別療養費情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst特別療養費情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst特別療養費情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst特別療養費情報._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst特別療養費情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst特別療養費情報._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst特別療養費情報._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst特別療養費情報._My無効_表面色 = System.Drawing.Color.White
        Me.lst特別療養費情報._My行の高さ = 17
        Me.lst特別療養費情報._My行表示_無変化 = False
        Me.lst特別療養費情報._My行間 = 0
        Me.lst特別療養費情報._My行頭Index = -1
        Me.lst特別療養費情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst特別療養費情報._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst特別療養費情報._My通常_文字色 = System.Drawing.Color.Black
        Me.lst特別療養費情報._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst特別療養費情報._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst特別療養費情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst特別療養費情報._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst特別療養費情報._My選択中_文字色 = System.Drawing.Color.White
        Me.lst特別療養費情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst特別療養費情報.ListIndex = -1
        Me.lst特別療養費情報.ListIndexWithNoEvent = -1
        Me.lst特別療養費情報.Location = New System.Drawing.Point(1, 21)
        Me.lst特別療養費情報.Name = "lst特別療養費情報"
        Me.lst特別療養費情報.Size = New System.Drawing.Size(783, 68)
        Me.lst特別療養費情報.TabIndex = 40
        '
        'Date入所日
        '
        Me.Date入所日._MyIsReadOnly = False
        Me.Date入所日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date入所日._MyIsボタン表示 = True
        Me.Date入所日._My日付 = New Date(0)
        Me.Date入所日.BackColor = System.Drawing.Color.White
        Me.Date入所日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date入所日.Location = New System.Drawing.Point(86, 310)
        Me.Date入所日.Name = "Date入所日"
        Me.Date入所日.Size = New System.Drawing.Size(126, 19)
        Me.Date入所日.TabIndex = 15
        Me.Date入所日.Tag = "入所日"
        Me.Date入所日.Visible = False
        '
        'date算定日
        '
        Me.date算定日._MyIsExtraデータ表示 = False
        Me.date算定日._MyIsクローズボタン = False
        Me.date算定日._MyIs前月_前年ボタン表示 = True
        Me.date算定日._MyIs日付複数選択可 = True
        Me.date算定日._MyIs月固定 = True
        Me.date算定日._MyIs月移動時にクリックイベントを発生させる = False
        Me.date算定日._MyIs次月_翌年ボタン表示 = True
        Me.date算定日._Myデフォルト年月 = New Date(2013, 2, 26, 0, 0, 0, 0)
        Me.date算定日._Myデフォルト日付 = 0
        Me.date算定日._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.date算定日._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.date算定日._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.date算定日._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.date算定日._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.date算定日._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.date算定日._My当日_文字色 = System.Drawing.Color.White
        Me.date算定日._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.date算定日._My文字フォント = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.date算定日._My無効_右下枠色 = System.Drawing.Color.White
        Me.date算定日._My無効_左上枠色 = System.Drawing.Color.White
        Me.date算定日._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.date算定日._My無効_表面色 = System.Drawing.Color.White
        Me.date算定日._My無効日付リスト = Nothing
        Me.date算定日._My通常_右下枠色 = System.Drawing.Color.White
        Me.date算定日._My通常_左上枠色 = System.Drawing.Color.White
        Me.date算定日._My通常_文字色 = System.Drawing.Color.Black
        Me.date算定日._My通常_表面色 = System.Drawing.Color.White
        Me.date算定日._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.date算定日._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.date算定日._My選択中_文字色 = System.Drawing.Color.White
        Me.date算定日._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.date算定日._My選択日リスト = New Boolean() {True, _
            False, False, False, False, False, False, False, False, False, False, _
            False, False, False, False, False, False, False, False, False, False, _
            False, False, False, False, False, False, False, False, False, False, _
            False}
        Me.date算定日.Is選択済みの日付の再クリックを無視 = False
        Me.date算定日.Location = New System.Drawing.Point(86, 69)
        Me.date算定日.Name = "date算定日"
        Me.date算定日.Size = New System.Drawing.Size(150, 150)
        Me.date算定日.TabIndex = 7
        Me.date算定日.Tag = "算定日"
        '
        'num算定回数
        '
        Me.num算定回数._MyToolTip = ""
        Me.num算定回数.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.num算定回数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num算定回数.Isピリオドを許可する = True
        Me.num算定回数.Isマイナスを許可する = True
        Me.num算定回数.Location = New System.Drawing.Point(86, 245)
        Me.num算定回数.Name = "num算定回数"
        Me.num算定回数.Size = New System.Drawing.Size(35, 19)
        Me.num算定回数.TabIndex = 10
        Me.num算定回数.Tag = "回数"
        '
        'hist特別療養費_病名
        '
        Me.hist特別療養費_病名._MyMax漢字文字数 = 50
        Me.hist特別療養費_病名._Myかな漢字モード = True
        Me.hist特別療養費_病名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist特別療養費_病名._Myツールチップ = Nothing
        Me.hist特別療養費_病名._Myデータ取得または設定 = ""
        Me.hist特別療養費_病名._Myヒストリ項目名 = "特別療養費_病名"
        Me.hist特別療養費_病名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist特別療養費_病名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist特別療養費_病名.Location = New System.Drawing.Point(86, 8)
        Me.hist特別療養費_病名.Name = "hist特別療養費_病名"
        Me.hist特別療養費_病名.Size = New System.Drawing.Size(625, 20)
        Me.hist特別療養費_病名.TabIndex = 1
        Me.hist特別療養費_病名.Tag = "傷病名"
        '
        'dlg特別療養費の設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(839, 564)
        Me.Controls.Add(Me.picダミーフォーカスセット用)
        Me.Controls.Add(Me.lbl利用者負担額)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.zBase入退所情報)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.zBase入所)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg特別療養費の設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "特別療養費の設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.zBase入退所情報.ResumeLayout(False)
        Me.zBase入退所情報.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase入所.ResumeLayout(False)
        Me.zBase入所.PerformLayout()
        CType(Me.picダミーフォーカスセット用, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl合計_単位数回数_公費分 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_単位数回数 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents zBase入退所情報 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lst特別療養費情報 As 施設版.MyGradSelectList
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents zBase入所 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl制限回数 As System.Windows.Forms.Label
    Friend WithEvents lbl算定単位 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnクリア As System.Windows.Forms.Button
    Friend WithEvents num算定回数 As 施設版.MyNumeric
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents btn確定 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents hist特別療養費_病名 As 施設版.MyHistoryCombo
    Friend WithEvents cmb利用者の状態 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb特別療養費 As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents date算定日 As 施設版.MyCalendar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者負担額 As System.Windows.Forms.Label
    Friend WithEvents lbl合計件数 As System.Windows.Forms.Label
    Friend WithEvents picダミーフォーカスセット用 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl入所日補足 As System.Windows.Forms.Label
    Friend WithEvents Date入所日 As 施設版.MyDate
    Friend WithEvents Lbl入所日 As System.Windows.Forms.Label
    Friend WithEvents ChkAllCheck As System.Windows.Forms.CheckBox

End Class
