<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設管理_入所判定_実施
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.cmb判定会予定日 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyTime2 = New 施設版.MyTime()
        Me.MyTime1 = New 施設版.MyTime()
        Me.MyDate3 = New 施設版.MyDate()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.btn判定会議事録 = New 施設版.MyButton()
        Me.btn判定会実施 = New 施設版.MyButton()
        Me.btn判定会事前確認 = New 施設版.MyButton()
        Me.btn診療情報提供書 = New System.Windows.Forms.Button()
        Me.My記録用コントロール_グループ1 = New 施設版.My判定会_意見_グループ()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MyDate8 = New 施設版.MyDate()
        Me.MyHistoryCombo33 = New 施設版.MyHistoryCombo()
        Me.RadioButton53 = New System.Windows.Forms.RadioButton()
        Me.MyDate2 = New 施設版.MyDate()
        Me.MyHistoryCombo34 = New 施設版.MyHistoryCombo()
        Me.MyTime3 = New 施設版.MyTime()
        Me.MyDate4 = New 施設版.MyDate()
        Me.MyHistoryCombo39 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo35 = New 施設版.MyHistoryCombo()
        Me.MyTime4 = New 施設版.MyTime()
        Me.MyDate5 = New 施設版.MyDate()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.radio判定会待ち = New System.Windows.Forms.RadioButton()
        Me.radio申込み状態_面談待ち = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 75
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleName = ""
        Me.PictureBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(754, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 328
        Me.Label7.Text = "判定会予定日"
        Me.Label7.Visible = False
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
        Me.My利用者パネル1.TabIndex = 265
        '
        'cmb判定会予定日
        '
        Me.cmb判定会予定日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb判定会予定日.FormattingEnabled = True
        Me.cmb判定会予定日.Location = New System.Drawing.Point(836, 78)
        Me.cmb判定会予定日.Name = "cmb判定会予定日"
        Me.cmb判定会予定日.Size = New System.Drawing.Size(145, 20)
        Me.cmb判定会予定日.TabIndex = 346
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.GroupBox12)
        Me.Panel3.Location = New System.Drawing.Point(412, 245)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(570, 290)
        Me.Panel3.TabIndex = 353
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(537, 223)
        Me.GroupBox1.TabIndex = 438
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "【判定に至る経緯】"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(11, 17)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(515, 199)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Tag = "判定会実施_議事要約,varchar"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.Label2)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox12.Controls.Add(Me.Label1)
        Me.GroupBox12.Controls.Add(Me.MyTime2)
        Me.GroupBox12.Controls.Add(Me.MyTime1)
        Me.GroupBox12.Controls.Add(Me.MyDate3)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(537, 42)
        Me.GroupBox12.TabIndex = 430
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "【判定会実施日時】"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(274, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 442
        Me.Label2.Text = "場所："
        Me.Label2.Visible = False
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 20
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "施設利用申込み(判定会実施_場所)"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(311, 16)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(212, 20)
        Me.MyHistoryCombo1.TabIndex = 441
        Me.MyHistoryCombo1.Tag = "判定会実施場所,varchar,50"
        Me.MyHistoryCombo1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(199, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 438
        Me.Label1.Text = "～"
        '
        'MyTime2
        '
        Me.MyTime2.Location = New System.Drawing.Point(221, 17)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(40, 18)
        Me.MyTime2.TabIndex = 407
        Me.MyTime2.Tag = "判定会実施_終了時間,datetime"
        '
        'MyTime1
        '
        Me.MyTime1.Location = New System.Drawing.Point(157, 17)
        Me.MyTime1.Name = "MyTime1"
        Me.MyTime1.Size = New System.Drawing.Size(40, 18)
        Me.MyTime1.TabIndex = 406
        Me.MyTime1.Tag = "判定会実施_開始時間,datetime"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate3.Location = New System.Drawing.Point(26, 17)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(122, 19)
        Me.MyDate3.TabIndex = 54
        Me.MyDate3.Tag = "判定会実施日,datetime"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton1)
        Me.GroupBox10.Controls.Add(Me.RadioButton2)
        Me.GroupBox10.Controls.Add(Me.RadioButton3)
        Me.GroupBox10.Controls.Add(Me.TextBox7)
        Me.GroupBox10.Location = New System.Drawing.Point(421, 541)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(561, 104)
        Me.GroupBox10.TabIndex = 437
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "【判定結果・結論】"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(132, 17)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton1.TabIndex = 414
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "判定会実施_判定結果,varchar,20,入所不可"
        Me.RadioButton1.Text = "入所不可"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(83, 17)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 413
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "判定会実施_判定結果,varchar,20,保留"
        Me.RadioButton2.Text = "保留"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 412
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "判定会実施_判定結果,varchar,20,入所可"
        Me.RadioButton3.Text = "入所可"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(11, 39)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox7.Size = New System.Drawing.Size(515, 55)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Tag = "判定会実施_結論,varchar,500"
        '
        'btn判定会議事録
        '
        Me.btn判定会議事録._MyIs選択状態 = False
        Me.btn判定会議事録._Myツールチップ = ""
        Me.btn判定会議事録._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn判定会議事録._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会議事録._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn判定会議事録._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn判定会議事録._Myボタンタイプ = FCLib.en.ButtonType.単一押しボタン
        Me.btn判定会議事録._My文字列 = "判定会議事録"
        Me.btn判定会議事録._My文字列フォント = Nothing
        Me.btn判定会議事録._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn判定会議事録._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn判定会議事録._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会議事録._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn判定会議事録._My無効_表面色 = System.Drawing.Color.White
        Me.btn判定会議事録._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn判定会議事録._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn判定会議事録._My通常_文字色 = System.Drawing.Color.Black
        Me.btn判定会議事録._My通常_表面色 = System.Drawing.Color.White
        Me.btn判定会議事録._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会議事録._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会議事録._My選択中_文字色 = System.Drawing.Color.White
        Me.btn判定会議事録._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn判定会議事録.Location = New System.Drawing.Point(283, 100)
        Me.btn判定会議事録.Name = "btn判定会議事録"
        Me.btn判定会議事録.Size = New System.Drawing.Size(104, 18)
        Me.btn判定会議事録.TabIndex = 599
        '
        'btn判定会実施
        '
        Me.btn判定会実施._MyIs選択状態 = False
        Me.btn判定会実施._Myツールチップ = ""
        Me.btn判定会実施._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn判定会実施._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会実施._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn判定会実施._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn判定会実施._Myボタンタイプ = FCLib.en.ButtonType.単一押しボタン
        Me.btn判定会実施._My文字列 = "判定会実施"
        Me.btn判定会実施._My文字列フォント = Nothing
        Me.btn判定会実施._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn判定会実施._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn判定会実施._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会実施._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn判定会実施._My無効_表面色 = System.Drawing.Color.White
        Me.btn判定会実施._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn判定会実施._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn判定会実施._My通常_文字色 = System.Drawing.Color.Black
        Me.btn判定会実施._My通常_表面色 = System.Drawing.Color.White
        Me.btn判定会実施._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会実施._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会実施._My選択中_文字色 = System.Drawing.Color.White
        Me.btn判定会実施._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn判定会実施.Location = New System.Drawing.Point(166, 100)
        Me.btn判定会実施.Name = "btn判定会実施"
        Me.btn判定会実施.Size = New System.Drawing.Size(104, 18)
        Me.btn判定会実施.TabIndex = 598
        '
        'btn判定会事前確認
        '
        Me.btn判定会事前確認._MyIs選択状態 = False
        Me.btn判定会事前確認._Myツールチップ = ""
        Me.btn判定会事前確認._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn判定会事前確認._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会事前確認._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn判定会事前確認._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn判定会事前確認._Myボタンタイプ = FCLib.en.ButtonType.単一押しボタン
        Me.btn判定会事前確認._My文字列 = "判定会事前確認"
        Me.btn判定会事前確認._My文字列フォント = Nothing
        Me.btn判定会事前確認._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn判定会事前確認._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn判定会事前確認._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会事前確認._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn判定会事前確認._My無効_表面色 = System.Drawing.Color.White
        Me.btn判定会事前確認._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn判定会事前確認._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn判定会事前確認._My通常_文字色 = System.Drawing.Color.Black
        Me.btn判定会事前確認._My通常_表面色 = System.Drawing.Color.White
        Me.btn判定会事前確認._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会事前確認._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会事前確認._My選択中_文字色 = System.Drawing.Color.White
        Me.btn判定会事前確認._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn判定会事前確認.Location = New System.Drawing.Point(48, 100)
        Me.btn判定会事前確認.Name = "btn判定会事前確認"
        Me.btn判定会事前確認.Size = New System.Drawing.Size(104, 18)
        Me.btn判定会事前確認.TabIndex = 597
        '
        'btn診療情報提供書
        '
        Me.btn診療情報提供書.Location = New System.Drawing.Point(837, 103)
        Me.btn診療情報提供書.Name = "btn診療情報提供書"
        Me.btn診療情報提供書.Size = New System.Drawing.Size(145, 20)
        Me.btn診療情報提供書.TabIndex = 600
        Me.btn診療情報提供書.Text = "診療情報提供書フォルダ"
        Me.btn診療情報提供書.UseVisualStyleBackColor = True
        '
        'My記録用コントロール_グループ1
        '
        Me.My記録用コントロール_グループ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My記録用コントロール_グループ1.Items = Nothing
        Me.My記録用コントロール_グループ1.Location = New System.Drawing.Point(26, 246)
        Me.My記録用コントロール_グループ1.Name = "My記録用コントロール_グループ1"
        Me.My記録用コントロール_グループ1.Size = New System.Drawing.Size(380, 399)
        Me.My記録用コントロール_グループ1.TabIndex = 601
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.GroupBox11)
        Me.Panel5.Controls.Add(Me.GroupBox15)
        Me.Panel5.Location = New System.Drawing.Point(20, 125)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(962, 115)
        Me.Panel5.TabIndex = 602
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.MyDate8)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo33)
        Me.GroupBox11.Controls.Add(Me.RadioButton53)
        Me.GroupBox11.Controls.Add(Me.MyDate2)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo34)
        Me.GroupBox11.Controls.Add(Me.MyTime3)
        Me.GroupBox11.Controls.Add(Me.MyDate4)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo39)
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo35)
        Me.GroupBox11.Controls.Add(Me.MyTime4)
        Me.GroupBox11.Controls.Add(Me.MyDate5)
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Controls.Add(Me.Label54)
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
        Me.Label12.Location = New System.Drawing.Point(268, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 483
        Me.Label12.Text = "理由"
        '
        'MyDate8
        '
        Me.MyDate8._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate8._MyIsボタン表示 = True
        Me.MyDate8._My日付 = New Date(CType(0, Long))
        Me.MyDate8.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate8.Location = New System.Drawing.Point(134, 74)
        Me.MyDate8.Name = "MyDate8"
        Me.MyDate8.Size = New System.Drawing.Size(122, 19)
        Me.MyDate8.TabIndex = 482
        Me.MyDate8.Tag = "キャンセル日,datetime"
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
        Me.MyHistoryCombo33.TabIndex = 481
        Me.MyHistoryCombo33.Tag = "申込み状態_その他,varchar,50"
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(12, 75)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(122, 16)
        Me.RadioButton53.TabIndex = 480
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "申込み状態,varchar,50,その他"
        Me.RadioButton53.Text = "入所またはキャンセル"
        Me.RadioButton53.UseVisualStyleBackColor = True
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
        Me.MyHistoryCombo34.Location = New System.Drawing.Point(303, 36)
        Me.MyHistoryCombo34.Name = "MyHistoryCombo34"
        Me.MyHistoryCombo34.Size = New System.Drawing.Size(152, 20)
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
        'MyTime4
        '
        Me.MyTime4.Location = New System.Drawing.Point(226, 11)
        Me.MyTime4.Name = "MyTime4"
        Me.MyTime4.Size = New System.Drawing.Size(40, 18)
        Me.MyTime4.TabIndex = 465
        Me.MyTime4.Tag = "面談時刻,datetime"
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
        'radio判定会待ち
        '
        Me.radio判定会待ち.AutoSize = True
        Me.radio判定会待ち.Location = New System.Drawing.Point(12, 35)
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
        Me.radio申込み状態_面談待ち.Location = New System.Drawing.Point(12, 15)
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
        Me.RadioButton50.Location = New System.Drawing.Point(12, 55)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(68, 16)
        Me.RadioButton50.TabIndex = 451
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "申込み状態,varchar,50,入所待ち"
        Me.RadioButton50.Text = "入所待ち"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TextBox21)
        Me.GroupBox15.Location = New System.Drawing.Point(597, 3)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(355, 102)
        Me.GroupBox15.TabIndex = 447
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "備考"
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(15, 15)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox21.Size = New System.Drawing.Size(329, 80)
        Me.TextBox21.TabIndex = 445
        Me.TextBox21.Tag = "特記事項,varchar,500"
        '
        'f施設管理_入所判定_実施
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.My記録用コントロール_グループ1)
        Me.Controls.Add(Me.btn診療情報提供書)
        Me.Controls.Add(Me.btn判定会議事録)
        Me.Controls.Add(Me.btn判定会実施)
        Me.Controls.Add(Me.btn判定会事前確認)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.cmb判定会予定日)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設管理_入所判定_実施"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As 施設版.My利用者パネル
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmb判定会予定日 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate3 As 施設版.MyDate
    Friend WithEvents MyTime2 As 施設版.MyTime
    Friend WithEvents MyTime1 As 施設版.MyTime
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents btn判定会議事録 As 施設版.MyButton
    Friend WithEvents btn判定会実施 As 施設版.MyButton
    Friend WithEvents btn判定会事前確認 As 施設版.MyButton
    Friend WithEvents btn診療情報提供書 As System.Windows.Forms.Button
    Friend WithEvents My記録用コントロール_グループ1 As 施設版.My判定会_意見_グループ
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate2 As 施設版.MyDate
    Friend WithEvents MyHistoryCombo34 As 施設版.MyHistoryCombo
    Friend WithEvents MyTime3 As 施設版.MyTime
    Friend WithEvents MyDate4 As 施設版.MyDate
    Friend WithEvents MyHistoryCombo39 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo35 As 施設版.MyHistoryCombo
    Friend WithEvents MyTime4 As 施設版.MyTime
    Friend WithEvents MyDate5 As 施設版.MyDate
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents radio判定会待ち As System.Windows.Forms.RadioButton
    Friend WithEvents radio申込み状態_面談待ち As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton50 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MyDate8 As 施設版.MyDate
    Friend WithEvents MyHistoryCombo33 As 施設版.MyHistoryCombo
    Friend WithEvents RadioButton53 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo1 As 施設版.MyHistoryCombo
End Class
