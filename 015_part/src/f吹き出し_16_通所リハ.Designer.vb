<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_16_通所リハ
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
        Me.components = New System.ComponentModel.Container()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkリハビリテーションマネジメント加算 = New System.Windows.Forms.CheckBox()
        Me.chk入浴介助加算 = New System.Windows.Forms.CheckBox()
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label()
        Me.line = New System.Windows.Forms.Panel()
        Me.line_gray = New System.Windows.Forms.PictureBox()
        Me.line_white = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl施設等の区分 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chk准資格者 = New System.Windows.Forms.CheckBox()
        Me.chk療法士体制強化 = New System.Windows.Forms.CheckBox()
        Me.Panel172 = New System.Windows.Forms.Panel()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.RadioButton393 = New System.Windows.Forms.RadioButton()
        Me.RadioButton394 = New System.Windows.Forms.RadioButton()
        Me.RadioButton395 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton()
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton()
        Me.radio減算_なし = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl事業所名称 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox()
        Me.chk日常生活上の世話 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chk口腔機能向上加算 = New System.Windows.Forms.CheckBox()
        Me.chk栄養マネジメント加算 = New System.Windows.Forms.CheckBox()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lbl単位数 = New System.Windows.Forms.Label()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.baseサービス種類 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.radio単位3_提供時間 = New System.Windows.Forms.RadioButton()
        Me.radio単位2_提供時間 = New System.Windows.Forms.RadioButton()
        Me.radio単位1_提供時間 = New System.Windows.Forms.RadioButton()
        Me.time開始時間 = New 施設版.MyTime()
        Me.time終了時間 = New 施設版.MyTime()
        Me.chk個別リハビリ実施加算 = New System.Windows.Forms.CheckBox()
        Me.chk認知症短期集中リハビリ加算 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.date退院日 = New 施設版.MyDate()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.radio短期集中加算_3月以内 = New System.Windows.Forms.RadioButton()
        Me.radio短期集中加算_1月以内 = New System.Windows.Forms.RadioButton()
        Me.radio短期集中加算_なし = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chk老健での通所リハビリ計画の作成 = New System.Windows.Forms.CheckBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.dateカレンダー = New 施設版.MyCalendar()
        Me.picタイトル = New System.Windows.Forms.PictureBox()
        Me.base背景 = New System.Windows.Forms.PictureBox()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.baseサービス種類.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Gainsboro
        Me.Label30.Location = New System.Drawing.Point(13, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 345
        Me.Label30.Text = "減算指定"
        '
        'chkリハビリテーションマネジメント加算
        '
        Me.chkリハビリテーションマネジメント加算.AutoSize = True
        Me.chkリハビリテーションマネジメント加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chkリハビリテーションマネジメント加算.Location = New System.Drawing.Point(171, 195)
        Me.chkリハビリテーションマネジメント加算.Name = "chkリハビリテーションマネジメント加算"
        Me.chkリハビリテーションマネジメント加算.Size = New System.Drawing.Size(178, 16)
        Me.chkリハビリテーションマネジメント加算.TabIndex = 383
        Me.chkリハビリテーションマネジメント加算.Text = "リハビリテーションマネジメント加算"
        Me.chkリハビリテーションマネジメント加算.UseVisualStyleBackColor = False
        '
        'chk入浴介助加算
        '
        Me.chk入浴介助加算.AutoSize = True
        Me.chk入浴介助加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk入浴介助加算.Location = New System.Drawing.Point(171, 172)
        Me.chk入浴介助加算.Name = "chk入浴介助加算"
        Me.chk入浴介助加算.Size = New System.Drawing.Size(96, 16)
        Me.chk入浴介助加算.TabIndex = 382
        Me.chk入浴介助加算.Text = "入浴介助加算"
        Me.chk入浴介助加算.UseVisualStyleBackColor = False
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(108, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "通所リハビリサービス"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 355)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, 0)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl施設等の区分)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.chk准資格者)
        Me.GroupBox1.Controls.Add(Me.chk療法士体制強化)
        Me.GroupBox1.Controls.Add(Me.Panel172)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Location = New System.Drawing.Point(163, 422)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 170)
        Me.GroupBox1.TabIndex = 331
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "提供事業所"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(6, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 21)
        Me.Label4.TabIndex = 408
        Me.Label4.Text = "非表示中！"
        Me.Label4.Visible = False
        '
        'lbl施設等の区分
        '
        Me.lbl施設等の区分.AutoSize = True
        Me.lbl施設等の区分.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl施設等の区分.Location = New System.Drawing.Point(106, 86)
        Me.lbl施設等の区分.Name = "lbl施設等の区分"
        Me.lbl施設等の区分.Size = New System.Drawing.Size(97, 12)
        Me.lbl施設等の区分.TabIndex = 407
        Me.lbl施設等の区分.Text = "3.小規模型事業所"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(19, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 12)
        Me.Label3.TabIndex = 406
        Me.Label3.Text = "施設等の区分："
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(287, 13)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(45, 19)
        Me.Panel5.TabIndex = 405
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "地域内"
        '
        'chk准資格者
        '
        Me.chk准資格者.AutoSize = True
        Me.chk准資格者.BackColor = System.Drawing.Color.Gainsboro
        Me.chk准資格者.Location = New System.Drawing.Point(19, 106)
        Me.chk准資格者.Name = "chk准資格者"
        Me.chk准資格者.Size = New System.Drawing.Size(219, 16)
        Me.chk准資格者.TabIndex = 403
        Me.chk准資格者.Text = "准資格者でのサービス提供（2時間未満）"
        Me.chk准資格者.UseVisualStyleBackColor = False
        '
        'chk療法士体制強化
        '
        Me.chk療法士体制強化.AutoSize = True
        Me.chk療法士体制強化.BackColor = System.Drawing.Color.Gainsboro
        Me.chk療法士体制強化.Location = New System.Drawing.Point(19, 127)
        Me.chk療法士体制強化.Name = "chk療法士体制強化"
        Me.chk療法士体制強化.Size = New System.Drawing.Size(228, 16)
        Me.chk療法士体制強化.TabIndex = 404
        Me.chk療法士体制強化.Text = "療法士２名以上の配置加算（2時間未満）"
        Me.chk療法士体制強化.UseVisualStyleBackColor = False
        '
        'Panel172
        '
        Me.Panel172.Controls.Add(Me.Label267)
        Me.Panel172.Controls.Add(Me.RadioButton393)
        Me.Panel172.Controls.Add(Me.RadioButton394)
        Me.Panel172.Controls.Add(Me.RadioButton395)
        Me.Panel172.Location = New System.Drawing.Point(15, 57)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(303, 20)
        Me.Panel172.TabIndex = 403
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(2, 5)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(138, 12)
        Me.Label267.TabIndex = 390
        Me.Label267.Text = "サービス提供体制強化加算"
        '
        'RadioButton393
        '
        Me.RadioButton393.AutoSize = True
        Me.RadioButton393.Location = New System.Drawing.Point(223, 3)
        Me.RadioButton393.Name = "RadioButton393"
        Me.RadioButton393.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton393.TabIndex = 2
        Me.RadioButton393.TabStop = True
        Me.RadioButton393.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton393.Text = "Ⅱ"
        Me.RadioButton393.UseVisualStyleBackColor = True
        '
        'RadioButton394
        '
        Me.RadioButton394.AutoSize = True
        Me.RadioButton394.Location = New System.Drawing.Point(186, 3)
        Me.RadioButton394.Name = "RadioButton394"
        Me.RadioButton394.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton394.TabIndex = 1
        Me.RadioButton394.TabStop = True
        Me.RadioButton394.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton394.Text = "Ⅰ"
        Me.RadioButton394.UseVisualStyleBackColor = True
        '
        'RadioButton395
        '
        Me.RadioButton395.AutoSize = True
        Me.RadioButton395.Location = New System.Drawing.Point(143, 3)
        Me.RadioButton395.Name = "RadioButton395"
        Me.RadioButton395.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton395.TabIndex = 0
        Me.RadioButton395.TabStop = True
        Me.RadioButton395.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton395.Text = "なし"
        Me.RadioButton395.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.CheckBox4)
        Me.Panel4.Location = New System.Drawing.Point(124, 146)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(206, 20)
        Me.Panel4.TabIndex = 404
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "中山間地域等："
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox4.Location = New System.Drawing.Point(86, 1)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(121, 16)
        Me.CheckBox4.TabIndex = 396
        Me.CheckBox4.Text = "居住者サービス加算"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.radio減算_職員欠員)
        Me.Panel2.Controls.Add(Me.radio減算_定員超過)
        Me.Panel2.Controls.Add(Me.radio減算_なし)
        Me.Panel2.Location = New System.Drawing.Point(72, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(198, 20)
        Me.Panel2.TabIndex = 344
        '
        'radio減算_職員欠員
        '
        Me.radio減算_職員欠員.AutoSize = True
        Me.radio減算_職員欠員.Location = New System.Drawing.Point(124, 3)
        Me.radio減算_職員欠員.Name = "radio減算_職員欠員"
        Me.radio減算_職員欠員.Size = New System.Drawing.Size(71, 16)
        Me.radio減算_職員欠員.TabIndex = 2
        Me.radio減算_職員欠員.TabStop = True
        Me.radio減算_職員欠員.Text = "職員欠員"
        Me.radio減算_職員欠員.UseVisualStyleBackColor = True
        '
        'radio減算_定員超過
        '
        Me.radio減算_定員超過.AutoSize = True
        Me.radio減算_定員超過.Location = New System.Drawing.Point(51, 3)
        Me.radio減算_定員超過.Name = "radio減算_定員超過"
        Me.radio減算_定員超過.Size = New System.Drawing.Size(71, 16)
        Me.radio減算_定員超過.TabIndex = 1
        Me.radio減算_定員超過.TabStop = True
        Me.radio減算_定員超過.Text = "定員超過"
        Me.radio減算_定員超過.UseVisualStyleBackColor = True
        '
        'radio減算_なし
        '
        Me.radio減算_なし.AutoSize = True
        Me.radio減算_なし.Location = New System.Drawing.Point(4, 3)
        Me.radio減算_なし.Name = "radio減算_なし"
        Me.radio減算_なし.Size = New System.Drawing.Size(42, 16)
        Me.radio減算_なし.TabIndex = 0
        Me.radio減算_なし.TabStop = True
        Me.radio減算_なし.Text = "なし"
        Me.radio減算_なし.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl事業所名称)
        Me.Panel1.Location = New System.Drawing.Point(44, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(242, 19)
        Me.Panel1.TabIndex = 342
        '
        'lbl事業所名称
        '
        Me.lbl事業所名称.ForeColor = System.Drawing.Color.Blue
        Me.lbl事業所名称.Location = New System.Drawing.Point(2, 3)
        Me.lbl事業所名称.Name = "lbl事業所名称"
        Me.lbl事業所名称.Size = New System.Drawing.Size(235, 14)
        Me.lbl事業所名称.TabIndex = 0
        Me.lbl事業所名称.Text = "事業所一覧からお選び下さい"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Gainsboro
        Me.Label29.Location = New System.Drawing.Point(14, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "名称"
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(283, 172)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.Size = New System.Drawing.Size(180, 16)
        Me.chk若年性認知症ケア加算.TabIndex = 384
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        Me.chk若年性認知症ケア加算.UseVisualStyleBackColor = False
        '
        'chk日常生活上の世話
        '
        Me.chk日常生活上の世話.AutoSize = True
        Me.chk日常生活上の世話.BackColor = System.Drawing.Color.Gainsboro
        Me.chk日常生活上の世話.Location = New System.Drawing.Point(91, 99)
        Me.chk日常生活上の世話.Name = "chk日常生活上の世話"
        Me.chk日常生活上の世話.Size = New System.Drawing.Size(218, 16)
        Me.chk日常生活上の世話.TabIndex = 389
        Me.chk日常生活上の世話.Text = "日常生活上の世話（8時間以上の算定）"
        Me.chk日常生活上の世話.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Gainsboro
        Me.Label14.ForeColor = System.Drawing.Color.Green
        Me.Label14.Location = New System.Drawing.Point(292, 310)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 12)
        Me.Label14.TabIndex = 388
        Me.Label14.Text = "（月2回限度）"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Gainsboro
        Me.Label13.ForeColor = System.Drawing.Color.Green
        Me.Label13.Location = New System.Drawing.Point(292, 290)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 12)
        Me.Label13.TabIndex = 387
        Me.Label13.Text = "（月2回限度）"
        '
        'chk口腔機能向上加算
        '
        Me.chk口腔機能向上加算.AutoSize = True
        Me.chk口腔機能向上加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk口腔機能向上加算.Location = New System.Drawing.Point(171, 309)
        Me.chk口腔機能向上加算.Name = "chk口腔機能向上加算"
        Me.chk口腔機能向上加算.Size = New System.Drawing.Size(120, 16)
        Me.chk口腔機能向上加算.TabIndex = 386
        Me.chk口腔機能向上加算.Text = "口腔機能向上加算"
        Me.chk口腔機能向上加算.UseVisualStyleBackColor = False
        '
        'chk栄養マネジメント加算
        '
        Me.chk栄養マネジメント加算.AutoSize = True
        Me.chk栄養マネジメント加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk栄養マネジメント加算.Location = New System.Drawing.Point(171, 289)
        Me.chk栄養マネジメント加算.Name = "chk栄養マネジメント加算"
        Me.chk栄養マネジメント加算.Size = New System.Drawing.Size(96, 16)
        Me.chk栄養マネジメント加算.TabIndex = 385
        Me.chk栄養マネジメント加算.Text = "栄養改善加算"
        Me.chk栄養マネジメント加算.UseVisualStyleBackColor = False
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDuration.Location = New System.Drawing.Point(199, 16)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(77, 12)
        Me.lblDuration.TabIndex = 18
        Me.lblDuration.Text = "【　　　分未満】"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.BackColor = System.Drawing.Color.Gainsboro
        Me.lblFrom.Location = New System.Drawing.Point(123, 15)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(17, 12)
        Me.lblFrom.TabIndex = 17
        Me.lblFrom.Text = "～"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(344, 383)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(428, 383)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 19)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Location = New System.Drawing.Point(7, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "提供時間"
        '
        'lbl単位数
        '
        Me.lbl単位数.AutoSize = True
        Me.lbl単位数.Location = New System.Drawing.Point(10, 391)
        Me.lbl単位数.Name = "lbl単位数"
        Me.lbl単位数.Size = New System.Drawing.Size(217, 12)
        Me.lbl単位数.TabIndex = 334
        Me.lbl単位数.Text = "基本単位数 1,234単位×　2日= 2,468単位"
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(10, 364)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(197, 12)
        Me.lblMsg.TabIndex = 337
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.GroupBox2)
        Me.baseサービス種類.Controls.Add(Me.chk個別リハビリ実施加算)
        Me.baseサービス種類.Controls.Add(Me.chk認知症短期集中リハビリ加算)
        Me.baseサービス種類.Controls.Add(Me.Panel3)
        Me.baseサービス種類.Controls.Add(Me.date退院日)
        Me.baseサービス種類.Controls.Add(Me.Label27)
        Me.baseサービス種類.Controls.Add(Me.Label22)
        Me.baseサービス種類.Controls.Add(Me.Label21)
        Me.baseサービス種類.Controls.Add(Me.Panel6)
        Me.baseサービス種類.Controls.Add(Me.Label6)
        Me.baseサービス種類.Controls.Add(Me.chk老健での通所リハビリ計画の作成)
        Me.baseサービス種類.Controls.Add(Me.Label14)
        Me.baseサービス種類.Controls.Add(Me.Label13)
        Me.baseサービス種類.Controls.Add(Me.chk口腔機能向上加算)
        Me.baseサービス種類.Controls.Add(Me.chk栄養マネジメント加算)
        Me.baseサービス種類.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.baseサービス種類.Controls.Add(Me.chkリハビリテーションマネジメント加算)
        Me.baseサービス種類.Controls.Add(Me.chk入浴介助加算)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.btn削除)
        Me.baseサービス種類.Controls.Add(Me.dateカレンダー)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.lblMsg)
        Me.baseサービス種類.Controls.Add(Me.lbl単位数)
        Me.baseサービス種類.Controls.Add(Me.line)
        Me.baseサービス種類.Controls.Add(Me.btnOK)
        Me.baseサービス種類.Controls.Add(Me.btnCancel)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 0)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(512, 416)
        Me.baseサービス種類.TabIndex = 329
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk日常生活上の世話)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.lblFrom)
        Me.GroupBox2.Controls.Add(Me.lblDuration)
        Me.GroupBox2.Controls.Add(Me.time開始時間)
        Me.GroupBox2.Controls.Add(Me.time終了時間)
        Me.GroupBox2.Location = New System.Drawing.Point(180, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 119)
        Me.GroupBox2.TabIndex = 408
        Me.GroupBox2.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel7.Controls.Add(Me.radio単位3_提供時間)
        Me.Panel7.Controls.Add(Me.radio単位2_提供時間)
        Me.Panel7.Controls.Add(Me.radio単位1_提供時間)
        Me.Panel7.Location = New System.Drawing.Point(20, 35)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(289, 60)
        Me.Panel7.TabIndex = 407
        '
        'radio単位3_提供時間
        '
        Me.radio単位3_提供時間.AutoSize = True
        Me.radio単位3_提供時間.Location = New System.Drawing.Point(4, 39)
        Me.radio単位3_提供時間.Name = "radio単位3_提供時間"
        Me.radio単位3_提供時間.Size = New System.Drawing.Size(243, 16)
        Me.radio単位3_提供時間.TabIndex = 2
        Me.radio単位3_提供時間.TabStop = True
        Me.radio単位3_提供時間.Text = "単位3提供時間　13:00 ～ 15:35(155分未満)"
        Me.radio単位3_提供時間.UseVisualStyleBackColor = True
        '
        'radio単位2_提供時間
        '
        Me.radio単位2_提供時間.AutoSize = True
        Me.radio単位2_提供時間.Location = New System.Drawing.Point(4, 21)
        Me.radio単位2_提供時間.Name = "radio単位2_提供時間"
        Me.radio単位2_提供時間.Size = New System.Drawing.Size(243, 16)
        Me.radio単位2_提供時間.TabIndex = 1
        Me.radio単位2_提供時間.TabStop = True
        Me.radio単位2_提供時間.Text = "単位2提供時間　09:30 ～ 12:35(180分未満)"
        Me.radio単位2_提供時間.UseVisualStyleBackColor = True
        '
        'radio単位1_提供時間
        '
        Me.radio単位1_提供時間.AutoSize = True
        Me.radio単位1_提供時間.Location = New System.Drawing.Point(4, 3)
        Me.radio単位1_提供時間.Name = "radio単位1_提供時間"
        Me.radio単位1_提供時間.Size = New System.Drawing.Size(243, 16)
        Me.radio単位1_提供時間.TabIndex = 0
        Me.radio単位1_提供時間.TabStop = True
        Me.radio単位1_提供時間.Text = "単位1提供時間　09:30 ～ 15:35(365分未満)"
        Me.radio単位1_提供時間.UseVisualStyleBackColor = True
        '
        'time開始時間
        '
        Me.time開始時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time開始時間.Location = New System.Drawing.Point(78, 12)
        Me.time開始時間.Name = "time開始時間"
        Me.time開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time開始時間.TabIndex = 2
        '
        'time終了時間
        '
        Me.time終了時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time終了時間.Location = New System.Drawing.Point(144, 12)
        Me.time終了時間.Name = "time終了時間"
        Me.time終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time終了時間.TabIndex = 3
        '
        'chk個別リハビリ実施加算
        '
        Me.chk個別リハビリ実施加算.AutoSize = True
        Me.chk個別リハビリ実施加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk個別リハビリ実施加算.Location = New System.Drawing.Point(349, 218)
        Me.chk個別リハビリ実施加算.Name = "chk個別リハビリ実施加算"
        Me.chk個別リハビリ実施加算.Size = New System.Drawing.Size(128, 16)
        Me.chk個別リハビリ実施加算.TabIndex = 406
        Me.chk個別リハビリ実施加算.Text = "個別リハビリ実施加算"
        Me.chk個別リハビリ実施加算.UseVisualStyleBackColor = False
        '
        'chk認知症短期集中リハビリ加算
        '
        Me.chk認知症短期集中リハビリ加算.AutoSize = True
        Me.chk認知症短期集中リハビリ加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk認知症短期集中リハビリ加算.Location = New System.Drawing.Point(171, 217)
        Me.chk認知症短期集中リハビリ加算.Name = "chk認知症短期集中リハビリ加算"
        Me.chk認知症短期集中リハビリ加算.Size = New System.Drawing.Size(164, 16)
        Me.chk認知症短期集中リハビリ加算.TabIndex = 405
        Me.chk認知症短期集中リハビリ加算.Text = "認知症短期集中リハビリ加算"
        Me.chk認知症短期集中リハビリ加算.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Location = New System.Drawing.Point(180, 162)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 2)
        Me.Panel3.TabIndex = 402
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(300, 1)
        Me.PictureBox3.TabIndex = 331
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox4.Location = New System.Drawing.Point(0, 1)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(300, 1)
        Me.PictureBox4.TabIndex = 332
        Me.PictureBox4.TabStop = False
        '
        'date退院日
        '
        Me.date退院日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退院日._MyIsボタン表示 = True
        Me.date退院日._My日付 = New Date(CType(0, Long))
        Me.date退院日.BackColor = System.Drawing.Color.White
        Me.date退院日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退院日.Location = New System.Drawing.Point(309, 263)
        Me.date退院日.Name = "date退院日"
        Me.date退院日.Size = New System.Drawing.Size(126, 19)
        Me.date退院日.TabIndex = 396
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.ForeColor = System.Drawing.Color.Green
        Me.Label27.Location = New System.Drawing.Point(433, 267)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(77, 12)
        Me.Label27.TabIndex = 395
        Me.Label27.Text = "（月単位情報）"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Gainsboro
        Me.Label22.Location = New System.Drawing.Point(187, 267)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(123, 12)
        Me.Label22.TabIndex = 394
        Me.Label22.Text = "退院（所）日又は認定日"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.Label21.Location = New System.Drawing.Point(172, 242)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(133, 12)
        Me.Label21.TabIndex = 393
        Me.Label21.Text = "短期集中リハビリ実施加算"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.Controls.Add(Me.radio短期集中加算_3月以内)
        Me.Panel6.Controls.Add(Me.radio短期集中加算_1月以内)
        Me.Panel6.Controls.Add(Me.radio短期集中加算_なし)
        Me.Panel6.Location = New System.Drawing.Point(306, 238)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(201, 20)
        Me.Panel6.TabIndex = 392
        '
        'radio短期集中加算_3月以内
        '
        Me.radio短期集中加算_3月以内.AutoSize = True
        Me.radio短期集中加算_3月以内.Location = New System.Drawing.Point(116, 3)
        Me.radio短期集中加算_3月以内.Name = "radio短期集中加算_3月以内"
        Me.radio短期集中加算_3月以内.Size = New System.Drawing.Size(67, 16)
        Me.radio短期集中加算_3月以内.TabIndex = 2
        Me.radio短期集中加算_3月以内.TabStop = True
        Me.radio短期集中加算_3月以内.Text = "３月以内"
        Me.radio短期集中加算_3月以内.UseVisualStyleBackColor = True
        '
        'radio短期集中加算_1月以内
        '
        Me.radio短期集中加算_1月以内.AutoSize = True
        Me.radio短期集中加算_1月以内.Location = New System.Drawing.Point(47, 3)
        Me.radio短期集中加算_1月以内.Name = "radio短期集中加算_1月以内"
        Me.radio短期集中加算_1月以内.Size = New System.Drawing.Size(67, 16)
        Me.radio短期集中加算_1月以内.TabIndex = 1
        Me.radio短期集中加算_1月以内.TabStop = True
        Me.radio短期集中加算_1月以内.Text = "１月以内"
        Me.radio短期集中加算_1月以内.UseVisualStyleBackColor = True
        '
        'radio短期集中加算_なし
        '
        Me.radio短期集中加算_なし.AutoSize = True
        Me.radio短期集中加算_なし.Location = New System.Drawing.Point(4, 3)
        Me.radio短期集中加算_なし.Name = "radio短期集中加算_なし"
        Me.radio短期集中加算_なし.Size = New System.Drawing.Size(42, 16)
        Me.radio短期集中加算_なし.TabIndex = 0
        Me.radio短期集中加算_なし.TabStop = True
        Me.radio短期集中加算_なし.Text = "なし"
        Me.radio短期集中加算_なし.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(425, 332)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 391
        Me.Label6.Text = "（月単位情報）"
        '
        'chk老健での通所リハビリ計画の作成
        '
        Me.chk老健での通所リハビリ計画の作成.AutoSize = True
        Me.chk老健での通所リハビリ計画の作成.BackColor = System.Drawing.Color.Gainsboro
        Me.chk老健での通所リハビリ計画の作成.Location = New System.Drawing.Point(171, 331)
        Me.chk老健での通所リハビリ計画の作成.Name = "chk老健での通所リハビリ計画の作成"
        Me.chk老健での通所リハビリ計画の作成.Size = New System.Drawing.Size(256, 16)
        Me.chk老健での通所リハビリ計画の作成.TabIndex = 390
        Me.chk老健での通所リハビリ計画の作成.Text = "老健での通所リハビリ計画の作成等を行った場合"
        Me.chk老健での通所リハビリ計画の作成.UseVisualStyleBackColor = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(264, 383)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 19)
        Me.btn削除.TabIndex = 342
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'dateカレンダー
        '
        Me.dateカレンダー._MyIsExtraデータ表示 = False
        Me.dateカレンダー._MyIsクローズボタン = False
        Me.dateカレンダー._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー._MyIs日付複数選択可 = False
        Me.dateカレンダー._MyIs月固定 = True
        Me.dateカレンダー._MyIs月移動時にクリックイベントを発生させる = False
        Me.dateカレンダー._MyIs次月_翌年ボタン表示 = True
        Me.dateカレンダー._Myデフォルト年月 = New Date(2007, 8, 19, 0, 0, 0, 0)
        Me.dateカレンダー._Myデフォルト日付 = 0
        Me.dateカレンダー._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.dateカレンダー._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dateカレンダー._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.dateカレンダー._My文字フォント = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.dateカレンダー._My無効_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dateカレンダー._My無効_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効日付リスト = Nothing
        Me.dateカレンダー._My通常_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._My通常_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.dateカレンダー._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.dateカレンダー._My選択中_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.dateカレンダー._My選択日リスト = New Boolean() {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.dateカレンダー.Is選択済みの日付の再クリックを無視 = False
        Me.dateカレンダー.Location = New System.Drawing.Point(5, 47)
        Me.dateカレンダー.Name = "dateカレンダー"
        Me.dateカレンダー.Size = New System.Drawing.Size(150, 150)
        Me.dateカレンダー.TabIndex = 340
        Me.dateカレンダー.Visible = False
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(506, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(512, 416)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'f吹き出し_16_通所リハ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(512, 416)
        Me.Controls.Add(Me.baseサービス種類)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_16_通所リハ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_16_通所リハ"
        Me.TopMost = True
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel172.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkリハビリテーションマネジメント加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk入浴介助加算 As System.Windows.Forms.CheckBox
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl事業所名称 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents dateカレンダー As 施設版.MyCalendar
    Friend WithEvents time終了時間 As 施設版.MyTime
    Friend WithEvents time開始時間 As 施設版.MyTime
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents chk若年性認知症ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk日常生活上の世話 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chk口腔機能向上加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk栄養マネジメント加算 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lbl単位数 As System.Windows.Forms.Label
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chk老健での通所リハビリ計画の作成 As System.Windows.Forms.CheckBox
    Friend WithEvents date退院日 As 施設版.MyDate
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents radio短期集中加算_3月以内 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期集中加算_1月以内 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期集中加算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Panel172 As System.Windows.Forms.Panel
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents RadioButton393 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton394 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton395 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents chk准資格者 As System.Windows.Forms.CheckBox
    Friend WithEvents chk療法士体制強化 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk個別リハビリ実施加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk認知症短期集中リハビリ加算 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents radio単位3_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio単位2_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio単位1_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
