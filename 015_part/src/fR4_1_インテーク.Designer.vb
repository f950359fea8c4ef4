Partial Class fR4_1_インテーク
    Inherits System.Windows.Forms.Form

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
        Me.gb重要事項説明 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo2 = New 施設版.MyHistoryCombo()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MyDate2 = New 施設版.MyDate()
        Me.gb同居家族 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MyPanel_R4_同居家族1 = New 施設版.MyPanel_R4_同居家族()
        Me.pnl同居家族 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btn同居家族 = New 施設版.MyButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.gb書類 = New System.Windows.Forms.GroupBox()
        Me.MyPanel_R4_添付ファイル1 = New 施設版.MyPanel_R4_添付ファイル()
        Me.Pnl必要な書類 = New System.Windows.Forms.Panel()
        Me.chk確認 = New System.Windows.Forms.CheckBox()
        Me.chk受領 = New System.Windows.Forms.CheckBox()
        Me.chk提出依頼 = New System.Windows.Forms.CheckBox()
        Me.chk不要 = New System.Windows.Forms.CheckBox()
        Me.hist書類名 = New 施設版.MyHistoryCombo()
        Me.MyFiles1 = New 施設版.MyFiles()
        Me.btn書類追加 = New 施設版.MyButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.gbケアマネ連携 = New System.Windows.Forms.GroupBox()
        Me.txtケアマネ連携 = New 施設版.TransTextbox()
        Me.gb既往歴 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.My病歴1 = New 施設版.MyPanel_R4_病歴()
        Me.pnl既往歴1 = New System.Windows.Forms.Panel()
        Me.txt既往歴_発症時日時1 = New 施設版.TransTextbox()
        Me.txt既往歴_治療状況1 = New 施設版.TransTextbox()
        Me.MyHistoryCombo20 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo13 = New 施設版.MyHistoryCombo()
        Me.btn既往歴追加 = New 施設版.MyButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.gb保証人 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo3 = New 施設版.MyHistoryCombo()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt住所1_保証人 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_保証人 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_保証人 = New 施設版.MyHistoryCombo()
        Me.tel保証人_携帯 = New 施設版.MyTel()
        Me.tel保証人 = New 施設版.MyTel()
        Me.zip保証人 = New 施設版.MyYubin()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt住所2_保証人 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gb趣味嗜好 = New System.Windows.Forms.GroupBox()
        Me.txt趣味嗜好 = New 施設版.TransTextbox()
        Me.gb現病名 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btn現病名_追加 = New 施設版.MyButton()
        Me.My病歴2 = New 施設版.MyPanel_R4_病歴()
        Me.pnl現病名1 = New System.Windows.Forms.Panel()
        Me.txt現病名_発症時日時1 = New 施設版.TransTextbox()
        Me.txt現病名_治療状況1 = New 施設版.TransTextbox()
        Me.MyHistoryCombo18 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo19 = New 施設版.MyHistoryCombo()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.gb介護保険サービス = New System.Windows.Forms.GroupBox()
        Me.MyPanel_R4_介護サービス1 = New 施設版.MyPanel_R4_介護サービス()
        Me.pnl介護サービス利用歴1 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo21 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo22 = New 施設版.MyHistoryCombo()
        Me.txt備考1 = New 施設版.TransTextbox()
        Me.txt利用状況1 = New 施設版.TransTextbox()
        Me.btn介護サービス_追加 = New 施設版.MyButton()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.gb本人目標 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt目標_本人 = New 施設版.TransTextbox()
        Me.txt目標_日付 = New 施設版.TransTextbox()
        Me.txt目標_家族 = New 施設版.TransTextbox()
        Me.txt目標_利用形態 = New 施設版.TransTextbox()
        Me.gb在宅療養 = New System.Windows.Forms.GroupBox()
        Me.txt在宅療養 = New 施設版.TransTextbox()
        Me.gb家族図 = New System.Windows.Forms.GroupBox()
        Me.My家族図_画面用1 = New 施設版.My家族図_画面用()
        Me.gb特記事項 = New System.Windows.Forms.GroupBox()
        Me.txt特記事項 = New 施設版.TransTextbox()
        Me.gb現在の居所 = New System.Windows.Forms.GroupBox()
        Me.txt現在の居所 = New 施設版.TransTextbox()
        Me.gb一週間の過ごし方 = New System.Windows.Forms.GroupBox()
        Me.txt一週間の過ごし方 = New 施設版.TransTextbox()
        Me.gb生活史 = New System.Windows.Forms.GroupBox()
        Me.txt生活史 = New 施設版.TransTextbox()
        Me.gb一日の過ごし方 = New System.Windows.Forms.GroupBox()
        Me.Myビュー_R4_一日の過ごし方1 = New 施設版.Myビュー_R4_一日の過ごし方()
        Me.gb介護保険 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.gb保険者意見 = New System.Windows.Forms.GroupBox()
        Me.txt保険者意見 = New 施設版.TransTextbox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txt被保番号 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.hist支援事業者_担当者1 = New 施設版.MyHistoryCombo()
        Me.cmb支援事業者1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cmb保険者 = New System.Windows.Forms.ComboBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.date有効期間_終了 = New 施設版.MyDate()
        Me.date有効期間_開始 = New 施設版.MyDate()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.gb緊急連絡先 = New System.Windows.Forms.GroupBox()
        Me.pnl緊急連絡先 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo4 = New 施設版.MyHistoryCombo()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt住所1_連絡先1 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_連絡先1 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_連絡先1 = New 施設版.MyHistoryCombo()
        Me.MyTel5 = New 施設版.MyTel()
        Me.tel連絡先１ = New 施設版.MyTel()
        Me.zip連絡先1 = New 施設版.MyYubin()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt住所2_連絡先1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MyPanel_R4_緊急連絡先1 = New 施設版.MyPanel_R4_緊急連絡先()
        Me.btn緊急連絡先追加 = New 施設版.MyButton()
        Me.gb本人住所 = New System.Windows.Forms.GroupBox()
        Me.txt住所１_本人 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_本人 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_本人 = New 施設版.MyHistoryCombo()
        Me.MyTel2 = New 施設版.MyTel()
        Me.MyTel1 = New 施設版.MyTel()
        Me.zip本人 = New 施設版.MyYubin()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt住所2_本人 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gb重要事項説明.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gb同居家族.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnl同居家族.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.gb書類.SuspendLayout()
        Me.Pnl必要な書類.SuspendLayout()
        Me.gbケアマネ連携.SuspendLayout()
        Me.gb既往歴.SuspendLayout()
        Me.pnl既往歴1.SuspendLayout()
        Me.gb保証人.SuspendLayout()
        Me.gb趣味嗜好.SuspendLayout()
        Me.gb現病名.SuspendLayout()
        Me.pnl現病名1.SuspendLayout()
        Me.gb介護保険サービス.SuspendLayout()
        Me.pnl介護サービス利用歴1.SuspendLayout()
        Me.gb本人目標.SuspendLayout()
        Me.gb在宅療養.SuspendLayout()
        Me.gb家族図.SuspendLayout()
        Me.gb特記事項.SuspendLayout()
        Me.gb現在の居所.SuspendLayout()
        Me.gb一週間の過ごし方.SuspendLayout()
        Me.gb生活史.SuspendLayout()
        Me.gb一日の過ごし方.SuspendLayout()
        Me.gb介護保険.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb保険者意見.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.gb緊急連絡先.SuspendLayout()
        Me.pnl緊急連絡先.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gb本人住所.SuspendLayout()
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
        Me.Panel1.Location = New System.Drawing.Point(214, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 526)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.gb重要事項説明)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.gb同居家族)
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.gb書類)
        Me.Panel2.Controls.Add(Me.gbケアマネ連携)
        Me.Panel2.Controls.Add(Me.gb既往歴)
        Me.Panel2.Controls.Add(Me.gb保証人)
        Me.Panel2.Controls.Add(Me.gb趣味嗜好)
        Me.Panel2.Controls.Add(Me.gb現病名)
        Me.Panel2.Controls.Add(Me.gb介護保険サービス)
        Me.Panel2.Controls.Add(Me.gb本人目標)
        Me.Panel2.Controls.Add(Me.gb在宅療養)
        Me.Panel2.Controls.Add(Me.gb家族図)
        Me.Panel2.Controls.Add(Me.gb特記事項)
        Me.Panel2.Controls.Add(Me.gb現在の居所)
        Me.Panel2.Controls.Add(Me.gb一週間の過ごし方)
        Me.Panel2.Controls.Add(Me.gb生活史)
        Me.Panel2.Controls.Add(Me.gb一日の過ごし方)
        Me.Panel2.Controls.Add(Me.gb介護保険)
        Me.Panel2.Controls.Add(Me.gb緊急連絡先)
        Me.Panel2.Controls.Add(Me.gb本人住所)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 2453)
        Me.Panel2.TabIndex = 0
        '
        'gb重要事項説明
        '
        Me.gb重要事項説明.Controls.Add(Me.Panel5)
        Me.gb重要事項説明.Controls.Add(Me.Label35)
        Me.gb重要事項説明.Controls.Add(Me.MyHistoryCombo2)
        Me.gb重要事項説明.Controls.Add(Me.CheckBox5)
        Me.gb重要事項説明.Controls.Add(Me.CheckBox4)
        Me.gb重要事項説明.Controls.Add(Me.CheckBox3)
        Me.gb重要事項説明.Controls.Add(Me.CheckBox2)
        Me.gb重要事項説明.Controls.Add(Me.CheckBox1)
        Me.gb重要事項説明.Controls.Add(Me.Label15)
        Me.gb重要事項説明.Controls.Add(Me.Panel4)
        Me.gb重要事項説明.Controls.Add(Me.Label9)
        Me.gb重要事項説明.Location = New System.Drawing.Point(7, 2323)
        Me.gb重要事項説明.Name = "gb重要事項説明"
        Me.gb重要事項説明.Size = New System.Drawing.Size(703, 119)
        Me.gb重要事項説明.TabIndex = 87
        Me.gb重要事項説明.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton6)
        Me.Panel5.Controls.Add(Me.RadioButton8)
        Me.Panel5.Location = New System.Drawing.Point(237, 86)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(132, 22)
        Me.Panel5.TabIndex = 11
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(80, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "本シート合意,varchar,50,未"
        Me.RadioButton6.Text = "未"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "本シート合意,varchar,50,済"
        Me.RadioButton8.Text = "済"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(13, 91)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(221, 12)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "本シートに記入する内容についての合意"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 10
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "R4_リスクの説明項目"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(526, 53)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(150, 20)
        Me.MyHistoryCombo2.TabIndex = 9
        Me.MyHistoryCombo2.Tag = "リスク説明_その他内容,varchar"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(458, 56)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox5.TabIndex = 8
        Me.CheckBox5.Tag = "リスク説明_その他"
        Me.CheckBox5.Text = "その他"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(404, 57)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Tag = "リスク説明_離苑"
        Me.CheckBox4.Text = "離苑"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(351, 57)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox3.TabIndex = 6
        Me.CheckBox3.Tag = "リスク説明_誤嚥"
        Me.CheckBox3.Text = "誤嚥"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(296, 57)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Tag = "リスク説明_転落"
        Me.CheckBox2.Text = "転落"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(242, 57)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Tag = "リスク説明_転倒"
        Me.CheckBox1.Text = "転倒"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 57)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 12)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "リスクの説明項目"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton5)
        Me.Panel4.Controls.Add(Me.RadioButton4)
        Me.Panel4.Location = New System.Drawing.Point(236, 21)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(133, 22)
        Me.Panel4.TabIndex = 2
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(81, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "重要事項説明,varchar,50,未"
        Me.RadioButton5.Text = "未"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "重要事項説明,varchar,50,済"
        Me.RadioButton4.Text = "済"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(161, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "重要事項説明書の説明と納得"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton7)
        Me.GroupBox5.Controls.Add(Me.RadioButton9)
        Me.GroupBox5.Location = New System.Drawing.Point(286, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(221, 39)
        Me.GroupBox5.TabIndex = 86
        Me.GroupBox5.TabStop = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(128, 16)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton7.TabIndex = 6
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "利用状態,varchar,100,再利用"
        Me.RadioButton7.Text = "再利用"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(35, 16)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 4
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "利用状態,varchar,100,新規"
        Me.RadioButton9.Text = "新規"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.MyDate2)
        Me.GroupBox6.Location = New System.Drawing.Point(530, 15)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(200, 39)
        Me.GroupBox6.TabIndex = 85
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "登録日"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate2.Location = New System.Drawing.Point(42, 14)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 17
        Me.MyDate2.Tag = "登録日,datetime"
        '
        'gb同居家族
        '
        Me.gb同居家族.Controls.Add(Me.Panel3)
        Me.gb同居家族.Controls.Add(Me.btn同居家族)
        Me.gb同居家族.Controls.Add(Me.pnl同居家族)
        Me.gb同居家族.Location = New System.Drawing.Point(320, 1642)
        Me.gb同居家族.Name = "gb同居家族"
        Me.gb同居家族.Size = New System.Drawing.Size(380, 260)
        Me.gb同居家族.TabIndex = 83
        Me.gb同居家族.TabStop = False
        Me.gb同居家族.Text = "同居家族の状況"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.MyPanel_R4_同居家族1)
        Me.Panel3.Location = New System.Drawing.Point(14, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(349, 203)
        Me.Panel3.TabIndex = 85
        '
        'MyPanel_R4_同居家族1
        '
        Me.MyPanel_R4_同居家族1._ParenetGroupBox = Me.gb同居家族
        Me.MyPanel_R4_同居家族1._ParenetPanel = Me.pnl同居家族
        Me.MyPanel_R4_同居家族1.AutoSize = True
        Me.MyPanel_R4_同居家族1.Location = New System.Drawing.Point(2, 2)
        Me.MyPanel_R4_同居家族1.Name = "MyPanel_R4_同居家族1"
        Me.MyPanel_R4_同居家族1.Size = New System.Drawing.Size(126, 21)
        Me.MyPanel_R4_同居家族1.TabIndex = 84
        '
        'pnl同居家族
        '
        Me.pnl同居家族.Controls.Add(Me.Label18)
        Me.pnl同居家族.Controls.Add(Me.Label16)
        Me.pnl同居家族.Controls.Add(Me.Label17)
        Me.pnl同居家族.Location = New System.Drawing.Point(14, 22)
        Me.pnl同居家族.Name = "pnl同居家族"
        Me.pnl同居家族.Size = New System.Drawing.Size(293, 22)
        Me.pnl同居家族.TabIndex = 23
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "氏名"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(222, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "続柄"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(142, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "年齢"
        '
        'btn同居家族
        '
        Me.btn同居家族._MyIs選択状態 = False
        Me.btn同居家族._Myツールチップ = ""
        Me.btn同居家族._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn同居家族._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn同居家族._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn同居家族._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn同居家族._Myボタンタイプ = FCLib.en.ButtonType.Normal
        Me.btn同居家族._My文字列 = "＋"
        Me.btn同居家族._My文字列フォント = Nothing
        Me.btn同居家族._My文字表示位置 = FCLib.en.文字列表示位置.真ん中
        Me.btn同居家族._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn同居家族._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn同居家族._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn同居家族._My無効_表面色 = System.Drawing.Color.White
        Me.btn同居家族._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn同居家族._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn同居家族._My通常_文字色 = System.Drawing.Color.Black
        Me.btn同居家族._My通常_表面色 = System.Drawing.Color.White
        Me.btn同居家族._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn同居家族._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn同居家族._My選択中_文字色 = System.Drawing.Color.White
        Me.btn同居家族._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn同居家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn同居家族.Location = New System.Drawing.Point(313, 20)
        Me.btn同居家族.Name = "btn同居家族"
        Me.btn同居家族.Size = New System.Drawing.Size(20, 20)
        Me.btn同居家族.TabIndex = 83
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.RadioButton3)
        Me.GroupBox13.Controls.Add(Me.RadioButton2)
        Me.GroupBox13.Controls.Add(Me.RadioButton1)
        Me.GroupBox13.Location = New System.Drawing.Point(7, 15)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(261, 39)
        Me.GroupBox13.TabIndex = 84
        Me.GroupBox13.TabStop = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(97, 17)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "区分,varchar,100,短期入所"
        Me.RadioButton3.Text = "短期入所"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(193, 17)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "区分,varchar,100,通所"
        Me.RadioButton2.Text = "通所"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(21, 17)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "区分,varchar,100,入所"
        Me.RadioButton1.Text = "入所"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'gb書類
        '
        Me.gb書類.Controls.Add(Me.MyPanel_R4_添付ファイル1)
        Me.gb書類.Controls.Add(Me.Pnl必要な書類)
        Me.gb書類.Controls.Add(Me.btn書類追加)
        Me.gb書類.Controls.Add(Me.Label31)
        Me.gb書類.Controls.Add(Me.Label32)
        Me.gb書類.Controls.Add(Me.Label33)
        Me.gb書類.Controls.Add(Me.Label34)
        Me.gb書類.Location = New System.Drawing.Point(7, 2229)
        Me.gb書類.Name = "gb書類"
        Me.gb書類.Size = New System.Drawing.Size(727, 82)
        Me.gb書類.TabIndex = 82
        Me.gb書類.TabStop = False
        Me.gb書類.Text = "必要な書類等"
        '
        'MyPanel_R4_添付ファイル1
        '
        Me.MyPanel_R4_添付ファイル1._ParenetGroupBox = Me.gb書類
        Me.MyPanel_R4_添付ファイル1._ParenetPanel = Me.Pnl必要な書類
        Me.MyPanel_R4_添付ファイル1.Location = New System.Drawing.Point(122, 19)
        Me.MyPanel_R4_添付ファイル1.Name = "MyPanel_R4_添付ファイル1"
        Me.MyPanel_R4_添付ファイル1.Size = New System.Drawing.Size(170, 12)
        Me.MyPanel_R4_添付ファイル1.TabIndex = 86
        '
        'Pnl必要な書類
        '
        Me.Pnl必要な書類.Controls.Add(Me.chk確認)
        Me.Pnl必要な書類.Controls.Add(Me.chk受領)
        Me.Pnl必要な書類.Controls.Add(Me.chk提出依頼)
        Me.Pnl必要な書類.Controls.Add(Me.chk不要)
        Me.Pnl必要な書類.Controls.Add(Me.hist書類名)
        Me.Pnl必要な書類.Controls.Add(Me.MyFiles1)
        Me.Pnl必要な書類.Location = New System.Drawing.Point(7, 44)
        Me.Pnl必要な書類.Name = "Pnl必要な書類"
        Me.Pnl必要な書類.Size = New System.Drawing.Size(696, 29)
        Me.Pnl必要な書類.TabIndex = 84
        '
        'chk確認
        '
        Me.chk確認.AutoSize = True
        Me.chk確認.Location = New System.Drawing.Point(627, 7)
        Me.chk確認.Name = "chk確認"
        Me.chk確認.Size = New System.Drawing.Size(15, 14)
        Me.chk確認.TabIndex = 62
        Me.chk確認.Tag = "確認返却"
        Me.chk確認.UseVisualStyleBackColor = True
        '
        'chk受領
        '
        Me.chk受領.AutoSize = True
        Me.chk受領.Location = New System.Drawing.Point(566, 7)
        Me.chk受領.Name = "chk受領"
        Me.chk受領.Size = New System.Drawing.Size(15, 14)
        Me.chk受領.TabIndex = 61
        Me.chk受領.Tag = "受領"
        Me.chk受領.UseVisualStyleBackColor = True
        '
        'chk提出依頼
        '
        Me.chk提出依頼.AutoSize = True
        Me.chk提出依頼.Location = New System.Drawing.Point(505, 7)
        Me.chk提出依頼.Name = "chk提出依頼"
        Me.chk提出依頼.Size = New System.Drawing.Size(15, 14)
        Me.chk提出依頼.TabIndex = 60
        Me.chk提出依頼.Tag = "提出依頼"
        Me.chk提出依頼.UseVisualStyleBackColor = True
        '
        'chk不要
        '
        Me.chk不要.AutoSize = True
        Me.chk不要.Location = New System.Drawing.Point(444, 7)
        Me.chk不要.Name = "chk不要"
        Me.chk不要.Size = New System.Drawing.Size(15, 14)
        Me.chk不要.TabIndex = 59
        Me.chk不要.Tag = "不要"
        Me.chk不要.UseVisualStyleBackColor = True
        '
        'hist書類名
        '
        Me.hist書類名._MyMax漢字文字数 = 12
        Me.hist書類名._Myかな漢字モード = True
        Me.hist書類名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist書類名._Myツールチップ = Nothing
        Me.hist書類名._Myデータ取得または設定 = ""
        Me.hist書類名._Myヒストリ項目名 = "R4_書類名"
        Me.hist書類名.BackColor = System.Drawing.Color.White
        Me.hist書類名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist書類名.Location = New System.Drawing.Point(3, 4)
        Me.hist書類名.Name = "hist書類名"
        Me.hist書類名.Size = New System.Drawing.Size(175, 20)
        Me.hist書類名.TabIndex = 50
        Me.hist書類名.Tag = "書類名,varchar"
        '
        'MyFiles1
        '
        Me.MyFiles1._IsDisabled = False
        Me.MyFiles1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MyFiles1.Location = New System.Drawing.Point(184, 2)
        Me.MyFiles1.Name = "MyFiles1"
        Me.MyFiles1.Size = New System.Drawing.Size(243, 24)
        Me.MyFiles1.TabIndex = 49
        '
        'btn書類追加
        '
        Me.btn書類追加._MyIs選択状態 = False
        Me.btn書類追加._Myツールチップ = ""
        Me.btn書類追加._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn書類追加._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn書類追加._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn書類追加._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn書類追加._Myボタンタイプ = FCLib.en.ButtonType.Normal
        Me.btn書類追加._My文字列 = "＋"
        Me.btn書類追加._My文字列フォント = Nothing
        Me.btn書類追加._My文字表示位置 = FCLib.en.文字列表示位置.真ん中
        Me.btn書類追加._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn書類追加._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn書類追加._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn書類追加._My無効_表面色 = System.Drawing.Color.White
        Me.btn書類追加._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn書類追加._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn書類追加._My通常_文字色 = System.Drawing.Color.Black
        Me.btn書類追加._My通常_表面色 = System.Drawing.Color.White
        Me.btn書類追加._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn書類追加._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn書類追加._My選択中_文字色 = System.Drawing.Color.White
        Me.btn書類追加._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn書類追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn書類追加.Location = New System.Drawing.Point(678, 15)
        Me.btn書類追加.Name = "btn書類追加"
        Me.btn書類追加.Size = New System.Drawing.Size(20, 20)
        Me.btn書類追加.TabIndex = 83
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(614, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 55
        Me.Label31.Text = "確認返却"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(564, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 56
        Me.Label32.Text = "受領"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(494, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 57
        Me.Label33.Text = "提出依頼"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(432, 26)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 58
        Me.Label34.Text = "不要・無"
        '
        'gbケアマネ連携
        '
        Me.gbケアマネ連携.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbケアマネ連携.Controls.Add(Me.txtケアマネ連携)
        Me.gbケアマネ連携.Location = New System.Drawing.Point(7, 2172)
        Me.gbケアマネ連携.Name = "gbケアマネ連携"
        Me.gbケアマネ連携.Size = New System.Drawing.Size(646, 46)
        Me.gbケアマネ連携.TabIndex = 80
        Me.gbケアマネ連携.TabStop = False
        Me.gbケアマネ連携.Text = "居宅の介護支援専門員との連携状況"
        '
        'txtケアマネ連携
        '
        Me.txtケアマネ連携._BackColor = System.Drawing.SystemColors.Window
        Me.txtケアマネ連携._MyText = ""
        Me.txtケアマネ連携._ReadOnly = False
        Me.txtケアマネ連携.Location = New System.Drawing.Point(7, 15)
        Me.txtケアマネ連携.MaxLength = 32767
        Me.txtケアマネ連携.Name = "txtケアマネ連携"
        Me.txtケアマネ連携.Size = New System.Drawing.Size(633, 24)
        Me.txtケアマネ連携.TabIndex = 0
        Me.txtケアマネ連携.Tag = "居宅ケアマネ連携状況,varchar"
        Me.txtケアマネ連携.入力行数 = 2
        Me.txtケアマネ連携.行数 = 1
        '
        'gb既往歴
        '
        Me.gb既往歴.Controls.Add(Me.Label30)
        Me.gb既往歴.Controls.Add(Me.My病歴1)
        Me.gb既往歴.Controls.Add(Me.btn既往歴追加)
        Me.gb既往歴.Controls.Add(Me.Label26)
        Me.gb既往歴.Controls.Add(Me.pnl既往歴1)
        Me.gb既往歴.Controls.Add(Me.Label25)
        Me.gb既往歴.Controls.Add(Me.Label37)
        Me.gb既往歴.Location = New System.Drawing.Point(7, 678)
        Me.gb既往歴.Name = "gb既往歴"
        Me.gb既往歴.Size = New System.Drawing.Size(723, 75)
        Me.gb既往歴.TabIndex = 22
        Me.gb既往歴.TabStop = False
        Me.gb既往歴.Text = "既往歴"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(11, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "発症日時"
        '
        'My病歴1
        '
        Me.My病歴1._ParenetGroupBox = Me.gb既往歴
        Me.My病歴1._ParenetPanel = Me.pnl既往歴1
        Me.My病歴1.AutoSize = True
        Me.My病歴1.Location = New System.Drawing.Point(540, 12)
        Me.My病歴1.Name = "My病歴1"
        Me.My病歴1.Size = New System.Drawing.Size(126, 21)
        Me.My病歴1.TabIndex = 47
        '
        'pnl既往歴1
        '
        Me.pnl既往歴1.Controls.Add(Me.txt既往歴_発症時日時1)
        Me.pnl既往歴1.Controls.Add(Me.txt既往歴_治療状況1)
        Me.pnl既往歴1.Controls.Add(Me.MyHistoryCombo20)
        Me.pnl既往歴1.Controls.Add(Me.MyHistoryCombo13)
        Me.pnl既往歴1.Location = New System.Drawing.Point(3, 37)
        Me.pnl既往歴1.Name = "pnl既往歴1"
        Me.pnl既往歴1.Size = New System.Drawing.Size(673, 31)
        Me.pnl既往歴1.TabIndex = 38
        '
        'txt既往歴_発症時日時1
        '
        Me.txt既往歴_発症時日時1._BackColor = System.Drawing.SystemColors.Window
        Me.txt既往歴_発症時日時1._MyText = ""
        Me.txt既往歴_発症時日時1._ReadOnly = False
        Me.txt既往歴_発症時日時1.Location = New System.Drawing.Point(2, 4)
        Me.txt既往歴_発症時日時1.MaxLength = 32767
        Me.txt既往歴_発症時日時1.Name = "txt既往歴_発症時日時1"
        Me.txt既往歴_発症時日時1.Size = New System.Drawing.Size(79, 24)
        Me.txt既往歴_発症時日時1.TabIndex = 49
        Me.txt既往歴_発症時日時1.Tag = "既往歴_発症日時1,varchar"
        Me.txt既往歴_発症時日時1.入力行数 = 2
        Me.txt既往歴_発症時日時1.行数 = 1
        '
        'txt既往歴_治療状況1
        '
        Me.txt既往歴_治療状況1._BackColor = System.Drawing.SystemColors.Window
        Me.txt既往歴_治療状況1._MyText = ""
        Me.txt既往歴_治療状況1._ReadOnly = False
        Me.txt既往歴_治療状況1.Location = New System.Drawing.Point(282, 3)
        Me.txt既往歴_治療状況1.MaxLength = 32767
        Me.txt既往歴_治療状況1.Name = "txt既往歴_治療状況1"
        Me.txt既往歴_治療状況1.Size = New System.Drawing.Size(181, 24)
        Me.txt既往歴_治療状況1.TabIndex = 42
        Me.txt既往歴_治療状況1.Tag = "既往歴_治療状況1,varchar"
        Me.txt既往歴_治療状況1.入力行数 = 2
        Me.txt既往歴_治療状況1.行数 = 1
        '
        'MyHistoryCombo20
        '
        Me.MyHistoryCombo20._MyMax漢字文字数 = 15
        Me.MyHistoryCombo20._Myかな漢字モード = True
        Me.MyHistoryCombo20._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo20._Myツールチップ = Nothing
        Me.MyHistoryCombo20._Myデータ取得または設定 = ""
        Me.MyHistoryCombo20._Myヒストリ項目名 = "病名"
        Me.MyHistoryCombo20.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo20.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo20.Location = New System.Drawing.Point(80, 4)
        Me.MyHistoryCombo20.Name = "MyHistoryCombo20"
        Me.MyHistoryCombo20.Size = New System.Drawing.Size(202, 20)
        Me.MyHistoryCombo20.TabIndex = 5
        Me.MyHistoryCombo20.Tag = "既往歴_病名1,varchar"
        '
        'MyHistoryCombo13
        '
        Me.MyHistoryCombo13._MyMax漢字文字数 = 15
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "医療機関"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(463, 3)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(204, 20)
        Me.MyHistoryCombo13.TabIndex = 35
        Me.MyHistoryCombo13.Tag = "既往歴_医療機関1,varchar"
        '
        'btn既往歴追加
        '
        Me.btn既往歴追加._MyIs選択状態 = False
        Me.btn既往歴追加._Myツールチップ = ""
        Me.btn既往歴追加._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn既往歴追加._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn既往歴追加._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn既往歴追加._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn既往歴追加._Myボタンタイプ = FCLib.en.ButtonType.Normal
        Me.btn既往歴追加._My文字列 = "＋"
        Me.btn既往歴追加._My文字列フォント = Nothing
        Me.btn既往歴追加._My文字表示位置 = FCLib.en.文字列表示位置.真ん中
        Me.btn既往歴追加._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn既往歴追加._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn既往歴追加._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn既往歴追加._My無効_表面色 = System.Drawing.Color.White
        Me.btn既往歴追加._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn既往歴追加._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn既往歴追加._My通常_文字色 = System.Drawing.Color.Black
        Me.btn既往歴追加._My通常_表面色 = System.Drawing.Color.White
        Me.btn既往歴追加._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn既往歴追加._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn既往歴追加._My選択中_文字色 = System.Drawing.Color.White
        Me.btn既往歴追加._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn既往歴追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn既往歴追加.Location = New System.Drawing.Point(674, 13)
        Me.btn既往歴追加.Name = "btn既往歴追加"
        Me.btn既往歴追加.Size = New System.Drawing.Size(20, 20)
        Me.btn既往歴追加.TabIndex = 46
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(470, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 36
        Me.Label26.Text = "医療機関"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(289, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(149, 12)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "治療状況等（入院・通院）"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(89, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 33
        Me.Label37.Text = "病名"
        '
        'gb保証人
        '
        Me.gb保証人.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb保証人.Controls.Add(Me.MyHistoryCombo3)
        Me.gb保証人.Controls.Add(Me.TextBox3)
        Me.gb保証人.Controls.Add(Me.Label5)
        Me.gb保証人.Controls.Add(Me.Label6)
        Me.gb保証人.Controls.Add(Me.txt住所1_保証人)
        Me.gb保証人.Controls.Add(Me.hist市区町村_保証人)
        Me.gb保証人.Controls.Add(Me.hist都道府県_保証人)
        Me.gb保証人.Controls.Add(Me.tel保証人_携帯)
        Me.gb保証人.Controls.Add(Me.tel保証人)
        Me.gb保証人.Controls.Add(Me.zip保証人)
        Me.gb保証人.Controls.Add(Me.Label1)
        Me.gb保証人.Controls.Add(Me.Label2)
        Me.gb保証人.Controls.Add(Me.txt住所2_保証人)
        Me.gb保証人.Controls.Add(Me.Label4)
        Me.gb保証人.Location = New System.Drawing.Point(7, 157)
        Me.gb保証人.Name = "gb保証人"
        Me.gb保証人.Size = New System.Drawing.Size(627, 114)
        Me.gb保証人.TabIndex = 19
        Me.gb保証人.TabStop = False
        Me.gb保証人.Text = "保証人"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 6
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "続柄"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(51, 46)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo3.TabIndex = 37
        Me.MyHistoryCombo3.Tag = "保証人_続柄,varchar,12"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(51, 17)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(120, 19)
        Me.TextBox3.TabIndex = 35
        Me.TextBox3.Tag = "保証人_氏名,varchar,26"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "氏名"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "続柄"
        '
        'txt住所1_保証人
        '
        Me.txt住所1_保証人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所1_保証人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所1_保証人.Location = New System.Drawing.Point(294, 66)
        Me.txt住所1_保証人.Name = "txt住所1_保証人"
        Me.txt住所1_保証人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所1_保証人.TabIndex = 6
        Me.txt住所1_保証人.Tag = "保証人_住所_その他,varchar,50"
        '
        'hist市区町村_保証人
        '
        Me.hist市区町村_保証人._MyMax漢字文字数 = 0
        Me.hist市区町村_保証人._Myかな漢字モード = True
        Me.hist市区町村_保証人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_保証人._Myツールチップ = Nothing
        Me.hist市区町村_保証人._Myデータ取得または設定 = ""
        Me.hist市区町村_保証人._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_保証人.BackColor = System.Drawing.Color.White
        Me.hist市区町村_保証人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_保証人.Location = New System.Drawing.Point(294, 40)
        Me.hist市区町村_保証人.Name = "hist市区町村_保証人"
        Me.hist市区町村_保証人.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_保証人.TabIndex = 5
        Me.hist市区町村_保証人.Tag = "保証人_住所_市区町村,varchar,25"
        '
        'hist都道府県_保証人
        '
        Me.hist都道府県_保証人._MyMax漢字文字数 = 0
        Me.hist都道府県_保証人._Myかな漢字モード = True
        Me.hist都道府県_保証人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_保証人._Myツールチップ = Nothing
        Me.hist都道府県_保証人._Myデータ取得または設定 = ""
        Me.hist都道府県_保証人._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_保証人.BackColor = System.Drawing.Color.White
        Me.hist都道府県_保証人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_保証人.Location = New System.Drawing.Point(205, 39)
        Me.hist都道府県_保証人.Name = "hist都道府県_保証人"
        Me.hist都道府県_保証人.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_保証人.TabIndex = 4
        Me.hist都道府県_保証人.Tag = "保証人_住所_都道府県,varchar,25"
        '
        'tel保証人_携帯
        '
        Me.tel保証人_携帯._My電話番号 = ""
        Me.tel保証人_携帯.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel保証人_携帯.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel保証人_携帯.Location = New System.Drawing.Point(436, 17)
        Me.tel保証人_携帯.Name = "tel保証人_携帯"
        Me.tel保証人_携帯.Size = New System.Drawing.Size(85, 21)
        Me.tel保証人_携帯.TabIndex = 1
        Me.tel保証人_携帯.Tag = "保証人_携帯番号,varchar,18"
        '
        'tel保証人
        '
        Me.tel保証人._My電話番号 = ""
        Me.tel保証人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel保証人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel保証人.Location = New System.Drawing.Point(298, 17)
        Me.tel保証人.Name = "tel保証人"
        Me.tel保証人.Size = New System.Drawing.Size(85, 23)
        Me.tel保証人.TabIndex = 0
        Me.tel保証人.Tag = "保証人_電話番号,varchar,18"
        '
        'zip保証人
        '
        Me.zip保証人._My郵便番号 = ""
        Me.zip保証人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip保証人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip保証人.Location = New System.Drawing.Point(205, 18)
        Me.zip保証人.Name = "zip保証人"
        Me.zip保証人.Size = New System.Drawing.Size(63, 28)
        Me.zip保証人.TabIndex = 3
        Me.zip保証人.Tag = "保証人_住所_郵便番号,varchar,8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(385, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "携帯TEL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(271, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "TEL"
        '
        'txt住所2_保証人
        '
        Me.txt住所2_保証人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_保証人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_保証人.Location = New System.Drawing.Point(294, 88)
        Me.txt住所2_保証人.Name = "txt住所2_保証人"
        Me.txt住所2_保証人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2_保証人.TabIndex = 7
        Me.txt住所2_保証人.Tag = "保証人_住所_その他2,varchar,50"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(188, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "〒"
        '
        'gb趣味嗜好
        '
        Me.gb趣味嗜好.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb趣味嗜好.Controls.Add(Me.txt趣味嗜好)
        Me.gb趣味嗜好.Location = New System.Drawing.Point(7, 919)
        Me.gb趣味嗜好.Name = "gb趣味嗜好"
        Me.gb趣味嗜好.Size = New System.Drawing.Size(646, 45)
        Me.gb趣味嗜好.TabIndex = 79
        Me.gb趣味嗜好.TabStop = False
        Me.gb趣味嗜好.Text = "趣味・嗜好"
        '
        'txt趣味嗜好
        '
        Me.txt趣味嗜好._BackColor = System.Drawing.SystemColors.Window
        Me.txt趣味嗜好._MyText = ""
        Me.txt趣味嗜好._ReadOnly = False
        Me.txt趣味嗜好.Location = New System.Drawing.Point(7, 15)
        Me.txt趣味嗜好.MaxLength = 32767
        Me.txt趣味嗜好.Name = "txt趣味嗜好"
        Me.txt趣味嗜好.Size = New System.Drawing.Size(631, 24)
        Me.txt趣味嗜好.TabIndex = 0
        Me.txt趣味嗜好.Tag = "趣味嗜好,varchar"
        Me.txt趣味嗜好.入力行数 = 2
        Me.txt趣味嗜好.行数 = 1
        '
        'gb現病名
        '
        Me.gb現病名.Controls.Add(Me.Label24)
        Me.gb現病名.Controls.Add(Me.btn現病名_追加)
        Me.gb現病名.Controls.Add(Me.My病歴2)
        Me.gb現病名.Controls.Add(Me.Label27)
        Me.gb現病名.Controls.Add(Me.pnl現病名1)
        Me.gb現病名.Controls.Add(Me.Label28)
        Me.gb現病名.Controls.Add(Me.Label29)
        Me.gb現病名.Location = New System.Drawing.Point(7, 765)
        Me.gb現病名.Name = "gb現病名"
        Me.gb現病名.Size = New System.Drawing.Size(723, 81)
        Me.gb現病名.TabIndex = 46
        Me.gb現病名.TabStop = False
        Me.gb現病名.Text = "現病名"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(89, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "病名"
        '
        'btn現病名_追加
        '
        Me.btn現病名_追加._MyIs選択状態 = False
        Me.btn現病名_追加._Myツールチップ = ""
        Me.btn現病名_追加._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn現病名_追加._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn現病名_追加._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn現病名_追加._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn現病名_追加._Myボタンタイプ = FCLib.en.ButtonType.Normal
        Me.btn現病名_追加._My文字列 = "＋"
        Me.btn現病名_追加._My文字列フォント = Nothing
        Me.btn現病名_追加._My文字表示位置 = FCLib.en.文字列表示位置.真ん中
        Me.btn現病名_追加._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn現病名_追加._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn現病名_追加._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn現病名_追加._My無効_表面色 = System.Drawing.Color.White
        Me.btn現病名_追加._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn現病名_追加._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn現病名_追加._My通常_文字色 = System.Drawing.Color.Black
        Me.btn現病名_追加._My通常_表面色 = System.Drawing.Color.White
        Me.btn現病名_追加._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn現病名_追加._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn現病名_追加._My選択中_文字色 = System.Drawing.Color.White
        Me.btn現病名_追加._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn現病名_追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn現病名_追加.Location = New System.Drawing.Point(674, 14)
        Me.btn現病名_追加.Name = "btn現病名_追加"
        Me.btn現病名_追加.Size = New System.Drawing.Size(20, 20)
        Me.btn現病名_追加.TabIndex = 47
        '
        'My病歴2
        '
        Me.My病歴2._ParenetGroupBox = Me.gb現病名
        Me.My病歴2._ParenetPanel = Me.pnl現病名1
        Me.My病歴2.AutoSize = True
        Me.My病歴2.Location = New System.Drawing.Point(544, 13)
        Me.My病歴2.Name = "My病歴2"
        Me.My病歴2.Size = New System.Drawing.Size(126, 21)
        Me.My病歴2.TabIndex = 46
        '
        'pnl現病名1
        '
        Me.pnl現病名1.Controls.Add(Me.txt現病名_発症時日時1)
        Me.pnl現病名1.Controls.Add(Me.txt現病名_治療状況1)
        Me.pnl現病名1.Controls.Add(Me.MyHistoryCombo18)
        Me.pnl現病名1.Controls.Add(Me.MyHistoryCombo19)
        Me.pnl現病名1.Location = New System.Drawing.Point(3, 37)
        Me.pnl現病名1.Name = "pnl現病名1"
        Me.pnl現病名1.Size = New System.Drawing.Size(673, 31)
        Me.pnl現病名1.TabIndex = 38
        '
        'txt現病名_発症時日時1
        '
        Me.txt現病名_発症時日時1._BackColor = System.Drawing.SystemColors.Window
        Me.txt現病名_発症時日時1._MyText = ""
        Me.txt現病名_発症時日時1._ReadOnly = False
        Me.txt現病名_発症時日時1.Location = New System.Drawing.Point(3, 4)
        Me.txt現病名_発症時日時1.MaxLength = 32767
        Me.txt現病名_発症時日時1.Name = "txt現病名_発症時日時1"
        Me.txt現病名_発症時日時1.Size = New System.Drawing.Size(79, 24)
        Me.txt現病名_発症時日時1.TabIndex = 48
        Me.txt現病名_発症時日時1.Tag = "現病名_発症日時1,varchar"
        Me.txt現病名_発症時日時1.入力行数 = 2
        Me.txt現病名_発症時日時1.行数 = 1
        '
        'txt現病名_治療状況1
        '
        Me.txt現病名_治療状況1._BackColor = System.Drawing.SystemColors.Window
        Me.txt現病名_治療状況1._MyText = ""
        Me.txt現病名_治療状況1._ReadOnly = False
        Me.txt現病名_治療状況1.Location = New System.Drawing.Point(282, 4)
        Me.txt現病名_治療状況1.MaxLength = 32767
        Me.txt現病名_治療状況1.Name = "txt現病名_治療状況1"
        Me.txt現病名_治療状況1.Size = New System.Drawing.Size(181, 24)
        Me.txt現病名_治療状況1.TabIndex = 42
        Me.txt現病名_治療状況1.Tag = "現病名_治療状況1,varchar"
        Me.txt現病名_治療状況1.入力行数 = 2
        Me.txt現病名_治療状況1.行数 = 1
        '
        'MyHistoryCombo18
        '
        Me.MyHistoryCombo18._MyMax漢字文字数 = 15
        Me.MyHistoryCombo18._Myかな漢字モード = True
        Me.MyHistoryCombo18._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo18._Myツールチップ = Nothing
        Me.MyHistoryCombo18._Myデータ取得または設定 = ""
        Me.MyHistoryCombo18._Myヒストリ項目名 = "病名"
        Me.MyHistoryCombo18.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo18.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo18.Location = New System.Drawing.Point(82, 4)
        Me.MyHistoryCombo18.Name = "MyHistoryCombo18"
        Me.MyHistoryCombo18.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo18.TabIndex = 5
        Me.MyHistoryCombo18.Tag = "現病名_病名1,varchar"
        '
        'MyHistoryCombo19
        '
        Me.MyHistoryCombo19._MyMax漢字文字数 = 15
        Me.MyHistoryCombo19._Myかな漢字モード = True
        Me.MyHistoryCombo19._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo19._Myツールチップ = Nothing
        Me.MyHistoryCombo19._Myデータ取得または設定 = ""
        Me.MyHistoryCombo19._Myヒストリ項目名 = "医療機関"
        Me.MyHistoryCombo19.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo19.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo19.Location = New System.Drawing.Point(463, 4)
        Me.MyHistoryCombo19.Name = "MyHistoryCombo19"
        Me.MyHistoryCombo19.Size = New System.Drawing.Size(204, 20)
        Me.MyHistoryCombo19.TabIndex = 35
        Me.MyHistoryCombo19.Tag = "現病名_医療機関1,varchar"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(470, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 36
        Me.Label27.Text = "医療機関"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(289, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(149, 12)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "治療状況等（入院・通院）"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 12)
        Me.Label29.TabIndex = 33
        Me.Label29.Text = "発症日時"
        '
        'gb介護保険サービス
        '
        Me.gb介護保険サービス.Controls.Add(Me.MyPanel_R4_介護サービス1)
        Me.gb介護保険サービス.Controls.Add(Me.btn介護サービス_追加)
        Me.gb介護保険サービス.Controls.Add(Me.Label52)
        Me.gb介護保険サービス.Controls.Add(Me.Label51)
        Me.gb介護保険サービス.Controls.Add(Me.Label50)
        Me.gb介護保険サービス.Controls.Add(Me.pnl介護サービス利用歴1)
        Me.gb介護保険サービス.Controls.Add(Me.Label49)
        Me.gb介護保険サービス.Location = New System.Drawing.Point(6, 2078)
        Me.gb介護保険サービス.Name = "gb介護保険サービス"
        Me.gb介護保険サービス.Size = New System.Drawing.Size(727, 83)
        Me.gb介護保険サービス.TabIndex = 78
        Me.gb介護保険サービス.TabStop = False
        Me.gb介護保険サービス.Text = "介護保険サービス等利用歴"
        '
        'MyPanel_R4_介護サービス1
        '
        Me.MyPanel_R4_介護サービス1._ParenetGroupBox = Me.gb介護保険サービス
        Me.MyPanel_R4_介護サービス1._ParenetPanel = Me.pnl介護サービス利用歴1
        Me.MyPanel_R4_介護サービス1.Location = New System.Drawing.Point(233, 8)
        Me.MyPanel_R4_介護サービス1.Name = "MyPanel_R4_介護サービス1"
        Me.MyPanel_R4_介護サービス1.Size = New System.Drawing.Size(137, 13)
        Me.MyPanel_R4_介護サービス1.TabIndex = 83
        '
        'pnl介護サービス利用歴1
        '
        Me.pnl介護サービス利用歴1.Controls.Add(Me.MyHistoryCombo21)
        Me.pnl介護サービス利用歴1.Controls.Add(Me.MyHistoryCombo22)
        Me.pnl介護サービス利用歴1.Controls.Add(Me.txt備考1)
        Me.pnl介護サービス利用歴1.Controls.Add(Me.txt利用状況1)
        Me.pnl介護サービス利用歴1.Location = New System.Drawing.Point(7, 39)
        Me.pnl介護サービス利用歴1.Name = "pnl介護サービス利用歴1"
        Me.pnl介護サービス利用歴1.Size = New System.Drawing.Size(692, 31)
        Me.pnl介護サービス利用歴1.TabIndex = 79
        '
        'MyHistoryCombo21
        '
        Me.MyHistoryCombo21._MyMax漢字文字数 = 15
        Me.MyHistoryCombo21._Myかな漢字モード = True
        Me.MyHistoryCombo21._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo21._Myツールチップ = Nothing
        Me.MyHistoryCombo21._Myデータ取得または設定 = ""
        Me.MyHistoryCombo21._Myヒストリ項目名 = "サービス事業者"
        Me.MyHistoryCombo21.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo21.Location = New System.Drawing.Point(211, 6)
        Me.MyHistoryCombo21.Name = "MyHistoryCombo21"
        Me.MyHistoryCombo21.Size = New System.Drawing.Size(203, 20)
        Me.MyHistoryCombo21.TabIndex = 46
        Me.MyHistoryCombo21.Tag = "介護サービス利用歴_事業者1,varchar,200"
        '
        'MyHistoryCombo22
        '
        Me.MyHistoryCombo22._MyMax漢字文字数 = 15
        Me.MyHistoryCombo22._Myかな漢字モード = True
        Me.MyHistoryCombo22._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo22._Myツールチップ = Nothing
        Me.MyHistoryCombo22._Myデータ取得または設定 = ""
        Me.MyHistoryCombo22._Myヒストリ項目名 = "サービス種別"
        Me.MyHistoryCombo22.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo22.Location = New System.Drawing.Point(3, 6)
        Me.MyHistoryCombo22.Name = "MyHistoryCombo22"
        Me.MyHistoryCombo22.Size = New System.Drawing.Size(204, 20)
        Me.MyHistoryCombo22.TabIndex = 45
        Me.MyHistoryCombo22.Tag = "介護サービス利用歴_種別1,varchar,100"
        '
        'txt備考1
        '
        Me.txt備考1._BackColor = System.Drawing.SystemColors.Window
        Me.txt備考1._MyText = ""
        Me.txt備考1._ReadOnly = False
        Me.txt備考1.Location = New System.Drawing.Point(551, 4)
        Me.txt備考1.MaxLength = 32767
        Me.txt備考1.Name = "txt備考1"
        Me.txt備考1.Size = New System.Drawing.Size(135, 24)
        Me.txt備考1.TabIndex = 44
        Me.txt備考1.Tag = "介護サービス利用歴_備考1,varchar"
        Me.txt備考1.入力行数 = 2
        Me.txt備考1.行数 = 1
        '
        'txt利用状況1
        '
        Me.txt利用状況1._BackColor = System.Drawing.SystemColors.Window
        Me.txt利用状況1._MyText = ""
        Me.txt利用状況1._ReadOnly = False
        Me.txt利用状況1.Location = New System.Drawing.Point(418, 4)
        Me.txt利用状況1.MaxLength = 32767
        Me.txt利用状況1.Name = "txt利用状況1"
        Me.txt利用状況1.Size = New System.Drawing.Size(129, 24)
        Me.txt利用状況1.TabIndex = 43
        Me.txt利用状況1.Tag = "介護サービス利用歴_利用期間1,varchar"
        Me.txt利用状況1.入力行数 = 2
        Me.txt利用状況1.行数 = 1
        '
        'btn介護サービス_追加
        '
        Me.btn介護サービス_追加._MyIs選択状態 = False
        Me.btn介護サービス_追加._Myツールチップ = ""
        Me.btn介護サービス_追加._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn介護サービス_追加._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn介護サービス_追加._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn介護サービス_追加._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn介護サービス_追加._Myボタンタイプ = FCLib.en.ButtonType.Normal
        Me.btn介護サービス_追加._My文字列 = "＋"
        Me.btn介護サービス_追加._My文字列フォント = Nothing
        Me.btn介護サービス_追加._My文字表示位置 = FCLib.en.文字列表示位置.真ん中
        Me.btn介護サービス_追加._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn介護サービス_追加._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn介護サービス_追加._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn介護サービス_追加._My無効_表面色 = System.Drawing.Color.White
        Me.btn介護サービス_追加._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn介護サービス_追加._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn介護サービス_追加._My通常_文字色 = System.Drawing.Color.Black
        Me.btn介護サービス_追加._My通常_表面色 = System.Drawing.Color.White
        Me.btn介護サービス_追加._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn介護サービス_追加._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn介護サービス_追加._My選択中_文字色 = System.Drawing.Color.White
        Me.btn介護サービス_追加._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn介護サービス_追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn介護サービス_追加.Location = New System.Drawing.Point(697, 16)
        Me.btn介護サービス_追加.Name = "btn介護サービス_追加"
        Me.btn介護サービス_追加.Size = New System.Drawing.Size(20, 20)
        Me.btn介護サービス_追加.TabIndex = 82
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(559, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 19
        Me.Label52.Text = "備考"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(423, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 12)
        Me.Label51.TabIndex = 18
        Me.Label51.Text = "利用状況"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(222, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "事業者"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(14, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 12)
        Me.Label49.TabIndex = 16
        Me.Label49.Text = "サービス種別"
        '
        'gb本人目標
        '
        Me.gb本人目標.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb本人目標.Controls.Add(Me.Label23)
        Me.gb本人目標.Controls.Add(Me.Label22)
        Me.gb本人目標.Controls.Add(Me.Label21)
        Me.gb本人目標.Controls.Add(Me.Label20)
        Me.gb本人目標.Controls.Add(Me.Label19)
        Me.gb本人目標.Controls.Add(Me.txt目標_本人)
        Me.gb本人目標.Controls.Add(Me.txt目標_日付)
        Me.gb本人目標.Controls.Add(Me.txt目標_家族)
        Me.gb本人目標.Controls.Add(Me.txt目標_利用形態)
        Me.gb本人目標.Location = New System.Drawing.Point(6, 1979)
        Me.gb本人目標.Name = "gb本人目標"
        Me.gb本人目標.Size = New System.Drawing.Size(675, 90)
        Me.gb本人目標.TabIndex = 74
        Me.gb本人目標.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(453, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(197, 12)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "家族：サービス利用の目的及び目標"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(231, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(197, 12)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "本人：サービス利用の目的及び目標"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(110, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(113, 12)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "(入所・通所・短所)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(144, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "利用形態"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(43, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "日付"
        '
        'txt目標_本人
        '
        Me.txt目標_本人._BackColor = System.Drawing.SystemColors.Window
        Me.txt目標_本人._MyText = ""
        Me.txt目標_本人._ReadOnly = False
        Me.txt目標_本人.Location = New System.Drawing.Point(217, 53)
        Me.txt目標_本人.MaxLength = 32767
        Me.txt目標_本人.Name = "txt目標_本人"
        Me.txt目標_本人.Size = New System.Drawing.Size(227, 24)
        Me.txt目標_本人.TabIndex = 2
        Me.txt目標_本人.Tag = "サービス利用の目的_本人,varchar"
        Me.txt目標_本人.入力行数 = 2
        Me.txt目標_本人.行数 = 1
        '
        'txt目標_日付
        '
        Me.txt目標_日付._BackColor = System.Drawing.SystemColors.Window
        Me.txt目標_日付._MyText = ""
        Me.txt目標_日付._ReadOnly = False
        Me.txt目標_日付.Location = New System.Drawing.Point(8, 53)
        Me.txt目標_日付.MaxLength = 32767
        Me.txt目標_日付.Name = "txt目標_日付"
        Me.txt目標_日付.Size = New System.Drawing.Size(106, 24)
        Me.txt目標_日付.TabIndex = 1
        Me.txt目標_日付.Tag = "サービス利用の目的_日付,varchar"
        Me.txt目標_日付.入力行数 = 2
        Me.txt目標_日付.行数 = 1
        '
        'txt目標_家族
        '
        Me.txt目標_家族._BackColor = System.Drawing.SystemColors.Window
        Me.txt目標_家族._MyText = ""
        Me.txt目標_家族._ReadOnly = False
        Me.txt目標_家族.Location = New System.Drawing.Point(443, 53)
        Me.txt目標_家族.MaxLength = 32767
        Me.txt目標_家族.Name = "txt目標_家族"
        Me.txt目標_家族.Size = New System.Drawing.Size(224, 24)
        Me.txt目標_家族.TabIndex = 0
        Me.txt目標_家族.Tag = "サービス利用の目的_家族,varchar"
        Me.txt目標_家族.入力行数 = 2
        Me.txt目標_家族.行数 = 1
        '
        'txt目標_利用形態
        '
        Me.txt目標_利用形態._BackColor = System.Drawing.SystemColors.Window
        Me.txt目標_利用形態._MyText = ""
        Me.txt目標_利用形態._ReadOnly = False
        Me.txt目標_利用形態.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt目標_利用形態.Location = New System.Drawing.Point(113, 53)
        Me.txt目標_利用形態.MaxLength = 32767
        Me.txt目標_利用形態.Name = "txt目標_利用形態"
        Me.txt目標_利用形態.Size = New System.Drawing.Size(105, 24)
        Me.txt目標_利用形態.TabIndex = 0
        Me.txt目標_利用形態.Tag = "サービス利用の目的_利用形態,varchar"
        Me.txt目標_利用形態.入力行数 = 2
        Me.txt目標_利用形態.行数 = 1
        '
        'gb在宅療養
        '
        Me.gb在宅療養.Controls.Add(Me.txt在宅療養)
        Me.gb在宅療養.Location = New System.Drawing.Point(7, 1919)
        Me.gb在宅療養.Name = "gb在宅療養"
        Me.gb在宅療養.Size = New System.Drawing.Size(646, 49)
        Me.gb在宅療養.TabIndex = 76
        Me.gb在宅療養.TabStop = False
        Me.gb在宅療養.Text = "在宅療養に関する状況"
        '
        'txt在宅療養
        '
        Me.txt在宅療養._BackColor = System.Drawing.SystemColors.Window
        Me.txt在宅療養._MyText = ""
        Me.txt在宅療養._ReadOnly = False
        Me.txt在宅療養.Location = New System.Drawing.Point(7, 19)
        Me.txt在宅療養.MaxLength = 32767
        Me.txt在宅療養.Name = "txt在宅療養"
        Me.txt在宅療養.Size = New System.Drawing.Size(633, 24)
        Me.txt在宅療養.TabIndex = 1
        Me.txt在宅療養.Tag = "在宅療養に関する状況,varchar"
        Me.txt在宅療養.入力行数 = 2
        Me.txt在宅療養.行数 = 1
        '
        'gb家族図
        '
        Me.gb家族図.Controls.Add(Me.My家族図_画面用1)
        Me.gb家族図.Location = New System.Drawing.Point(7, 1642)
        Me.gb家族図.Name = "gb家族図"
        Me.gb家族図.Size = New System.Drawing.Size(295, 261)
        Me.gb家族図.TabIndex = 75
        Me.gb家族図.TabStop = False
        Me.gb家族図.Text = "家族図"
        '
        'My家族図_画面用1
        '
        Me.My家族図_画面用1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My家族図_画面用1.Location = New System.Drawing.Point(12, 22)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(266, 224)
        Me.My家族図_画面用1.TabIndex = 0
        Me.My家族図_画面用1.Tag = "家族図"
        '
        'gb特記事項
        '
        Me.gb特記事項.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb特記事項.Controls.Add(Me.txt特記事項)
        Me.gb特記事項.Location = New System.Drawing.Point(7, 1589)
        Me.gb特記事項.Name = "gb特記事項"
        Me.gb特記事項.Size = New System.Drawing.Size(646, 44)
        Me.gb特記事項.TabIndex = 73
        Me.gb特記事項.TabStop = False
        Me.gb特記事項.Text = "特記事項"
        '
        'txt特記事項
        '
        Me.txt特記事項._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記事項._MyText = ""
        Me.txt特記事項._ReadOnly = False
        Me.txt特記事項.Location = New System.Drawing.Point(6, 15)
        Me.txt特記事項.MaxLength = 32767
        Me.txt特記事項.Name = "txt特記事項"
        Me.txt特記事項.Size = New System.Drawing.Size(633, 24)
        Me.txt特記事項.TabIndex = 0
        Me.txt特記事項.Tag = "特記事項,varchar"
        Me.txt特記事項.入力行数 = 2
        Me.txt特記事項.行数 = 1
        '
        'gb現在の居所
        '
        Me.gb現在の居所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb現在の居所.Controls.Add(Me.txt現在の居所)
        Me.gb現在の居所.Location = New System.Drawing.Point(7, 1533)
        Me.gb現在の居所.Name = "gb現在の居所"
        Me.gb現在の居所.Size = New System.Drawing.Size(646, 47)
        Me.gb現在の居所.TabIndex = 73
        Me.gb現在の居所.TabStop = False
        Me.gb現在の居所.Text = "現在の居所"
        '
        'txt現在の居所
        '
        Me.txt現在の居所._BackColor = System.Drawing.SystemColors.Window
        Me.txt現在の居所._MyText = ""
        Me.txt現在の居所._ReadOnly = False
        Me.txt現在の居所.Location = New System.Drawing.Point(6, 15)
        Me.txt現在の居所.MaxLength = 32767
        Me.txt現在の居所.Name = "txt現在の居所"
        Me.txt現在の居所.Size = New System.Drawing.Size(633, 24)
        Me.txt現在の居所.TabIndex = 0
        Me.txt現在の居所.Tag = "現在の居所,varchar"
        Me.txt現在の居所.入力行数 = 2
        Me.txt現在の居所.行数 = 1
        '
        'gb一週間の過ごし方
        '
        Me.gb一週間の過ごし方.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb一週間の過ごし方.Controls.Add(Me.txt一週間の過ごし方)
        Me.gb一週間の過ごし方.Location = New System.Drawing.Point(7, 1476)
        Me.gb一週間の過ごし方.Name = "gb一週間の過ごし方"
        Me.gb一週間の過ごし方.Size = New System.Drawing.Size(646, 47)
        Me.gb一週間の過ごし方.TabIndex = 72
        Me.gb一週間の過ごし方.TabStop = False
        Me.gb一週間の過ごし方.Text = "一週間の過ごし方"
        '
        'txt一週間の過ごし方
        '
        Me.txt一週間の過ごし方._BackColor = System.Drawing.SystemColors.Window
        Me.txt一週間の過ごし方._MyText = ""
        Me.txt一週間の過ごし方._ReadOnly = False
        Me.txt一週間の過ごし方.Location = New System.Drawing.Point(5, 15)
        Me.txt一週間の過ごし方.MaxLength = 32767
        Me.txt一週間の過ごし方.Name = "txt一週間の過ごし方"
        Me.txt一週間の過ごし方.Size = New System.Drawing.Size(633, 24)
        Me.txt一週間の過ごし方.TabIndex = 0
        Me.txt一週間の過ごし方.Tag = "一週間の過ごし方,varchar"
        Me.txt一週間の過ごし方.入力行数 = 2
        Me.txt一週間の過ごし方.行数 = 1
        '
        'gb生活史
        '
        Me.gb生活史.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb生活史.Controls.Add(Me.txt生活史)
        Me.gb生活史.Location = New System.Drawing.Point(7, 859)
        Me.gb生活史.Name = "gb生活史"
        Me.gb生活史.Size = New System.Drawing.Size(644, 49)
        Me.gb生活史.TabIndex = 71
        Me.gb生活史.TabStop = False
        Me.gb生活史.Text = "生活史（インテークまでの経緯）"
        '
        'txt生活史
        '
        Me.txt生活史._BackColor = System.Drawing.SystemColors.Window
        Me.txt生活史._MyText = ""
        Me.txt生活史._ReadOnly = False
        Me.txt生活史.Location = New System.Drawing.Point(6, 18)
        Me.txt生活史.MaxLength = 32767
        Me.txt生活史.Name = "txt生活史"
        Me.txt生活史.Size = New System.Drawing.Size(632, 24)
        Me.txt生活史.TabIndex = 0
        Me.txt生活史.Tag = "生活史,varchar"
        Me.txt生活史.入力行数 = 2
        Me.txt生活史.行数 = 1
        '
        'gb一日の過ごし方
        '
        Me.gb一日の過ごし方.Controls.Add(Me.Myビュー_R4_一日の過ごし方1)
        Me.gb一日の過ごし方.Location = New System.Drawing.Point(7, 977)
        Me.gb一日の過ごし方.Name = "gb一日の過ごし方"
        Me.gb一日の過ごし方.Size = New System.Drawing.Size(725, 488)
        Me.gb一日の過ごし方.TabIndex = 74
        Me.gb一日の過ごし方.TabStop = False
        Me.gb一日の過ごし方.Text = "一日の過ごし方"
        '
        'Myビュー_R4_一日の過ごし方1
        '
        Me.Myビュー_R4_一日の過ごし方1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Myビュー_R4_一日の過ごし方1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Myビュー_R4_一日の過ごし方1.Clickスケジュール = Nothing
        Me.Myビュー_R4_一日の過ごし方1.Click利用者 = Nothing
        Me.Myビュー_R4_一日の過ごし方1.Items = Nothing
        Me.Myビュー_R4_一日の過ごし方1.Location = New System.Drawing.Point(6, 19)
        Me.Myビュー_R4_一日の過ごし方1.Name = "Myビュー_R4_一日の過ごし方1"
        Me.Myビュー_R4_一日の過ごし方1.Size = New System.Drawing.Size(712, 454)
        Me.Myビュー_R4_一日の過ごし方1.TabIndex = 0
        '
        'gb介護保険
        '
        Me.gb介護保険.Controls.Add(Me.GroupBox4)
        Me.gb介護保険.Controls.Add(Me.GroupBox2)
        Me.gb介護保険.Controls.Add(Me.GroupBox1)
        Me.gb介護保険.Controls.Add(Me.gb保険者意見)
        Me.gb介護保険.Controls.Add(Me.GroupBox11)
        Me.gb介護保険.Controls.Add(Me.GroupBox8)
        Me.gb介護保険.Controls.Add(Me.GroupBox7)
        Me.gb介護保険.Controls.Add(Me.GroupBox9)
        Me.gb介護保険.Controls.Add(Me.GroupBox10)
        Me.gb介護保険.Controls.Add(Me.GroupBox12)
        Me.gb介護保険.Location = New System.Drawing.Point(7, 443)
        Me.gb介護保険.Name = "gb介護保険"
        Me.gb介護保険.Size = New System.Drawing.Size(723, 229)
        Me.gb介護保険.TabIndex = 21
        Me.gb介護保険.TabStop = False
        Me.gb介護保険.Text = "介護保険"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox4.Location = New System.Drawing.Point(451, 116)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(260, 47)
        Me.GroupBox4.TabIndex = 72
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "かかりつけ医"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 0
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "R4_かかりつけ医"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(10, 19)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(241, 20)
        Me.MyHistoryCombo1.TabIndex = 49
        Me.MyHistoryCombo1.Tag = "かかりつけ医,varchar,100"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(552, 66)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(92, 42)
        Me.GroupBox2.TabIndex = 71
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "障害自立度"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.White
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(8, 16)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox3.TabIndex = 24
        Me.ComboBox3.Tag = "障害自立度,varchar,50"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(448, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(121, 42)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "利用者負担段階"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.White
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(17, 16)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(92, 20)
        Me.ComboBox2.TabIndex = 24
        Me.ComboBox2.Tag = "利用者負担段階,varchar,10"
        '
        'gb保険者意見
        '
        Me.gb保険者意見.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb保険者意見.Controls.Add(Me.txt保険者意見)
        Me.gb保険者意見.Location = New System.Drawing.Point(15, 169)
        Me.gb保険者意見.Name = "gb保険者意見"
        Me.gb保険者意見.Size = New System.Drawing.Size(655, 52)
        Me.gb保険者意見.TabIndex = 69
        Me.gb保険者意見.TabStop = False
        Me.gb保険者意見.Text = "保険者意見等"
        '
        'txt保険者意見
        '
        Me.txt保険者意見._BackColor = System.Drawing.SystemColors.Window
        Me.txt保険者意見._MyText = ""
        Me.txt保険者意見._ReadOnly = False
        Me.txt保険者意見.Location = New System.Drawing.Point(11, 19)
        Me.txt保険者意見.MaxLength = 32767
        Me.txt保険者意見.Name = "txt保険者意見"
        Me.txt保険者意見.Size = New System.Drawing.Size(633, 24)
        Me.txt保険者意見.TabIndex = 1
        Me.txt保険者意見.Tag = "保険者意見等,varchar"
        Me.txt保険者意見.入力行数 = 2
        Me.txt保険者意見.行数 = 1
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox11.Controls.Add(Me.ComboBox1)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(448, 66)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(92, 42)
        Me.GroupBox11.TabIndex = 68
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "認知症自立度"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(8, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox1.TabIndex = 24
        Me.ComboBox1.Tag = "認知症自立度,varchar,50"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.txt被保番号)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(207, 20)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(96, 42)
        Me.GroupBox8.TabIndex = 67
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "被保険者番号"
        '
        'txt被保番号
        '
        Me.txt被保番号.BackColor = System.Drawing.Color.White
        Me.txt被保番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt被保番号.Location = New System.Drawing.Point(8, 14)
        Me.txt被保番号.MaxLength = 10
        Me.txt被保番号.Name = "txt被保番号"
        Me.txt被保番号.Size = New System.Drawing.Size(80, 20)
        Me.txt被保番号.TabIndex = 52
        Me.txt被保番号.Tag = "被保険者番号,varchar,10"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.hist支援事業者_担当者1)
        Me.GroupBox7.Controls.Add(Me.cmb支援事業者1)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 116)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(421, 47)
        Me.GroupBox7.TabIndex = 66
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "居宅介護支援事業者・担当介護支援専門員"
        '
        'hist支援事業者_担当者1
        '
        Me.hist支援事業者_担当者1._MyMax漢字文字数 = 0
        Me.hist支援事業者_担当者1._Myかな漢字モード = True
        Me.hist支援事業者_担当者1._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist支援事業者_担当者1._Myツールチップ = Nothing
        Me.hist支援事業者_担当者1._Myデータ取得または設定 = ""
        Me.hist支援事業者_担当者1._Myヒストリ項目名 = "支援事業者_担当者"
        Me.hist支援事業者_担当者1.BackColor = System.Drawing.Color.White
        Me.hist支援事業者_担当者1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist支援事業者_担当者1.Location = New System.Drawing.Point(272, 19)
        Me.hist支援事業者_担当者1.Name = "hist支援事業者_担当者1"
        Me.hist支援事業者_担当者1.Size = New System.Drawing.Size(143, 20)
        Me.hist支援事業者_担当者1.TabIndex = 48
        Me.hist支援事業者_担当者1.Tag = "支援事業者_担当者,varchar,25"
        '
        'cmb支援事業者1
        '
        Me.cmb支援事業者1.BackColor = System.Drawing.Color.White
        Me.cmb支援事業者1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業者1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業者1.FormattingEnabled = True
        Me.cmb支援事業者1.Location = New System.Drawing.Point(16, 18)
        Me.cmb支援事業者1.Name = "cmb支援事業者1"
        Me.cmb支援事業者1.Size = New System.Drawing.Size(250, 20)
        Me.cmb支援事業者1.TabIndex = 37
        Me.cmb支援事業者1.Tag = "支援事業者_番号,varchar,10"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.cmb保険者)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(190, 42)
        Me.GroupBox9.TabIndex = 65
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "証記載保険者"
        '
        'cmb保険者
        '
        Me.cmb保険者.BackColor = System.Drawing.Color.White
        Me.cmb保険者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb保険者.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb保険者.FormattingEnabled = True
        Me.cmb保険者.Location = New System.Drawing.Point(11, 16)
        Me.cmb保険者.Name = "cmb保険者"
        Me.cmb保険者.Size = New System.Drawing.Size(170, 20)
        Me.cmb保険者.TabIndex = 25
        Me.cmb保険者.Tag = "保険者番号,varchar,6"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox10.Controls.Add(Me.cmb要介護度)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(15, 66)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(121, 42)
        Me.GroupBox10.TabIndex = 64
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "要介護状態区分等"
        '
        'cmb要介護度
        '
        Me.cmb要介護度.BackColor = System.Drawing.Color.White
        Me.cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb要介護度.Location = New System.Drawing.Point(17, 16)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(92, 20)
        Me.cmb要介護度.TabIndex = 24
        Me.cmb要介護度.Tag = "要介護状態区分等,varchar,10"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.date有効期間_終了)
        Me.GroupBox12.Controls.Add(Me.date有効期間_開始)
        Me.GroupBox12.Controls.Add(Me.中止日付)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(157, 66)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(279, 42)
        Me.GroupBox12.TabIndex = 63
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "被保険者証の有効期間"
        '
        'date有効期間_終了
        '
        Me.date有効期間_終了._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期間_終了._MyIsボタン表示 = True
        Me.date有効期間_終了._My日付 = New Date(CType(0, Long))
        Me.date有効期間_終了.BackColor = System.Drawing.Color.White
        Me.date有効期間_終了.Location = New System.Drawing.Point(152, 17)
        Me.date有効期間_終了.Name = "date有効期間_終了"
        Me.date有効期間_終了.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_終了.TabIndex = 29
        Me.date有効期間_終了.Tag = "認定の有効期間_終了,datetime"
        '
        'date有効期間_開始
        '
        Me.date有効期間_開始._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期間_開始._MyIsボタン表示 = True
        Me.date有効期間_開始._My日付 = New Date(CType(0, Long))
        Me.date有効期間_開始.BackColor = System.Drawing.Color.White
        Me.date有効期間_開始.Location = New System.Drawing.Point(6, 17)
        Me.date有効期間_開始.Name = "date有効期間_開始"
        Me.date有効期間_開始.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_開始.TabIndex = 28
        Me.date有効期間_開始.Tag = "認定の有効期間_開始,datetime"
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(132, 20)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(17, 12)
        Me.中止日付.TabIndex = 19
        Me.中止日付.Text = "～"
        '
        'gb緊急連絡先
        '
        Me.gb緊急連絡先.Controls.Add(Me.pnl緊急連絡先)
        Me.gb緊急連絡先.Controls.Add(Me.MyPanel_R4_緊急連絡先1)
        Me.gb緊急連絡先.Controls.Add(Me.btn緊急連絡先追加)
        Me.gb緊急連絡先.Location = New System.Drawing.Point(7, 277)
        Me.gb緊急連絡先.Name = "gb緊急連絡先"
        Me.gb緊急連絡先.Size = New System.Drawing.Size(656, 160)
        Me.gb緊急連絡先.TabIndex = 20
        Me.gb緊急連絡先.TabStop = False
        Me.gb緊急連絡先.Text = "緊急連絡先"
        '
        'pnl緊急連絡先
        '
        Me.pnl緊急連絡先.Controls.Add(Me.GroupBox3)
        Me.pnl緊急連絡先.Location = New System.Drawing.Point(13, 32)
        Me.pnl緊急連絡先.Name = "pnl緊急連絡先"
        Me.pnl緊急連絡先.Size = New System.Drawing.Size(619, 121)
        Me.pnl緊急連絡先.TabIndex = 49
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txt住所1_連絡先1)
        Me.GroupBox3.Controls.Add(Me.hist市区町村_連絡先1)
        Me.GroupBox3.Controls.Add(Me.hist都道府県_連絡先1)
        Me.GroupBox3.Controls.Add(Me.MyTel5)
        Me.GroupBox3.Controls.Add(Me.tel連絡先１)
        Me.GroupBox3.Controls.Add(Me.zip連絡先1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txt住所2_連絡先1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(2, -2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(614, 117)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 6
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "続柄"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(51, 46)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo4.TabIndex = 37
        Me.MyHistoryCombo4.Tag = "連絡先１_続柄,varchar,12"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(51, 17)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(120, 19)
        Me.TextBox6.TabIndex = 35
        Me.TextBox6.Tag = "連絡先１_氏名,varchar,26"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "氏名"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "続柄"
        '
        'txt住所1_連絡先1
        '
        Me.txt住所1_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所1_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所1_連絡先1.Location = New System.Drawing.Point(294, 66)
        Me.txt住所1_連絡先1.Name = "txt住所1_連絡先1"
        Me.txt住所1_連絡先1.Size = New System.Drawing.Size(314, 20)
        Me.txt住所1_連絡先1.TabIndex = 6
        Me.txt住所1_連絡先1.Tag = "連絡先１_住所_その他,varchar,50"
        '
        'hist市区町村_連絡先1
        '
        Me.hist市区町村_連絡先1._MyMax漢字文字数 = 0
        Me.hist市区町村_連絡先1._Myかな漢字モード = True
        Me.hist市区町村_連絡先1._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_連絡先1._Myツールチップ = Nothing
        Me.hist市区町村_連絡先1._Myデータ取得または設定 = ""
        Me.hist市区町村_連絡先1._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_連絡先1.BackColor = System.Drawing.Color.White
        Me.hist市区町村_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_連絡先1.Location = New System.Drawing.Point(294, 40)
        Me.hist市区町村_連絡先1.Name = "hist市区町村_連絡先1"
        Me.hist市区町村_連絡先1.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_連絡先1.TabIndex = 5
        Me.hist市区町村_連絡先1.Tag = "連絡先１_住所_市区町村,varchar,25"
        '
        'hist都道府県_連絡先1
        '
        Me.hist都道府県_連絡先1._MyMax漢字文字数 = 0
        Me.hist都道府県_連絡先1._Myかな漢字モード = True
        Me.hist都道府県_連絡先1._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_連絡先1._Myツールチップ = Nothing
        Me.hist都道府県_連絡先1._Myデータ取得または設定 = ""
        Me.hist都道府県_連絡先1._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_連絡先1.BackColor = System.Drawing.Color.White
        Me.hist都道府県_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_連絡先1.Location = New System.Drawing.Point(205, 39)
        Me.hist都道府県_連絡先1.Name = "hist都道府県_連絡先1"
        Me.hist都道府県_連絡先1.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_連絡先1.TabIndex = 4
        Me.hist都道府県_連絡先1.Tag = "連絡先１_住所_都道府県,varchar,25"
        '
        'MyTel5
        '
        Me.MyTel5._My電話番号 = ""
        Me.MyTel5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel5.Location = New System.Drawing.Point(436, 17)
        Me.MyTel5.Name = "MyTel5"
        Me.MyTel5.Size = New System.Drawing.Size(85, 21)
        Me.MyTel5.TabIndex = 1
        Me.MyTel5.Tag = "連絡先１_携帯番号,varchar,18"
        '
        'tel連絡先１
        '
        Me.tel連絡先１._My電話番号 = ""
        Me.tel連絡先１.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel連絡先１.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel連絡先１.Location = New System.Drawing.Point(298, 17)
        Me.tel連絡先１.Name = "tel連絡先１"
        Me.tel連絡先１.Size = New System.Drawing.Size(85, 23)
        Me.tel連絡先１.TabIndex = 0
        Me.tel連絡先１.Tag = "連絡先１_電話番号,varchar,18"
        '
        'zip連絡先1
        '
        Me.zip連絡先1._My郵便番号 = ""
        Me.zip連絡先1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip連絡先1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip連絡先1.Location = New System.Drawing.Point(205, 18)
        Me.zip連絡先1.Name = "zip連絡先1"
        Me.zip連絡先1.Size = New System.Drawing.Size(63, 28)
        Me.zip連絡先1.TabIndex = 3
        Me.zip連絡先1.Tag = "連絡先１_住所_郵便番号,varchar,8"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(385, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 12)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "携帯TEL"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(271, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 12)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "TEL"
        '
        'txt住所2_連絡先1
        '
        Me.txt住所2_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_連絡先1.Location = New System.Drawing.Point(294, 88)
        Me.txt住所2_連絡先1.Name = "txt住所2_連絡先1"
        Me.txt住所2_連絡先1.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2_連絡先1.TabIndex = 7
        Me.txt住所2_連絡先1.Tag = "連絡先１_住所_その他2,varchar,50"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(188, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "〒"
        '
        'MyPanel_R4_緊急連絡先1
        '
        Me.MyPanel_R4_緊急連絡先1._ParenetGroupBox = Me.gb緊急連絡先
        Me.MyPanel_R4_緊急連絡先1._ParenetPanel = Me.pnl緊急連絡先
        Me.MyPanel_R4_緊急連絡先1.AutoSize = True
        Me.MyPanel_R4_緊急連絡先1.Location = New System.Drawing.Point(94, 10)
        Me.MyPanel_R4_緊急連絡先1.Name = "MyPanel_R4_緊急連絡先1"
        Me.MyPanel_R4_緊急連絡先1.Size = New System.Drawing.Size(126, 21)
        Me.MyPanel_R4_緊急連絡先1.TabIndex = 48
        '
        'btn緊急連絡先追加
        '
        Me.btn緊急連絡先追加._MyIs選択状態 = False
        Me.btn緊急連絡先追加._Myツールチップ = ""
        Me.btn緊急連絡先追加._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn緊急連絡先追加._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn緊急連絡先追加._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn緊急連絡先追加._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn緊急連絡先追加._Myボタンタイプ = FCLib.en.ButtonType.Normal
        Me.btn緊急連絡先追加._My文字列 = "＋"
        Me.btn緊急連絡先追加._My文字列フォント = Nothing
        Me.btn緊急連絡先追加._My文字表示位置 = FCLib.en.文字列表示位置.真ん中
        Me.btn緊急連絡先追加._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn緊急連絡先追加._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn緊急連絡先追加._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn緊急連絡先追加._My無効_表面色 = System.Drawing.Color.White
        Me.btn緊急連絡先追加._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn緊急連絡先追加._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn緊急連絡先追加._My通常_文字色 = System.Drawing.Color.Black
        Me.btn緊急連絡先追加._My通常_表面色 = System.Drawing.Color.White
        Me.btn緊急連絡先追加._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn緊急連絡先追加._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn緊急連絡先追加._My選択中_文字色 = System.Drawing.Color.White
        Me.btn緊急連絡先追加._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn緊急連絡先追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn緊急連絡先追加.Location = New System.Drawing.Point(601, 10)
        Me.btn緊急連絡先追加.Name = "btn緊急連絡先追加"
        Me.btn緊急連絡先追加.Size = New System.Drawing.Size(20, 20)
        Me.btn緊急連絡先追加.TabIndex = 47
        '
        'gb本人住所
        '
        Me.gb本人住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb本人住所.Controls.Add(Me.txt住所１_本人)
        Me.gb本人住所.Controls.Add(Me.hist市区町村_本人)
        Me.gb本人住所.Controls.Add(Me.hist都道府県_本人)
        Me.gb本人住所.Controls.Add(Me.MyTel2)
        Me.gb本人住所.Controls.Add(Me.MyTel1)
        Me.gb本人住所.Controls.Add(Me.zip本人)
        Me.gb本人住所.Controls.Add(Me.Label3)
        Me.gb本人住所.Controls.Add(Me.Label7)
        Me.gb本人住所.Controls.Add(Me.txt住所2_本人)
        Me.gb本人住所.Controls.Add(Me.Label8)
        Me.gb本人住所.Location = New System.Drawing.Point(7, 64)
        Me.gb本人住所.Name = "gb本人住所"
        Me.gb本人住所.Size = New System.Drawing.Size(627, 87)
        Me.gb本人住所.TabIndex = 18
        Me.gb本人住所.TabStop = False
        Me.gb本人住所.Text = "本人住所"
        '
        'txt住所１_本人
        '
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_本人.Location = New System.Drawing.Point(271, 39)
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所１_本人.TabIndex = 6
        Me.txt住所１_本人.Tag = "本人_住所_その他,varchar,50"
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
        Me.hist市区町村_本人.Tag = "本人_住所_市区町村,varchar,25"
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
        Me.hist都道府県_本人.Tag = "本人_住所_都道府県,varchar,25"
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
        Me.MyTel2.Tag = "本人_携帯番号,varchar,18"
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
        Me.MyTel1.Tag = "本人_電話番号,varchar,18"
        '
        'zip本人
        '
        Me.zip本人._My郵便番号 = ""
        Me.zip本人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip本人.Location = New System.Drawing.Point(39, 18)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(63, 28)
        Me.zip本人.TabIndex = 3
        Me.zip本人.Tag = "本人_住所_郵便番号,varchar,8"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "携帯TEL"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(105, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "TEL"
        '
        'txt住所2_本人
        '
        Me.txt住所2_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_本人.Location = New System.Drawing.Point(271, 61)
        Me.txt住所2_本人.Name = "txt住所2_本人"
        Me.txt住所2_本人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2_本人.TabIndex = 7
        Me.txt住所2_本人.Tag = "本人_住所_その他2,varchar,50"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "〒"
        '
        'MyR4_verticalPageButtion1
        '
        Me.MyR4_verticalPageButtion1._ボタン状態 = 施設版.MyR4_verticalPageButtion.enIsボタン状態.インテーク
        Me.MyR4_verticalPageButtion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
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
        'fR4_1_インテーク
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
        Me.Name = "fR4_1_インテーク"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.gb重要事項説明.ResumeLayout(False)
        Me.gb重要事項説明.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.gb同居家族.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnl同居家族.ResumeLayout(False)
        Me.pnl同居家族.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.gb書類.ResumeLayout(False)
        Me.gb書類.PerformLayout()
        Me.Pnl必要な書類.ResumeLayout(False)
        Me.Pnl必要な書類.PerformLayout()
        Me.gbケアマネ連携.ResumeLayout(False)
        Me.gb既往歴.ResumeLayout(False)
        Me.gb既往歴.PerformLayout()
        Me.pnl既往歴1.ResumeLayout(False)
        Me.gb保証人.ResumeLayout(False)
        Me.gb保証人.PerformLayout()
        Me.gb趣味嗜好.ResumeLayout(False)
        Me.gb現病名.ResumeLayout(False)
        Me.gb現病名.PerformLayout()
        Me.pnl現病名1.ResumeLayout(False)
        Me.gb介護保険サービス.ResumeLayout(False)
        Me.gb介護保険サービス.PerformLayout()
        Me.pnl介護サービス利用歴1.ResumeLayout(False)
        Me.gb本人目標.ResumeLayout(False)
        Me.gb本人目標.PerformLayout()
        Me.gb在宅療養.ResumeLayout(False)
        Me.gb家族図.ResumeLayout(False)
        Me.gb特記事項.ResumeLayout(False)
        Me.gb現在の居所.ResumeLayout(False)
        Me.gb一週間の過ごし方.ResumeLayout(False)
        Me.gb生活史.ResumeLayout(False)
        Me.gb一日の過ごし方.ResumeLayout(False)
        Me.gb介護保険.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gb保険者意見.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.gb緊急連絡先.ResumeLayout(False)
        Me.gb緊急連絡先.PerformLayout()
        Me.pnl緊急連絡先.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gb本人住所.ResumeLayout(False)
        Me.gb本人住所.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
