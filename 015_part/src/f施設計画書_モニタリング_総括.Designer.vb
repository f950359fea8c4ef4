<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設計画書_モニタリング_総括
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
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.lbl合計 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.tc総括 = New System.Windows.Forms.TabControl()
        Me.tp総括 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt所見 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb家族満足度 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb本人満足度 = New System.Windows.Forms.ComboBox()
        Me.開始日付 = New System.Windows.Forms.Label()
        Me.cmb計画作成者 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.btn複写 = New System.Windows.Forms.Button()
        Me.tp意向の変化等 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.rb課題_あり = New System.Windows.Forms.RadioButton()
        Me.rb課題_なし = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rb家族あり = New System.Windows.Forms.RadioButton()
        Me.rb家族なし = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rbアセスメント_あり = New System.Windows.Forms.RadioButton()
        Me.rbアセスメント_なし = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rb本人_あり = New System.Windows.Forms.RadioButton()
        Me.rb本人_なし = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.tp印刷対象 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl日時表示順 = New System.Windows.Forms.Label()
        Me.rb検索_昇順 = New System.Windows.Forms.RadioButton()
        Me.rb検索_降順 = New System.Windows.Forms.RadioButton()
        Me.lbl検索件数 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Pnl行 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl計画書1作成日 = New System.Windows.Forms.Label()
        Me.lbl開催 = New System.Windows.Forms.Label()
        Me.Date作成日 = New 施設版.MyDate()
        Me.Date有効FROM = New 施設版.MyDate()
        Me.Date有効TO = New 施設版.MyDate()
        Me.My施設_計画書PageButton1 = New 施設版.My施設_計画書PageButton()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tc総括.SuspendLayout()
        Me.tp総括.SuspendLayout()
        Me.tp意向の変化等.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tp印刷対象.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(4, 30)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(181, 20)
        Me.cmb計画作成日.TabIndex = 4
        '
        'lbl合計
        '
        Me.lbl合計.AutoSize = True
        Me.lbl合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計.Location = New System.Drawing.Point(912, 577)
        Me.lbl合計.Name = "lbl合計"
        Me.lbl合計.Size = New System.Drawing.Size(0, 12)
        Me.lbl合計.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn削除
        '
        Me.btn削除.Enabled = False
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(930, 44)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(48, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Enabled = False
        Me.btn新規.ForeColor = System.Drawing.Color.Black
        Me.btn新規.Location = New System.Drawing.Point(738, 44)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(58, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(866, 44)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(58, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(802, 44)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(58, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'tc総括
        '
        Me.tc総括.Controls.Add(Me.tp総括)
        Me.tc総括.Controls.Add(Me.tp意向の変化等)
        Me.tc総括.Controls.Add(Me.tp印刷対象)
        Me.tc総括.Location = New System.Drawing.Point(15, 149)
        Me.tc総括.Name = "tc総括"
        Me.tc総括.SelectedIndex = 0
        Me.tc総括.Size = New System.Drawing.Size(974, 501)
        Me.tc総括.TabIndex = 5
        '
        'tp総括
        '
        Me.tp総括.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tp総括.Controls.Add(Me.Label1)
        Me.tp総括.Controls.Add(Me.txt所見)
        Me.tp総括.Controls.Add(Me.Label4)
        Me.tp総括.Controls.Add(Me.cmb家族満足度)
        Me.tp総括.Controls.Add(Me.Label2)
        Me.tp総括.Controls.Add(Me.cmb本人満足度)
        Me.tp総括.Controls.Add(Me.Date作成日)
        Me.tp総括.Controls.Add(Me.開始日付)
        Me.tp総括.Controls.Add(Me.cmb計画作成者)
        Me.tp総括.Controls.Add(Me.Label3)
        Me.tp総括.Controls.Add(Me.Date有効FROM)
        Me.tp総括.Controls.Add(Me.Date有効TO)
        Me.tp総括.Controls.Add(Me.Cmb要介護度)
        Me.tp総括.Controls.Add(Me.Label37)
        Me.tp総括.Controls.Add(Me.Label36)
        Me.tp総括.Controls.Add(Me.Label35)
        Me.tp総括.Controls.Add(Me.btn複写)
        Me.tp総括.Location = New System.Drawing.Point(4, 22)
        Me.tp総括.Name = "tp総括"
        Me.tp総括.Padding = New System.Windows.Forms.Padding(3)
        Me.tp総括.Size = New System.Drawing.Size(966, 475)
        Me.tp総括.TabIndex = 0
        Me.tp総括.Text = " 総括"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(24, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "総括"
        '
        'txt所見
        '
        Me.txt所見.BackColor = System.Drawing.Color.White
        Me.txt所見.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt所見.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt所見.Location = New System.Drawing.Point(107, 210)
        Me.txt所見.MaxLength = 4000
        Me.txt所見.Multiline = True
        Me.txt所見.Name = "txt所見"
        Me.txt所見.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt所見.Size = New System.Drawing.Size(448, 221)
        Me.txt所見.TabIndex = 54
        Me.txt所見.Tag = "総括,varchar"
        Me.txt所見.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(381, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "家族満足度"
        '
        'cmb家族満足度
        '
        Me.cmb家族満足度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb家族満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb家族満足度.FormattingEnabled = True
        Me.cmb家族満足度.Items.AddRange(New Object() {"＋＋＋・・：どちらでもない"})
        Me.cmb家族満足度.Location = New System.Drawing.Point(452, 162)
        Me.cmb家族満足度.Name = "cmb家族満足度"
        Me.cmb家族満足度.Size = New System.Drawing.Size(193, 20)
        Me.cmb家族満足度.TabIndex = 53
        Me.cmb家族満足度.Tag = "家族満足度,varchar"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(24, 165)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "本人満足度"
        '
        'cmb本人満足度
        '
        Me.cmb本人満足度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb本人満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb本人満足度.FormattingEnabled = True
        Me.cmb本人満足度.Items.AddRange(New Object() {"＋＋＋・・：どちらでもない"})
        Me.cmb本人満足度.Location = New System.Drawing.Point(107, 162)
        Me.cmb本人満足度.Name = "cmb本人満足度"
        Me.cmb本人満足度.Size = New System.Drawing.Size(193, 20)
        Me.cmb本人満足度.TabIndex = 51
        Me.cmb本人満足度.Tag = "本人満足度,varchar"
        '
        '開始日付
        '
        Me.開始日付.AutoSize = True
        Me.開始日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.開始日付.ForeColor = System.Drawing.Color.Black
        Me.開始日付.Location = New System.Drawing.Point(381, 127)
        Me.開始日付.Name = "開始日付"
        Me.開始日付.Size = New System.Drawing.Size(65, 12)
        Me.開始日付.TabIndex = 49
        Me.開始日付.Text = "総括作成日"
        '
        'cmb計画作成者
        '
        Me.cmb計画作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成者.FormattingEnabled = True
        Me.cmb計画作成者.Location = New System.Drawing.Point(107, 124)
        Me.cmb計画作成者.Name = "cmb計画作成者"
        Me.cmb計画作成者.Size = New System.Drawing.Size(153, 20)
        Me.cmb計画作成者.TabIndex = 46
        Me.cmb計画作成者.Tag = "作成者,varchar,50"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(24, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "総括作成者"
        '
        'Cmb要介護度
        '
        Me.Cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb要介護度.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.FormattingEnabled = True
        Me.Cmb要介護度.Location = New System.Drawing.Point(107, 59)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.Size = New System.Drawing.Size(84, 21)
        Me.Cmb要介護度.TabIndex = 40
        Me.Cmb要介護度.Tag = "要介護度,varchar,20"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(24, 63)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 43
        Me.Label37.Text = "要介護度"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(238, 94)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "～"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(24, 93)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 44
        Me.Label35.Text = "認定有効期間"
        '
        'btn複写
        '
        Me.btn複写.Location = New System.Drawing.Point(23, 18)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(125, 24)
        Me.btn複写.TabIndex = 6
        Me.btn複写.Text = "利用者情報から複写"
        Me.btn複写.UseVisualStyleBackColor = True
        '
        'tp意向の変化等
        '
        Me.tp意向の変化等.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tp意向の変化等.Controls.Add(Me.Panel4)
        Me.tp意向の変化等.Controls.Add(Me.Panel3)
        Me.tp意向の変化等.Controls.Add(Me.Panel1)
        Me.tp意向の変化等.Controls.Add(Me.Panel2)
        Me.tp意向の変化等.Location = New System.Drawing.Point(4, 22)
        Me.tp意向の変化等.Name = "tp意向の変化等"
        Me.tp意向の変化等.Padding = New System.Windows.Forms.Padding(3)
        Me.tp意向の変化等.Size = New System.Drawing.Size(966, 475)
        Me.tp意向の変化等.TabIndex = 1
        Me.tp意向の変化等.Text = "意向の変化等"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.TextBox4)
        Me.Panel4.Location = New System.Drawing.Point(493, 229)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(410, 216)
        Me.Panel4.TabIndex = 3
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.rb課題_あり)
        Me.Panel8.Controls.Add(Me.rb課題_なし)
        Me.Panel8.Location = New System.Drawing.Point(12, 24)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(227, 20)
        Me.Panel8.TabIndex = 1
        '
        'rb課題_あり
        '
        Me.rb課題_あり.AutoSize = True
        Me.rb課題_あり.Checked = True
        Me.rb課題_あり.Location = New System.Drawing.Point(18, 3)
        Me.rb課題_あり.Name = "rb課題_あり"
        Me.rb課題_あり.Size = New System.Drawing.Size(47, 16)
        Me.rb課題_あり.TabIndex = 0
        Me.rb課題_あり.TabStop = True
        Me.rb課題_あり.Tag = "新しい課題_有無,varchar,50,あり"
        Me.rb課題_あり.Text = "あり"
        Me.rb課題_あり.UseVisualStyleBackColor = True
        '
        'rb課題_なし
        '
        Me.rb課題_なし.AutoSize = True
        Me.rb課題_なし.Location = New System.Drawing.Point(116, 3)
        Me.rb課題_なし.Name = "rb課題_なし"
        Me.rb課題_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb課題_なし.TabIndex = 1
        Me.rb課題_なし.Tag = "新しい課題_有無,varchar,50,なし"
        Me.rb課題_なし.Text = "なし"
        Me.rb課題_なし.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(10, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "新しい課題"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(12, 46)
        Me.TextBox4.MaxLength = 4000
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(387, 162)
        Me.TextBox4.TabIndex = 2
        Me.TextBox4.Tag = "新しい課題,varchar"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Location = New System.Drawing.Point(493, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(410, 219)
        Me.Panel3.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.rb家族あり)
        Me.Panel6.Controls.Add(Me.rb家族なし)
        Me.Panel6.Location = New System.Drawing.Point(12, 22)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(227, 23)
        Me.Panel6.TabIndex = 1
        '
        'rb家族あり
        '
        Me.rb家族あり.AutoSize = True
        Me.rb家族あり.Checked = True
        Me.rb家族あり.Location = New System.Drawing.Point(18, 5)
        Me.rb家族あり.Name = "rb家族あり"
        Me.rb家族あり.Size = New System.Drawing.Size(47, 16)
        Me.rb家族あり.TabIndex = 0
        Me.rb家族あり.TabStop = True
        Me.rb家族あり.Tag = "家族の生活に対する意向の変化_有無,varchar,50,あり"
        Me.rb家族あり.Text = "あり"
        Me.rb家族あり.UseVisualStyleBackColor = True
        '
        'rb家族なし
        '
        Me.rb家族なし.AutoSize = True
        Me.rb家族なし.Location = New System.Drawing.Point(116, 5)
        Me.rb家族なし.Name = "rb家族なし"
        Me.rb家族なし.Size = New System.Drawing.Size(47, 16)
        Me.rb家族なし.TabIndex = 1
        Me.rb家族なし.Tag = "家族の生活に対する意向の変化_有無,varchar,50,なし"
        Me.rb家族なし.Text = "なし"
        Me.rb家族なし.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(10, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(173, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "家族の生活に対する意向の変化"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(12, 46)
        Me.TextBox3.MaxLength = 4000
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3.Size = New System.Drawing.Size(387, 162)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Tag = "家族の生活に対する意向の変化,varchar"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Location = New System.Drawing.Point(23, 229)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(410, 216)
        Me.Panel1.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.rbアセスメント_あり)
        Me.Panel7.Controls.Add(Me.rbアセスメント_なし)
        Me.Panel7.Location = New System.Drawing.Point(12, 24)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(227, 20)
        Me.Panel7.TabIndex = 1
        '
        'rbアセスメント_あり
        '
        Me.rbアセスメント_あり.AutoSize = True
        Me.rbアセスメント_あり.Checked = True
        Me.rbアセスメント_あり.Location = New System.Drawing.Point(18, 3)
        Me.rbアセスメント_あり.Name = "rbアセスメント_あり"
        Me.rbアセスメント_あり.Size = New System.Drawing.Size(47, 16)
        Me.rbアセスメント_あり.TabIndex = 0
        Me.rbアセスメント_あり.TabStop = True
        Me.rbアセスメント_あり.Tag = "再アセスメントの必要性_有無,varchar,50,あり"
        Me.rbアセスメント_あり.Text = "あり"
        Me.rbアセスメント_あり.UseVisualStyleBackColor = True
        '
        'rbアセスメント_なし
        '
        Me.rbアセスメント_なし.AutoSize = True
        Me.rbアセスメント_なし.Location = New System.Drawing.Point(116, 3)
        Me.rbアセスメント_なし.Name = "rbアセスメント_なし"
        Me.rbアセスメント_なし.Size = New System.Drawing.Size(47, 16)
        Me.rbアセスメント_なし.TabIndex = 1
        Me.rbアセスメント_なし.Tag = "再アセスメントの必要性_有無,varchar,50,なし"
        Me.rbアセスメント_なし.Text = "なし"
        Me.rbアセスメント_なし.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(10, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "再アセスメントの必要性"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(12, 46)
        Me.TextBox2.MaxLength = 4000
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(387, 162)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Tag = "再アセスメントの必要性,varchar"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Location = New System.Drawing.Point(23, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(410, 219)
        Me.Panel2.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.rb本人_あり)
        Me.Panel5.Controls.Add(Me.rb本人_なし)
        Me.Panel5.Location = New System.Drawing.Point(12, 22)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(227, 23)
        Me.Panel5.TabIndex = 1
        '
        'rb本人_あり
        '
        Me.rb本人_あり.AutoSize = True
        Me.rb本人_あり.Checked = True
        Me.rb本人_あり.Location = New System.Drawing.Point(18, 5)
        Me.rb本人_あり.Name = "rb本人_あり"
        Me.rb本人_あり.Size = New System.Drawing.Size(47, 16)
        Me.rb本人_あり.TabIndex = 0
        Me.rb本人_あり.TabStop = True
        Me.rb本人_あり.Tag = "利用者の生活に対する意向の変化_有無,varchar,50,あり"
        Me.rb本人_あり.Text = "あり"
        Me.rb本人_あり.UseVisualStyleBackColor = True
        '
        'rb本人_なし
        '
        Me.rb本人_なし.AutoSize = True
        Me.rb本人_なし.Location = New System.Drawing.Point(116, 5)
        Me.rb本人_なし.Name = "rb本人_なし"
        Me.rb本人_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb本人_なし.TabIndex = 1
        Me.rb本人_なし.Tag = "利用者の生活に対する意向の変化_有無,varchar,50,なし"
        Me.rb本人_なし.Text = "なし"
        Me.rb本人_なし.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(10, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(185, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "利用者の生活に対する意向の変化"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(12, 46)
        Me.TextBox1.MaxLength = 4000
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(387, 162)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Tag = "利用者の生活に対する意向の変化,varchar"
        '
        'tp印刷対象
        '
        Me.tp印刷対象.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tp印刷対象.Controls.Add(Me.Label12)
        Me.tp印刷対象.Controls.Add(Me.Label18)
        Me.tp印刷対象.Controls.Add(Me.Label19)
        Me.tp印刷対象.Controls.Add(Me.lbl日時表示順)
        Me.tp印刷対象.Controls.Add(Me.rb検索_昇順)
        Me.tp印刷対象.Controls.Add(Me.rb検索_降順)
        Me.tp印刷対象.Controls.Add(Me.lbl検索件数)
        Me.tp印刷対象.Controls.Add(Me.Label17)
        Me.tp印刷対象.Controls.Add(Me.Label13)
        Me.tp印刷対象.Controls.Add(Me.Label9)
        Me.tp印刷対象.Controls.Add(Me.Label10)
        Me.tp印刷対象.Controls.Add(Me.Label14)
        Me.tp印刷対象.Controls.Add(Me.Label15)
        Me.tp印刷対象.Controls.Add(Me.Label16)
        Me.tp印刷対象.Controls.Add(Me.Pnl行)
        Me.tp印刷対象.Location = New System.Drawing.Point(4, 22)
        Me.tp印刷対象.Name = "tp印刷対象"
        Me.tp印刷対象.Padding = New System.Windows.Forms.Padding(3)
        Me.tp印刷対象.Size = New System.Drawing.Size(966, 475)
        Me.tp印刷対象.TabIndex = 2
        Me.tp印刷対象.Text = "印刷対象"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(602, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 368
        Me.Label12.Text = "【達成度】"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Honeydew
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(869, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 18)
        Me.Label18.TabIndex = 367
        Me.Label18.Text = "実施記録"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(794, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 18)
        Me.Label19.TabIndex = 366
        Me.Label19.Text = "評価記録"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl日時表示順
        '
        Me.lbl日時表示順.AutoSize = True
        Me.lbl日時表示順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日時表示順.Location = New System.Drawing.Point(352, 452)
        Me.lbl日時表示順.Name = "lbl日時表示順"
        Me.lbl日時表示順.Size = New System.Drawing.Size(77, 12)
        Me.lbl日時表示順.TabIndex = 365
        Me.lbl日時表示順.Text = "日時表示順："
        '
        'rb検索_昇順
        '
        Me.rb検索_昇順.AutoSize = True
        Me.rb検索_昇順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb検索_昇順.Location = New System.Drawing.Point(502, 450)
        Me.rb検索_昇順.Name = "rb検索_昇順"
        Me.rb検索_昇順.Size = New System.Drawing.Size(47, 16)
        Me.rb検索_昇順.TabIndex = 364
        Me.rb検索_昇順.Tag = ""
        Me.rb検索_昇順.Text = "昇順"
        Me.rb検索_昇順.UseVisualStyleBackColor = True
        '
        'rb検索_降順
        '
        Me.rb検索_降順.AutoSize = True
        Me.rb検索_降順.Checked = True
        Me.rb検索_降順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb検索_降順.Location = New System.Drawing.Point(435, 450)
        Me.rb検索_降順.Name = "rb検索_降順"
        Me.rb検索_降順.Size = New System.Drawing.Size(47, 16)
        Me.rb検索_降順.TabIndex = 363
        Me.rb検索_降順.TabStop = True
        Me.rb検索_降順.Tag = ""
        Me.rb検索_降順.Text = "降順"
        Me.rb検索_降順.UseVisualStyleBackColor = True
        '
        'lbl検索件数
        '
        Me.lbl検索件数.AutoSize = True
        Me.lbl検索件数.Location = New System.Drawing.Point(883, 452)
        Me.lbl検索件数.Name = "lbl検索件数"
        Me.lbl検索件数.Size = New System.Drawing.Size(59, 12)
        Me.lbl検索件数.TabIndex = 362
        Me.lbl検索件数.Tag = ""
        Me.lbl検索件数.Text = "件数  0件"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(304, 27)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 361
        Me.Label17.Text = "【印刷】"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(470, 27)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 13)
        Me.Label13.TabIndex = 356
        Me.Label13.Text = "本人満足度 家族満足度"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(910, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 360
        Me.Label9.Text = "【継続】"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(668, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(246, 13)
        Me.Label10.TabIndex = 359
        Me.Label10.Text = "【所見】"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(356, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 13)
        Me.Label14.TabIndex = 355
        Me.Label14.Text = "【評価日付/評価者】"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(154, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 13)
        Me.Label15.TabIndex = 354
        Me.Label15.Text = "【短期目標】"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 13)
        Me.Label16.TabIndex = 353
        Me.Label16.Text = "【長期目標】"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl行
        '
        Me.Pnl行.AutoScroll = True
        Me.Pnl行.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl行.Location = New System.Drawing.Point(0, 41)
        Me.Pnl行.Name = "Pnl行"
        Me.Pnl行.Size = New System.Drawing.Size(965, 408)
        Me.Pnl行.TabIndex = 352
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lbl計画書1作成日)
        Me.GroupBox1.Controls.Add(Me.lbl開催)
        Me.GroupBox1.Controls.Add(Me.cmb計画作成日)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(727, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 83)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "モニタリング(総括)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "計画書(1)作成日："
        '
        'lbl計画書1作成日
        '
        Me.lbl計画書1作成日.AutoSize = True
        Me.lbl計画書1作成日.BackColor = System.Drawing.Color.Transparent
        Me.lbl計画書1作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計画書1作成日.ForeColor = System.Drawing.Color.Black
        Me.lbl計画書1作成日.Location = New System.Drawing.Point(129, 60)
        Me.lbl計画書1作成日.Name = "lbl計画書1作成日"
        Me.lbl計画書1作成日.Size = New System.Drawing.Size(49, 13)
        Me.lbl計画書1作成日.TabIndex = 3
        Me.lbl計画書1作成日.Text = "Label1"
        '
        'lbl開催
        '
        Me.lbl開催.AutoSize = True
        Me.lbl開催.ForeColor = System.Drawing.Color.Black
        Me.lbl開催.Location = New System.Drawing.Point(3, 15)
        Me.lbl開催.Name = "lbl開催"
        Me.lbl開催.Size = New System.Drawing.Size(179, 12)
        Me.lbl開催.TabIndex = 1
        Me.lbl開催.Text = "計画書No - 総括No　総括作成日"
        '
        'Date作成日
        '
        Me.Date作成日._MyIsReadOnly = False
        Me.Date作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date作成日._MyIsボタン表示 = True
        Me.Date作成日._My日付 = New Date(0)
        Me.Date作成日.BackColor = System.Drawing.Color.White
        Me.Date作成日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date作成日.Location = New System.Drawing.Point(452, 123)
        Me.Date作成日.Name = "Date作成日"
        Me.Date作成日.Size = New System.Drawing.Size(125, 19)
        Me.Date作成日.TabIndex = 48
        Me.Date作成日.Tag = "作成年月日,datetime"
        '
        'Date有効FROM
        '
        Me.Date有効FROM._MyIsReadOnly = False
        Me.Date有効FROM._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(0)
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効FROM.Location = New System.Drawing.Point(107, 89)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 41
        Me.Date有効FROM.Tag = "認定の有効期間_開始,datetime"
        '
        'Date有効TO
        '
        Me.Date有効TO._MyIsReadOnly = False
        Me.Date有効TO._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効TO._MyIsボタン表示 = True
        Me.Date有効TO._My日付 = New Date(0)
        Me.Date有効TO.BackColor = System.Drawing.Color.White
        Me.Date有効TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効TO.Location = New System.Drawing.Point(261, 89)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.Date有効TO.TabIndex = 42
        Me.Date有効TO.Tag = "認定の有効期間_終了,datetime"
        '
        'My施設_計画書PageButton1
        '
        Me.My施設_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My施設_計画書PageButton1.Location = New System.Drawing.Point(23, 101)
        Me.My施設_計画書PageButton1.Name = "My施設_計画書PageButton1"
        Me.My施設_計画書PageButton1.Size = New System.Drawing.Size(700, 42)
        Me.My施設_計画書PageButton1.TabIndex = 7
        Me.My施設_計画書PageButton1.TabStop = False
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.居宅サービス計画
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(0)
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(0)
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(0)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 6
        Me.My利用者パネル1.TabStop = False
        '
        'f施設計画書_モニタリング_総括
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tc総括)
        Me.Controls.Add(Me.My施設_計画書PageButton1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.lbl合計)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設計画書_モニタリング_総括"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tc総括.ResumeLayout(False)
        Me.tp総括.ResumeLayout(False)
        Me.tp総括.PerformLayout()
        Me.tp意向の変化等.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.tp印刷対象.ResumeLayout(False)
        Me.tp印刷対象.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl合計 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents My利用者パネル1 As 施設版.My利用者パネル
    Friend WithEvents My施設_計画書PageButton1 As 施設版.My施設_計画書PageButton
    Friend WithEvents tc総括 As System.Windows.Forms.TabControl
    Friend WithEvents tp総括 As System.Windows.Forms.TabPage
    Friend WithEvents tp意向の変化等 As System.Windows.Forms.TabPage
    Friend WithEvents btn複写 As System.Windows.Forms.Button
    Friend WithEvents Date有効FROM As 施設版.MyDate
    Friend WithEvents Date有効TO As 施設版.MyDate
    Friend WithEvents Cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmb計画作成者 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Date作成日 As 施設版.MyDate
    Friend WithEvents 開始日付 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb家族満足度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb本人満足度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt所見 As System.Windows.Forms.TextBox
    Friend WithEvents tp印刷対象 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents rb本人_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb本人_あり As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents rb課題_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb課題_あり As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents rb家族なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb家族あり As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents rbアセスメント_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rbアセスメント_あり As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Pnl行 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl計画書1作成日 As System.Windows.Forms.Label
    Friend WithEvents lbl開催 As System.Windows.Forms.Label
    Friend WithEvents lbl日時表示順 As System.Windows.Forms.Label
    Friend WithEvents rb検索_昇順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb検索_降順 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl検索件数 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label12 As Label
End Class
