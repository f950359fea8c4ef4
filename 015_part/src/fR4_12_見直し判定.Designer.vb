<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_12_見直し判定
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
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gb出席者 = New System.Windows.Forms.GroupBox()
        Me.MyButton1 = New 施設版.MyButton()
        Me.MyPanel_R4_判定会議_出席者1 = New 施設版.MyPanel_R4_判定会議_出席者()
        Me.gb判定理由 = New System.Windows.Forms.GroupBox()
        Me.txt判定理由 = New 施設版.TransTextbox()
        Me.gb引継ぎ事項 = New System.Windows.Forms.GroupBox()
        Me.txt引継ぎ事項 = New 施設版.TransTextbox()
        Me.gbサービスの検討 = New System.Windows.Forms.GroupBox()
        Me.txtサービスの検討 = New 施設版.TransTextbox()
        Me.gb判定結果 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.gb本人家族の意向 = New System.Windows.Forms.GroupBox()
        Me.txt本人家族の意向 = New 施設版.TransTextbox()
        Me.gb各職種からのコメント = New System.Windows.Forms.GroupBox()
        Me.lbl見直し判定 = New System.Windows.Forms.Label()
        Me.lbl実行状況の評価 = New System.Windows.Forms.Label()
        Me.lblコメント5_相談員 = New System.Windows.Forms.Label()
        Me.lblコメント4_栄養 = New System.Windows.Forms.Label()
        Me.lblコメント3_看護 = New System.Windows.Forms.Label()
        Me.lblコメント6_医師 = New System.Windows.Forms.Label()
        Me.lblコメント2_リハビリ = New System.Windows.Forms.Label()
        Me.lblコメント1_介護 = New System.Windows.Forms.Label()
        Me.txt評価6_医師 = New 施設版.TransTextbox()
        Me.txt評価1_介護 = New 施設版.TransTextbox()
        Me.txt判定6_医師 = New 施設版.TransTextbox()
        Me.txt判定1_介護 = New 施設版.TransTextbox()
        Me.txt判定5_相談員 = New 施設版.TransTextbox()
        Me.txt評価2_リハビリ = New 施設版.TransTextbox()
        Me.txt評価5_相談員 = New 施設版.TransTextbox()
        Me.txt判定2_リハビリ = New 施設版.TransTextbox()
        Me.txt判定4_栄養 = New 施設版.TransTextbox()
        Me.txt評価3_看護 = New 施設版.TransTextbox()
        Me.txt評価4_栄養 = New 施設版.TransTextbox()
        Me.txt判定3_看護 = New 施設版.TransTextbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MyDate1 = New 施設版.MyDate()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gb出席者.SuspendLayout()
        Me.gb判定理由.SuspendLayout()
        Me.gb引継ぎ事項.SuspendLayout()
        Me.gbサービスの検討.SuspendLayout()
        Me.gb判定結果.SuspendLayout()
        Me.gb本人家族の意向.SuspendLayout()
        Me.gb各職種からのコメント.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.btn新規.Visible = False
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
        Me.btn削除.Visible = False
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
        Me.Panel1.Location = New System.Drawing.Point(214, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 526)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.gb出席者)
        Me.Panel2.Controls.Add(Me.gb判定理由)
        Me.Panel2.Controls.Add(Me.gb引継ぎ事項)
        Me.Panel2.Controls.Add(Me.gbサービスの検討)
        Me.Panel2.Controls.Add(Me.gb判定結果)
        Me.Panel2.Controls.Add(Me.gb本人家族の意向)
        Me.Panel2.Controls.Add(Me.gb各職種からのコメント)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 667)
        Me.Panel2.TabIndex = 0
        '
        'gb出席者
        '
        Me.gb出席者.Controls.Add(Me.MyButton1)
        Me.gb出席者.Controls.Add(Me.MyPanel_R4_判定会議_出席者1)
        Me.gb出席者.Location = New System.Drawing.Point(9, 580)
        Me.gb出席者.Name = "gb出席者"
        Me.gb出席者.Size = New System.Drawing.Size(724, 84)
        Me.gb出席者.TabIndex = 25
        Me.gb出席者.TabStop = False
        Me.gb出席者.Text = "出席者"
        '
        'MyButton1
        '
        Me.MyButton1._MyIs選択状態 = False
        Me.MyButton1._Myツールチップ = ""
        Me.MyButton1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton1._Myボタンタイプ = FCLib.en.ButtonType.ボタン
        Me.MyButton1._My文字列 = "＋"
        Me.MyButton1._My文字列フォント = Nothing
        Me.MyButton1._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.MyButton1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton1._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton1._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton1.Location = New System.Drawing.Point(681, 18)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(23, 22)
        Me.MyButton1.TabIndex = 3
        '
        'MyPanel_R4_判定会議_出席者1
        '
        Me.MyPanel_R4_判定会議_出席者1.AutoSize = True
        Me.MyPanel_R4_判定会議_出席者1.Location = New System.Drawing.Point(11, 39)
        Me.MyPanel_R4_判定会議_出席者1.Name = "MyPanel_R4_判定会議_出席者1"
        Me.MyPanel_R4_判定会議_出席者1.Size = New System.Drawing.Size(126, 21)
        Me.MyPanel_R4_判定会議_出席者1.TabIndex = 2
        '
        'gb判定理由
        '
        Me.gb判定理由.Controls.Add(Me.txt判定理由)
        Me.gb判定理由.Location = New System.Drawing.Point(9, 519)
        Me.gb判定理由.Name = "gb判定理由"
        Me.gb判定理由.Size = New System.Drawing.Size(648, 52)
        Me.gb判定理由.TabIndex = 24
        Me.gb判定理由.TabStop = False
        Me.gb判定理由.Text = "判定理由"
        '
        'txt判定理由
        '
        Me.txt判定理由._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定理由._MyText = ""
        Me.txt判定理由._ReadOnly = False
        Me.txt判定理由.Location = New System.Drawing.Point(6, 19)
        Me.txt判定理由.MaxLength = 32767
        Me.txt判定理由.Name = "txt判定理由"
        Me.txt判定理由.Size = New System.Drawing.Size(633, 24)
        Me.txt判定理由.TabIndex = 0
        Me.txt判定理由.Tag = "判定理由,varchar"
        Me.txt判定理由.入力行数 = 2
        Me.txt判定理由.行数 = 1
        '
        'gb引継ぎ事項
        '
        Me.gb引継ぎ事項.Controls.Add(Me.txt引継ぎ事項)
        Me.gb引継ぎ事項.Location = New System.Drawing.Point(9, 455)
        Me.gb引継ぎ事項.Name = "gb引継ぎ事項"
        Me.gb引継ぎ事項.Size = New System.Drawing.Size(648, 52)
        Me.gb引継ぎ事項.TabIndex = 23
        Me.gb引継ぎ事項.TabStop = False
        Me.gb引継ぎ事項.Text = "居宅介護支援専門員等への引継事項"
        '
        'txt引継ぎ事項
        '
        Me.txt引継ぎ事項._BackColor = System.Drawing.SystemColors.Window
        Me.txt引継ぎ事項._MyText = ""
        Me.txt引継ぎ事項._ReadOnly = False
        Me.txt引継ぎ事項.Location = New System.Drawing.Point(6, 19)
        Me.txt引継ぎ事項.MaxLength = 32767
        Me.txt引継ぎ事項.Name = "txt引継ぎ事項"
        Me.txt引継ぎ事項.Size = New System.Drawing.Size(633, 24)
        Me.txt引継ぎ事項.TabIndex = 0
        Me.txt引継ぎ事項.Tag = "居宅介護支援専門員引継事項,varchar"
        Me.txt引継ぎ事項.入力行数 = 2
        Me.txt引継ぎ事項.行数 = 1
        '
        'gbサービスの検討
        '
        Me.gbサービスの検討.Controls.Add(Me.txtサービスの検討)
        Me.gbサービスの検討.Location = New System.Drawing.Point(9, 390)
        Me.gbサービスの検討.Name = "gbサービスの検討"
        Me.gbサービスの検討.Size = New System.Drawing.Size(648, 52)
        Me.gbサービスの検討.TabIndex = 24
        Me.gbサービスの検討.TabStop = False
        Me.gbサービスの検討.Text = "退所後に利用が想定されるサービスの検討"
        '
        'txtサービスの検討
        '
        Me.txtサービスの検討._BackColor = System.Drawing.SystemColors.Window
        Me.txtサービスの検討._MyText = ""
        Me.txtサービスの検討._ReadOnly = False
        Me.txtサービスの検討.Location = New System.Drawing.Point(6, 19)
        Me.txtサービスの検討.MaxLength = 32767
        Me.txtサービスの検討.Name = "txtサービスの検討"
        Me.txtサービスの検討.Size = New System.Drawing.Size(633, 24)
        Me.txtサービスの検討.TabIndex = 0
        Me.txtサービスの検討.Tag = "退所後サービス検討,varchar"
        Me.txtサービスの検討.入力行数 = 2
        Me.txtサービスの検討.行数 = 1
        '
        'gb判定結果
        '
        Me.gb判定結果.Controls.Add(Me.RadioButton1)
        Me.gb判定結果.Controls.Add(Me.RadioButton8)
        Me.gb判定結果.Controls.Add(Me.RadioButton4)
        Me.gb判定結果.Controls.Add(Me.RadioButton5)
        Me.gb判定結果.Controls.Add(Me.RadioButton6)
        Me.gb判定結果.Location = New System.Drawing.Point(9, 339)
        Me.gb判定結果.Name = "gb判定結果"
        Me.gb判定結果.Size = New System.Drawing.Size(648, 39)
        Me.gb判定結果.TabIndex = 23
        Me.gb判定結果.TabStop = False
        Me.gb判定結果.Text = "判定結果"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(525, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "判定結果,varchar,100,5"
        Me.RadioButton1.Text = "他施設紹介"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(144, 18)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton8.TabIndex = 7
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "判定結果,varchar,100,2"
        Me.RadioButton8.Text = "退所調整"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(275, 17)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "判定結果,varchar,100,3"
        Me.RadioButton4.Text = "入所継続"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(406, 17)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "判定結果,varchar,100,4"
        Me.RadioButton5.Text = "再検討"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(37, 17)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "判定結果,varchar,100,1"
        Me.RadioButton6.Text = "退所"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'gb本人家族の意向
        '
        Me.gb本人家族の意向.Controls.Add(Me.txt本人家族の意向)
        Me.gb本人家族の意向.Location = New System.Drawing.Point(9, 273)
        Me.gb本人家族の意向.Name = "gb本人家族の意向"
        Me.gb本人家族の意向.Size = New System.Drawing.Size(648, 52)
        Me.gb本人家族の意向.TabIndex = 22
        Me.gb本人家族の意向.TabStop = False
        Me.gb本人家族の意向.Text = "本人・家族の意向"
        '
        'txt本人家族の意向
        '
        Me.txt本人家族の意向._BackColor = System.Drawing.SystemColors.Window
        Me.txt本人家族の意向._MyText = ""
        Me.txt本人家族の意向._ReadOnly = False
        Me.txt本人家族の意向.Location = New System.Drawing.Point(6, 19)
        Me.txt本人家族の意向.MaxLength = 32767
        Me.txt本人家族の意向.Name = "txt本人家族の意向"
        Me.txt本人家族の意向.Size = New System.Drawing.Size(633, 24)
        Me.txt本人家族の意向.TabIndex = 0
        Me.txt本人家族の意向.Tag = "本人家族の意向,varchar"
        Me.txt本人家族の意向.入力行数 = 2
        Me.txt本人家族の意向.行数 = 1
        '
        'gb各職種からのコメント
        '
        Me.gb各職種からのコメント.Controls.Add(Me.lbl見直し判定)
        Me.gb各職種からのコメント.Controls.Add(Me.lbl実行状況の評価)
        Me.gb各職種からのコメント.Controls.Add(Me.lblコメント5_相談員)
        Me.gb各職種からのコメント.Controls.Add(Me.lblコメント4_栄養)
        Me.gb各職種からのコメント.Controls.Add(Me.lblコメント3_看護)
        Me.gb各職種からのコメント.Controls.Add(Me.lblコメント6_医師)
        Me.gb各職種からのコメント.Controls.Add(Me.lblコメント2_リハビリ)
        Me.gb各職種からのコメント.Controls.Add(Me.lblコメント1_介護)
        Me.gb各職種からのコメント.Controls.Add(Me.txt評価6_医師)
        Me.gb各職種からのコメント.Controls.Add(Me.txt評価1_介護)
        Me.gb各職種からのコメント.Controls.Add(Me.txt判定6_医師)
        Me.gb各職種からのコメント.Controls.Add(Me.txt判定1_介護)
        Me.gb各職種からのコメント.Controls.Add(Me.txt判定5_相談員)
        Me.gb各職種からのコメント.Controls.Add(Me.txt評価2_リハビリ)
        Me.gb各職種からのコメント.Controls.Add(Me.txt評価5_相談員)
        Me.gb各職種からのコメント.Controls.Add(Me.txt判定2_リハビリ)
        Me.gb各職種からのコメント.Controls.Add(Me.txt判定4_栄養)
        Me.gb各職種からのコメント.Controls.Add(Me.txt評価3_看護)
        Me.gb各職種からのコメント.Controls.Add(Me.txt評価4_栄養)
        Me.gb各職種からのコメント.Controls.Add(Me.txt判定3_看護)
        Me.gb各職種からのコメント.Location = New System.Drawing.Point(9, 61)
        Me.gb各職種からのコメント.Name = "gb各職種からのコメント"
        Me.gb各職種からのコメント.Size = New System.Drawing.Size(715, 199)
        Me.gb各職種からのコメント.TabIndex = 21
        Me.gb各職種からのコメント.TabStop = False
        Me.gb各職種からのコメント.Text = "各職種からのコメント"
        '
        'lbl見直し判定
        '
        Me.lbl見直し判定.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl見直し判定.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl見直し判定.Location = New System.Drawing.Point(392, 19)
        Me.lbl見直し判定.Name = "lbl見直し判定"
        Me.lbl見直し判定.Size = New System.Drawing.Size(308, 24)
        Me.lbl見直し判定.TabIndex = 26
        Me.lbl見直し判定.Text = "見直し判定"
        Me.lbl見直し判定.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl実行状況の評価
        '
        Me.lbl実行状況の評価.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl実行状況の評価.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl実行状況の評価.Location = New System.Drawing.Point(85, 19)
        Me.lbl実行状況の評価.Name = "lbl実行状況の評価"
        Me.lbl実行状況の評価.Size = New System.Drawing.Size(308, 24)
        Me.lbl実行状況の評価.TabIndex = 25
        Me.lbl実行状況の評価.Text = "実行状況の評価"
        Me.lbl実行状況の評価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblコメント5_相談員
        '
        Me.lblコメント5_相談員.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblコメント5_相談員.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblコメント5_相談員.Location = New System.Drawing.Point(16, 139)
        Me.lblコメント5_相談員.Name = "lblコメント5_相談員"
        Me.lblコメント5_相談員.Size = New System.Drawing.Size(69, 24)
        Me.lblコメント5_相談員.TabIndex = 24
        Me.lblコメント5_相談員.Text = "相談員"
        Me.lblコメント5_相談員.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblコメント4_栄養
        '
        Me.lblコメント4_栄養.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblコメント4_栄養.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblコメント4_栄養.Location = New System.Drawing.Point(16, 116)
        Me.lblコメント4_栄養.Name = "lblコメント4_栄養"
        Me.lblコメント4_栄養.Size = New System.Drawing.Size(69, 23)
        Me.lblコメント4_栄養.TabIndex = 23
        Me.lblコメント4_栄養.Text = "栄養"
        Me.lblコメント4_栄養.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblコメント3_看護
        '
        Me.lblコメント3_看護.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblコメント3_看護.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblコメント3_看護.Location = New System.Drawing.Point(16, 92)
        Me.lblコメント3_看護.Name = "lblコメント3_看護"
        Me.lblコメント3_看護.Size = New System.Drawing.Size(69, 24)
        Me.lblコメント3_看護.TabIndex = 22
        Me.lblコメント3_看護.Text = "看護"
        Me.lblコメント3_看護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblコメント6_医師
        '
        Me.lblコメント6_医師.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblコメント6_医師.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblコメント6_医師.Location = New System.Drawing.Point(16, 163)
        Me.lblコメント6_医師.Name = "lblコメント6_医師"
        Me.lblコメント6_医師.Size = New System.Drawing.Size(69, 24)
        Me.lblコメント6_医師.TabIndex = 21
        Me.lblコメント6_医師.Text = "医師"
        Me.lblコメント6_医師.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblコメント2_リハビリ
        '
        Me.lblコメント2_リハビリ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblコメント2_リハビリ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblコメント2_リハビリ.Location = New System.Drawing.Point(16, 67)
        Me.lblコメント2_リハビリ.Name = "lblコメント2_リハビリ"
        Me.lblコメント2_リハビリ.Size = New System.Drawing.Size(69, 25)
        Me.lblコメント2_リハビリ.TabIndex = 20
        Me.lblコメント2_リハビリ.Text = "リハビリ"
        Me.lblコメント2_リハビリ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblコメント1_介護
        '
        Me.lblコメント1_介護.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblコメント1_介護.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblコメント1_介護.Location = New System.Drawing.Point(16, 43)
        Me.lblコメント1_介護.Name = "lblコメント1_介護"
        Me.lblコメント1_介護.Size = New System.Drawing.Size(69, 24)
        Me.lblコメント1_介護.TabIndex = 19
        Me.lblコメント1_介護.Text = "介護"
        Me.lblコメント1_介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt評価6_医師
        '
        Me.txt評価6_医師._BackColor = System.Drawing.SystemColors.Window
        Me.txt評価6_医師._MyText = ""
        Me.txt評価6_医師._ReadOnly = False
        Me.txt評価6_医師.Location = New System.Drawing.Point(85, 162)
        Me.txt評価6_医師.MaxLength = 32767
        Me.txt評価6_医師.Name = "txt評価6_医師"
        Me.txt評価6_医師.Size = New System.Drawing.Size(308, 24)
        Me.txt評価6_医師.TabIndex = 17
        Me.txt評価6_医師.Tag = "医師_実行状況の評価,varchar"
        Me.txt評価6_医師.入力行数 = 1
        Me.txt評価6_医師.行数 = 1
        '
        'txt評価1_介護
        '
        Me.txt評価1_介護._BackColor = System.Drawing.SystemColors.Window
        Me.txt評価1_介護._MyText = ""
        Me.txt評価1_介護._ReadOnly = False
        Me.txt評価1_介護.Location = New System.Drawing.Point(85, 43)
        Me.txt評価1_介護.MaxLength = 32767
        Me.txt評価1_介護.Name = "txt評価1_介護"
        Me.txt評価1_介護.Size = New System.Drawing.Size(308, 24)
        Me.txt評価1_介護.TabIndex = 2
        Me.txt評価1_介護.Tag = "介護_実行状況の評価,varchar"
        Me.txt評価1_介護.入力行数 = 1
        Me.txt評価1_介護.行数 = 1
        '
        'txt判定6_医師
        '
        Me.txt判定6_医師._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定6_医師._MyText = ""
        Me.txt判定6_医師._ReadOnly = False
        Me.txt判定6_医師.Location = New System.Drawing.Point(392, 162)
        Me.txt判定6_医師.MaxLength = 32767
        Me.txt判定6_医師.Name = "txt判定6_医師"
        Me.txt判定6_医師.Size = New System.Drawing.Size(308, 24)
        Me.txt判定6_医師.TabIndex = 18
        Me.txt判定6_医師.Tag = "医師_見直し判定,varchar"
        Me.txt判定6_医師.入力行数 = 1
        Me.txt判定6_医師.行数 = 1
        '
        'txt判定1_介護
        '
        Me.txt判定1_介護._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定1_介護._MyText = ""
        Me.txt判定1_介護._ReadOnly = False
        Me.txt判定1_介護.Location = New System.Drawing.Point(392, 43)
        Me.txt判定1_介護.MaxLength = 32767
        Me.txt判定1_介護.Name = "txt判定1_介護"
        Me.txt判定1_介護.Size = New System.Drawing.Size(308, 24)
        Me.txt判定1_介護.TabIndex = 3
        Me.txt判定1_介護.Tag = "介護_見直し判定,varchar"
        Me.txt判定1_介護.入力行数 = 1
        Me.txt判定1_介護.行数 = 1
        '
        'txt判定5_相談員
        '
        Me.txt判定5_相談員._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定5_相談員._MyText = ""
        Me.txt判定5_相談員._ReadOnly = False
        Me.txt判定5_相談員.Location = New System.Drawing.Point(392, 139)
        Me.txt判定5_相談員.MaxLength = 32767
        Me.txt判定5_相談員.Name = "txt判定5_相談員"
        Me.txt判定5_相談員.Size = New System.Drawing.Size(308, 24)
        Me.txt判定5_相談員.TabIndex = 16
        Me.txt判定5_相談員.Tag = "支援相談員_見直し判定,varchar"
        Me.txt判定5_相談員.入力行数 = 1
        Me.txt判定5_相談員.行数 = 1
        '
        'txt評価2_リハビリ
        '
        Me.txt評価2_リハビリ._BackColor = System.Drawing.SystemColors.Window
        Me.txt評価2_リハビリ._MyText = ""
        Me.txt評価2_リハビリ._ReadOnly = False
        Me.txt評価2_リハビリ.Location = New System.Drawing.Point(85, 67)
        Me.txt評価2_リハビリ.MaxLength = 32767
        Me.txt評価2_リハビリ.Name = "txt評価2_リハビリ"
        Me.txt評価2_リハビリ.Size = New System.Drawing.Size(308, 24)
        Me.txt評価2_リハビリ.TabIndex = 5
        Me.txt評価2_リハビリ.Tag = "リハビリ_実行状況の評価,varchar"
        Me.txt評価2_リハビリ.入力行数 = 1
        Me.txt評価2_リハビリ.行数 = 1
        '
        'txt評価5_相談員
        '
        Me.txt評価5_相談員._BackColor = System.Drawing.SystemColors.Window
        Me.txt評価5_相談員._MyText = ""
        Me.txt評価5_相談員._ReadOnly = False
        Me.txt評価5_相談員.Location = New System.Drawing.Point(85, 139)
        Me.txt評価5_相談員.MaxLength = 32767
        Me.txt評価5_相談員.Name = "txt評価5_相談員"
        Me.txt評価5_相談員.Size = New System.Drawing.Size(308, 24)
        Me.txt評価5_相談員.TabIndex = 15
        Me.txt評価5_相談員.Tag = "支援相談員_実行状況の評価,varchar"
        Me.txt評価5_相談員.入力行数 = 1
        Me.txt評価5_相談員.行数 = 1
        '
        'txt判定2_リハビリ
        '
        Me.txt判定2_リハビリ._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定2_リハビリ._MyText = ""
        Me.txt判定2_リハビリ._ReadOnly = False
        Me.txt判定2_リハビリ.Location = New System.Drawing.Point(392, 67)
        Me.txt判定2_リハビリ.MaxLength = 32767
        Me.txt判定2_リハビリ.Name = "txt判定2_リハビリ"
        Me.txt判定2_リハビリ.Size = New System.Drawing.Size(308, 24)
        Me.txt判定2_リハビリ.TabIndex = 6
        Me.txt判定2_リハビリ.Tag = "リハビリ_見直し判定,varchar"
        Me.txt判定2_リハビリ.入力行数 = 1
        Me.txt判定2_リハビリ.行数 = 1
        '
        'txt判定4_栄養
        '
        Me.txt判定4_栄養._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定4_栄養._MyText = ""
        Me.txt判定4_栄養._ReadOnly = False
        Me.txt判定4_栄養.Location = New System.Drawing.Point(392, 115)
        Me.txt判定4_栄養.MaxLength = 32767
        Me.txt判定4_栄養.Name = "txt判定4_栄養"
        Me.txt判定4_栄養.Size = New System.Drawing.Size(308, 24)
        Me.txt判定4_栄養.TabIndex = 12
        Me.txt判定4_栄養.Tag = "栄養_見直し判定,varchar"
        Me.txt判定4_栄養.入力行数 = 1
        Me.txt判定4_栄養.行数 = 1
        '
        'txt評価3_看護
        '
        Me.txt評価3_看護._BackColor = System.Drawing.SystemColors.Window
        Me.txt評価3_看護._MyText = ""
        Me.txt評価3_看護._ReadOnly = False
        Me.txt評価3_看護.Location = New System.Drawing.Point(85, 91)
        Me.txt評価3_看護.MaxLength = 32767
        Me.txt評価3_看護.Name = "txt評価3_看護"
        Me.txt評価3_看護.Size = New System.Drawing.Size(308, 24)
        Me.txt評価3_看護.TabIndex = 9
        Me.txt評価3_看護.Tag = "看護_実行状況の評価,varchar"
        Me.txt評価3_看護.入力行数 = 1
        Me.txt評価3_看護.行数 = 1
        '
        'txt評価4_栄養
        '
        Me.txt評価4_栄養._BackColor = System.Drawing.SystemColors.Window
        Me.txt評価4_栄養._MyText = ""
        Me.txt評価4_栄養._ReadOnly = False
        Me.txt評価4_栄養.Location = New System.Drawing.Point(85, 115)
        Me.txt評価4_栄養.MaxLength = 32767
        Me.txt評価4_栄養.Name = "txt評価4_栄養"
        Me.txt評価4_栄養.Size = New System.Drawing.Size(308, 24)
        Me.txt評価4_栄養.TabIndex = 11
        Me.txt評価4_栄養.Tag = "栄養_実行状況の評価,varchar"
        Me.txt評価4_栄養.入力行数 = 1
        Me.txt評価4_栄養.行数 = 1
        '
        'txt判定3_看護
        '
        Me.txt判定3_看護._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定3_看護._MyText = ""
        Me.txt判定3_看護._ReadOnly = False
        Me.txt判定3_看護.Location = New System.Drawing.Point(392, 91)
        Me.txt判定3_看護.MaxLength = 32767
        Me.txt判定3_看護.Name = "txt判定3_看護"
        Me.txt判定3_看護.Size = New System.Drawing.Size(308, 24)
        Me.txt判定3_看護.TabIndex = 10
        Me.txt判定3_看護.Tag = "看護_見直し判定,varchar"
        Me.txt判定3_看護.入力行数 = 1
        Me.txt判定3_看護.行数 = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyDate1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(468, 43)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate1.Location = New System.Drawing.Point(335, 15)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 2
        Me.MyDate1.Tag = "判定日,datetime"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(282, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "判定日："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "実行状況の評価及び見直し判定"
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
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.アセスメント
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
        'fR4_12_見直し判定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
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
        Me.Name = "fR4_12_見直し判定"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.gb出席者.ResumeLayout(False)
        Me.gb出席者.PerformLayout()
        Me.gb判定理由.ResumeLayout(False)
        Me.gb引継ぎ事項.ResumeLayout(False)
        Me.gbサービスの検討.ResumeLayout(False)
        Me.gb判定結果.ResumeLayout(False)
        Me.gb判定結果.PerformLayout()
        Me.gb本人家族の意向.ResumeLayout(False)
        Me.gb各職種からのコメント.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn保存 As Button
    Friend WithEvents btn新規 As Button
    Friend WithEvents cmbアセスメント作成日 As ComboBox
    Friend WithEvents btn印刷 As Button
    Friend WithEvents btn削除 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents MyR4_verticalPageButtion1 As MyR4_verticalPageButtion
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents gb各職種からのコメント As GroupBox
    Friend WithEvents txt判定6_医師 As TransTextbox
    Friend WithEvents txt評価6_医師 As TransTextbox
    Friend WithEvents txt判定5_相談員 As TransTextbox
    Friend WithEvents txt評価5_相談員 As TransTextbox
    Friend WithEvents txt判定4_栄養 As TransTextbox
    Friend WithEvents txt評価4_栄養 As TransTextbox
    Friend WithEvents txt判定3_看護 As TransTextbox
    Friend WithEvents txt評価3_看護 As TransTextbox
    Friend WithEvents txt判定2_リハビリ As TransTextbox
    Friend WithEvents txt評価2_リハビリ As TransTextbox
    Friend WithEvents txt判定1_介護 As TransTextbox
    Friend WithEvents txt評価1_介護 As TransTextbox
    Friend WithEvents lbl見直し判定 As Label
    Friend WithEvents lbl実行状況の評価 As Label
    Friend WithEvents lblコメント5_相談員 As Label
    Friend WithEvents lblコメント4_栄養 As Label
    Friend WithEvents lblコメント3_看護 As Label
    Friend WithEvents lblコメント6_医師 As Label
    Friend WithEvents lblコメント2_リハビリ As Label
    Friend WithEvents lblコメント1_介護 As Label
    Friend WithEvents gb本人家族の意向 As GroupBox
    Friend WithEvents txt本人家族の意向 As TransTextbox
    Friend WithEvents gb判定理由 As GroupBox
    Friend WithEvents txt判定理由 As TransTextbox
    Friend WithEvents gb引継ぎ事項 As GroupBox
    Friend WithEvents txt引継ぎ事項 As TransTextbox
    Friend WithEvents gbサービスの検討 As GroupBox
    Friend WithEvents txtサービスの検討 As TransTextbox
    Friend WithEvents gb判定結果 As GroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents gb出席者 As GroupBox
    Friend WithEvents MyButton1 As MyButton
    Friend WithEvents MyPanel_R4_判定会議_出席者1 As MyPanel_R4_判定会議_出席者
End Class
