<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_食事水分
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtメモ = New System.Windows.Forms.TextBox()
        Me.gbおやつ = New System.Windows.Forms.GroupBox()
        Me.lbl時刻_おやつ = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gb食事 = New System.Windows.Forms.GroupBox()
        Me.time記録日時 = New 施設版.MyTime()
        Me.lbl時刻_食事 = New System.Windows.Forms.Label()
        Me.lbl開始時間 = New System.Windows.Forms.Label()
        Me.lbl介護保険サービス名称 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gb水分 = New System.Windows.Forms.GroupBox()
        Me.tim水分_時刻 = New 施設版.MyTime()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.histその他水分摂取_内容 = New 施設版.MySentakuCombo()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbその他水分摂取 = New System.Windows.Forms.RadioButton()
        Me.rb夕食 = New System.Windows.Forms.RadioButton()
        Me.rbpmおやつ = New System.Windows.Forms.RadioButton()
        Me.rb昼食 = New System.Windows.Forms.RadioButton()
        Me.rbamおやつ = New System.Windows.Forms.RadioButton()
        Me.rb朝食 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MyCombo職員情報1 = New 施設版.MyCombo職員情報()
        Me.date記録日時 = New 施設版.MyDate()
        Me.pnl関連情報への登録 = New System.Windows.Forms.Panel()
        Me.chk注意事項にも反映 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chk連絡メールで通知 = New System.Windows.Forms.CheckBox()
        Me.cmb連絡メール_グループ = New System.Windows.Forms.ComboBox()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.btn入力内容複写 = New System.Windows.Forms.Button()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn続けて課金を登録 = New System.Windows.Forms.Button()
        Me.tbcレポート複写 = New System.Windows.Forms.TabControl()
        Me.tpレポート = New System.Windows.Forms.TabPage()
        Me.pnl申し送り = New System.Windows.Forms.Panel()
        Me.lblレポート未設定 = New System.Windows.Forms.Label()
        Me.lbl通知期限 = New System.Windows.Forms.Label()
        Me.lbl通知期限_年月日 = New System.Windows.Forms.Label()
        Me.tp複写 = New System.Windows.Forms.TabPage()
        Me.btnレポート保存 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gbおやつ.SuspendLayout()
        Me.gb食事.SuspendLayout()
        Me.gb水分.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnl関連情報への登録.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tbcレポート複写.SuspendLayout()
        Me.tpレポート.SuspendLayout()
        Me.pnl申し送り.SuspendLayout()
        Me.tp複写.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.gbおやつ)
        Me.GroupBox1.Controls.Add(Me.gb食事)
        Me.GroupBox1.Controls.Add(Me.gb水分)
        Me.GroupBox1.Controls.Add(Me.rbその他水分摂取)
        Me.GroupBox1.Controls.Add(Me.rb夕食)
        Me.GroupBox1.Controls.Add(Me.rbpmおやつ)
        Me.GroupBox1.Controls.Add(Me.rb昼食)
        Me.GroupBox1.Controls.Add(Me.rbamおやつ)
        Me.GroupBox1.Controls.Add(Me.rb朝食)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(495, 198)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "食事/水分摂取情報"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.txtメモ)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(12, 119)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(337, 73)
        Me.GroupBox6.TabIndex = 631
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "メモ"
        '
        'txtメモ
        '
        Me.txtメモ.BackColor = System.Drawing.Color.White
        Me.txtメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtメモ.Location = New System.Drawing.Point(13, 19)
        Me.txtメモ.MaxLength = 400
        Me.txtメモ.Multiline = True
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtメモ.Size = New System.Drawing.Size(315, 46)
        Me.txtメモ.TabIndex = 3
        Me.txtメモ.Tag = "メモ,varchar,1000"
        '
        'gbおやつ
        '
        Me.gbおやつ.Controls.Add(Me.lbl時刻_おやつ)
        Me.gbおやつ.Controls.Add(Me.Label1)
        Me.gbおやつ.Controls.Add(Me.Label2)
        Me.gbおやつ.Location = New System.Drawing.Point(249, 55)
        Me.gbおやつ.Name = "gbおやつ"
        Me.gbおやつ.Size = New System.Drawing.Size(197, 60)
        Me.gbおやつ.TabIndex = 630
        Me.gbおやつ.TabStop = False
        Me.gbおやつ.Text = "食事"
        '
        'lbl時刻_おやつ
        '
        Me.lbl時刻_おやつ.AutoSize = True
        Me.lbl時刻_おやつ.BackColor = System.Drawing.Color.Transparent
        Me.lbl時刻_おやつ.Location = New System.Drawing.Point(12, 18)
        Me.lbl時刻_おやつ.Name = "lbl時刻_おやつ"
        Me.lbl時刻_おやつ.Size = New System.Drawing.Size(29, 12)
        Me.lbl時刻_おやつ.TabIndex = 616
        Me.lbl時刻_おやつ.Text = "時刻"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(60, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 12)
        Me.Label1.TabIndex = 615
        Me.Label1.Text = "おやつ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(113, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 12)
        Me.Label2.TabIndex = 614
        Me.Label2.Text = "飲み物"
        '
        'gb食事
        '
        Me.gb食事.Controls.Add(Me.time記録日時)
        Me.gb食事.Controls.Add(Me.lbl時刻_食事)
        Me.gb食事.Controls.Add(Me.lbl開始時間)
        Me.gb食事.Controls.Add(Me.lbl介護保険サービス名称)
        Me.gb食事.Controls.Add(Me.Label4)
        Me.gb食事.Controls.Add(Me.Label5)
        Me.gb食事.Location = New System.Drawing.Point(11, 55)
        Me.gb食事.Name = "gb食事"
        Me.gb食事.Size = New System.Drawing.Size(284, 60)
        Me.gb食事.TabIndex = 629
        Me.gb食事.TabStop = False
        Me.gb食事.Text = "食事"
        '
        'time記録日時
        '
        Me.time記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time記録日時.Location = New System.Drawing.Point(10, 35)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(38, 19)
        Me.time記録日時.TabIndex = 618
        '
        'lbl時刻_食事
        '
        Me.lbl時刻_食事.AutoSize = True
        Me.lbl時刻_食事.BackColor = System.Drawing.Color.Transparent
        Me.lbl時刻_食事.Location = New System.Drawing.Point(12, 18)
        Me.lbl時刻_食事.Name = "lbl時刻_食事"
        Me.lbl時刻_食事.Size = New System.Drawing.Size(29, 12)
        Me.lbl時刻_食事.TabIndex = 617
        Me.lbl時刻_食事.Text = "時刻"
        '
        'lbl開始時間
        '
        Me.lbl開始時間.AutoSize = True
        Me.lbl開始時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl開始時間.Location = New System.Drawing.Point(63, 18)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(29, 12)
        Me.lbl開始時間.TabIndex = 615
        Me.lbl開始時間.Text = "主食"
        '
        'lbl介護保険サービス名称
        '
        Me.lbl介護保険サービス名称.AutoSize = True
        Me.lbl介護保険サービス名称.BackColor = System.Drawing.Color.Transparent
        Me.lbl介護保険サービス名称.Location = New System.Drawing.Point(114, 18)
        Me.lbl介護保険サービス名称.Name = "lbl介護保険サービス名称"
        Me.lbl介護保険サービス名称.Size = New System.Drawing.Size(29, 12)
        Me.lbl介護保険サービス名称.TabIndex = 614
        Me.lbl介護保険サービス名称.Text = "副食"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(165, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 616
        Me.Label4.Text = "汁物"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(216, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 12)
        Me.Label5.TabIndex = 617
        Me.Label5.Text = "お茶類"
        '
        'gb水分
        '
        Me.gb水分.Controls.Add(Me.tim水分_時刻)
        Me.gb水分.Controls.Add(Me.Label6)
        Me.gb水分.Controls.Add(Me.Label25)
        Me.gb水分.Controls.Add(Me.histその他水分摂取_内容)
        Me.gb水分.Controls.Add(Me.Label7)
        Me.gb水分.Location = New System.Drawing.Point(452, 55)
        Me.gb水分.Name = "gb水分"
        Me.gb水分.Size = New System.Drawing.Size(310, 60)
        Me.gb水分.TabIndex = 628
        Me.gb水分.TabStop = False
        Me.gb水分.Text = "その他水分摂取"
        '
        'tim水分_時刻
        '
        Me.tim水分_時刻.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.tim水分_時刻.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tim水分_時刻.Location = New System.Drawing.Point(44, 26)
        Me.tim水分_時刻.Name = "tim水分_時刻"
        Me.tim水分_時刻.Size = New System.Drawing.Size(40, 18)
        Me.tim水分_時刻.TabIndex = 623
        Me.tim水分_時刻.Tag = "その他水分摂取_時刻,datetime"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(174, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 627
        Me.Label6.Text = "内容"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(13, 29)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 624
        Me.Label25.Text = "時刻"
        '
        'histその他水分摂取_内容
        '
        Me.histその他水分摂取_内容._MyMax漢字文字数 = 0
        Me.histその他水分摂取_内容._Myかな漢字モード = True
        Me.histその他水分摂取_内容._Myかな漢字モード_半角カタカナ固定 = False
        Me.histその他水分摂取_内容._Myツールチップ = Nothing
        Me.histその他水分摂取_内容._Myデータ取得または設定 = ""
        Me.histその他水分摂取_内容._Myヒストリ項目名 = "その他水分摂取_内容"
        Me.histその他水分摂取_内容.BackColor = System.Drawing.Color.White
        Me.histその他水分摂取_内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.histその他水分摂取_内容.Location = New System.Drawing.Point(204, 24)
        Me.histその他水分摂取_内容.Name = "histその他水分摂取_内容"
        Me.histその他水分摂取_内容.Size = New System.Drawing.Size(92, 20)
        Me.histその他水分摂取_内容.TabIndex = 626
        Me.histその他水分摂取_内容.Tag = "その他水分摂取_内容,varchar,50"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(90, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 625
        Me.Label7.Text = "水分"
        '
        'rbその他水分摂取
        '
        Me.rbその他水分摂取.AutoSize = True
        Me.rbその他水分摂取.Location = New System.Drawing.Point(376, 28)
        Me.rbその他水分摂取.Name = "rbその他水分摂取"
        Me.rbその他水分摂取.Size = New System.Drawing.Size(102, 16)
        Me.rbその他水分摂取.TabIndex = 5
        Me.rbその他水分摂取.TabStop = True
        Me.rbその他水分摂取.Text = "その他水分摂取"
        Me.rbその他水分摂取.UseVisualStyleBackColor = True
        '
        'rb夕食
        '
        Me.rb夕食.AutoSize = True
        Me.rb夕食.Location = New System.Drawing.Point(312, 28)
        Me.rb夕食.Name = "rb夕食"
        Me.rb夕食.Size = New System.Drawing.Size(47, 16)
        Me.rb夕食.TabIndex = 4
        Me.rb夕食.TabStop = True
        Me.rb夕食.Text = "夕食"
        Me.rb夕食.UseVisualStyleBackColor = True
        '
        'rbpmおやつ
        '
        Me.rbpmおやつ.AutoSize = True
        Me.rbpmおやつ.Location = New System.Drawing.Point(228, 28)
        Me.rbpmおやつ.Name = "rbpmおやつ"
        Me.rbpmおやつ.Size = New System.Drawing.Size(67, 16)
        Me.rbpmおやつ.TabIndex = 3
        Me.rbpmおやつ.TabStop = True
        Me.rbpmおやつ.Text = "pmおやつ"
        Me.rbpmおやつ.UseVisualStyleBackColor = True
        '
        'rb昼食
        '
        Me.rb昼食.AutoSize = True
        Me.rb昼食.Location = New System.Drawing.Point(164, 28)
        Me.rb昼食.Name = "rb昼食"
        Me.rb昼食.Size = New System.Drawing.Size(47, 16)
        Me.rb昼食.TabIndex = 2
        Me.rb昼食.TabStop = True
        Me.rb昼食.Text = "昼食"
        Me.rb昼食.UseVisualStyleBackColor = True
        '
        'rbamおやつ
        '
        Me.rbamおやつ.AutoSize = True
        Me.rbamおやつ.Location = New System.Drawing.Point(80, 27)
        Me.rbamおやつ.Name = "rbamおやつ"
        Me.rbamおやつ.Size = New System.Drawing.Size(67, 16)
        Me.rbamおやつ.TabIndex = 1
        Me.rbamおやつ.TabStop = True
        Me.rbamおやつ.Text = "amおやつ"
        Me.rbamおやつ.UseVisualStyleBackColor = True
        '
        'rb朝食
        '
        Me.rb朝食.AutoSize = True
        Me.rb朝食.Location = New System.Drawing.Point(16, 28)
        Me.rb朝食.Name = "rb朝食"
        Me.rb朝食.Size = New System.Drawing.Size(47, 16)
        Me.rb朝食.TabIndex = 0
        Me.rb朝食.TabStop = True
        Me.rb朝食.Text = "朝食"
        Me.rb朝食.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(275, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 391
        Me.Label26.Text = "報告者名"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MyCombo職員情報1)
        Me.GroupBox3.Controls.Add(Me.date記録日時)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(470, 49)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "記録日時"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = Nothing
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.BackColor = System.Drawing.Color.White
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(332, 17)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 396
        Me.MyCombo職員情報1.Tag = ""
        '
        'date記録日時
        '
        Me.date記録日時._MyIsReadOnly = False
        Me.date記録日時._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date記録日時._MyIsボタン表示 = True
        Me.date記録日時._My日付 = Nothing
        Me.date記録日時.BackColor = System.Drawing.Color.White
        Me.date記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date記録日時.Location = New System.Drawing.Point(21, 20)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'pnl関連情報への登録
        '
        Me.pnl関連情報への登録.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnl関連情報への登録.Controls.Add(Me.chk注意事項にも反映)
        Me.pnl関連情報への登録.Controls.Add(Me.Panel2)
        Me.pnl関連情報への登録.Controls.Add(Me.txt内容)
        Me.pnl関連情報への登録.Controls.Add(Me.btn入力内容複写)
        Me.pnl関連情報への登録.Location = New System.Drawing.Point(0, 0)
        Me.pnl関連情報への登録.Name = "pnl関連情報への登録"
        Me.pnl関連情報への登録.Size = New System.Drawing.Size(439, 228)
        Me.pnl関連情報への登録.TabIndex = 396
        '
        'chk注意事項にも反映
        '
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(8, 2)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(325, 16)
        Me.chk注意事項にも反映.TabIndex = 395
        Me.chk注意事項にも反映.Text = "保存時に「注意事項」に追加する（分類：食事/水分摂取記録）"
        Me.chk注意事項にも反映.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.chk連絡メールで通知)
        Me.Panel2.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Panel2.Location = New System.Drawing.Point(3, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 48)
        Me.Panel2.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 12)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "送信先の職員グループ："
        '
        'chk連絡メールで通知
        '
        Me.chk連絡メールで通知.AutoSize = True
        Me.chk連絡メールで通知.Location = New System.Drawing.Point(5, 3)
        Me.chk連絡メールで通知.Name = "chk連絡メールで通知"
        Me.chk連絡メールで通知.Size = New System.Drawing.Size(340, 16)
        Me.chk連絡メールで通知.TabIndex = 9
        Me.chk連絡メールで通知.Text = "保存時に「連絡メール」を送信する（タイトル：食事/水分摂取記録）"
        Me.chk連絡メールで通知.UseVisualStyleBackColor = True
        '
        'cmb連絡メール_グループ
        '
        Me.cmb連絡メール_グループ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb連絡メール_グループ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb連絡メール_グループ.FormattingEnabled = True
        Me.cmb連絡メール_グループ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb連絡メール_グループ.Location = New System.Drawing.Point(151, 21)
        Me.cmb連絡メール_グループ.MaxLength = 3
        Me.cmb連絡メール_グループ.Name = "cmb連絡メール_グループ"
        Me.cmb連絡メール_グループ.Size = New System.Drawing.Size(182, 23)
        Me.cmb連絡メール_グループ.TabIndex = 10
        '
        'txt内容
        '
        Me.txt内容.AcceptsReturn = True
        Me.txt内容.BackColor = System.Drawing.SystemColors.Window
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容.Location = New System.Drawing.Point(31, 95)
        Me.txt内容.MaxLength = 400
        Me.txt内容.Multiline = True
        Me.txt内容.Name = "txt内容"
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.Size = New System.Drawing.Size(360, 116)
        Me.txt内容.TabIndex = 386
        '
        'btn入力内容複写
        '
        Me.btn入力内容複写.Location = New System.Drawing.Point(31, 67)
        Me.btn入力内容複写.Name = "btn入力内容複写"
        Me.btn入力内容複写.Size = New System.Drawing.Size(168, 22)
        Me.btn入力内容複写.TabIndex = 392
        Me.btn入力内容複写.Text = "入力内容を複写"
        Me.btn入力内容複写.UseVisualStyleBackColor = True
        '
        'btn閉じる
        '
        Me.btn閉じる.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn閉じる.Location = New System.Drawing.Point(436, 539)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(68, 21)
        Me.btn閉じる.TabIndex = 6
        Me.btn閉じる.Text = "閉じる"
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(240, 539)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(68, 21)
        Me.btn保存.TabIndex = 4
        Me.btn保存.Text = "保存"
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(12, 539)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(68, 21)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Text = "削除"
        '
        'btn続けて課金を登録
        '
        Me.btn続けて課金を登録.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn続けて課金を登録.Location = New System.Drawing.Point(89, 539)
        Me.btn続けて課金を登録.Name = "btn続けて課金を登録"
        Me.btn続けて課金を登録.Size = New System.Drawing.Size(139, 21)
        Me.btn続けて課金を登録.TabIndex = 433
        Me.btn続けて課金を登録.Text = "続けて居住サービスを登録"
        '
        'tbcレポート複写
        '
        Me.tbcレポート複写.Controls.Add(Me.tpレポート)
        Me.tbcレポート複写.Controls.Add(Me.tp複写)
        Me.tbcレポート複写.Location = New System.Drawing.Point(12, 279)
        Me.tbcレポート複写.Name = "tbcレポート複写"
        Me.tbcレポート複写.SelectedIndex = 0
        Me.tbcレポート複写.Size = New System.Drawing.Size(494, 254)
        Me.tbcレポート複写.TabIndex = 2
        '
        'tpレポート
        '
        Me.tpレポート.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tpレポート.Controls.Add(Me.pnl申し送り)
        Me.tpレポート.Location = New System.Drawing.Point(4, 22)
        Me.tpレポート.Name = "tpレポート"
        Me.tpレポート.Padding = New System.Windows.Forms.Padding(3)
        Me.tpレポート.Size = New System.Drawing.Size(486, 228)
        Me.tpレポート.TabIndex = 0
        Me.tpレポート.Text = "レポート"
        '
        'pnl申し送り
        '
        Me.pnl申し送り.BackColor = System.Drawing.Color.Transparent
        Me.pnl申し送り.Controls.Add(Me.lblレポート未設定)
        Me.pnl申し送り.Controls.Add(Me.lbl通知期限)
        Me.pnl申し送り.Controls.Add(Me.lbl通知期限_年月日)
        Me.pnl申し送り.Location = New System.Drawing.Point(17, 21)
        Me.pnl申し送り.Name = "pnl申し送り"
        Me.pnl申し送り.Size = New System.Drawing.Size(371, 127)
        Me.pnl申し送り.TabIndex = 8
        '
        'lblレポート未設定
        '
        Me.lblレポート未設定.AutoSize = True
        Me.lblレポート未設定.Location = New System.Drawing.Point(5, 10)
        Me.lblレポート未設定.Name = "lblレポート未設定"
        Me.lblレポート未設定.Size = New System.Drawing.Size(78, 12)
        Me.lblレポート未設定.TabIndex = 8
        Me.lblレポート未設定.Text = "レポート未設定"
        '
        'lbl通知期限
        '
        Me.lbl通知期限.AutoSize = True
        Me.lbl通知期限.Location = New System.Drawing.Point(200, 17)
        Me.lbl通知期限.Name = "lbl通知期限"
        Me.lbl通知期限.Size = New System.Drawing.Size(48, 12)
        Me.lbl通知期限.TabIndex = 10
        Me.lbl通知期限.Text = "まで掲載"
        '
        'lbl通知期限_年月日
        '
        Me.lbl通知期限_年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl通知期限_年月日.ForeColor = System.Drawing.Color.Blue
        Me.lbl通知期限_年月日.Location = New System.Drawing.Point(3, 10)
        Me.lbl通知期限_年月日.Name = "lbl通知期限_年月日"
        Me.lbl通知期限_年月日.Size = New System.Drawing.Size(170, 21)
        Me.lbl通知期限_年月日.TabIndex = 9
        Me.lbl通知期限_年月日.Text = "和暦YY年MM月DD日まで掲載"
        '
        'tp複写
        '
        Me.tp複写.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tp複写.Controls.Add(Me.pnl関連情報への登録)
        Me.tp複写.Location = New System.Drawing.Point(4, 22)
        Me.tp複写.Name = "tp複写"
        Me.tp複写.Padding = New System.Windows.Forms.Padding(3)
        Me.tp複写.Size = New System.Drawing.Size(486, 228)
        Me.tp複写.TabIndex = 1
        Me.tp複写.Text = "複写"
        '
        'btnレポート保存
        '
        Me.btnレポート保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnレポート保存.Location = New System.Drawing.Point(314, 539)
        Me.btnレポート保存.Name = "btnレポート保存"
        Me.btnレポート保存.Size = New System.Drawing.Size(107, 21)
        Me.btnレポート保存.TabIndex = 5
        Me.btnレポート保存.Text = "レポート期間を変更"
        '
        'dケア記録_食事水分
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(528, 567)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn続けて課金を登録)
        Me.Controls.Add(Me.btnレポート保存)
        Me.Controls.Add(Me.tbcレポート複写)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Text = "食事/水分摂取記録"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_食事水分"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.gbおやつ.ResumeLayout(False)
        Me.gbおやつ.PerformLayout()
        Me.gb食事.ResumeLayout(False)
        Me.gb食事.PerformLayout()
        Me.gb水分.ResumeLayout(False)
        Me.gb水分.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnl関連情報への登録.ResumeLayout(False)
        Me.pnl関連情報への登録.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tbcレポート複写.ResumeLayout(False)
        Me.tpレポート.ResumeLayout(False)
        Me.pnl申し送り.ResumeLayout(False)
        Me.pnl申し送り.PerformLayout()
        Me.tp複写.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents date記録日時 As MyDate
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pnl関連情報への登録 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk連絡メールで通知 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb連絡メール_グループ As System.Windows.Forms.ComboBox
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents btn入力内容複写 As System.Windows.Forms.Button
    Friend WithEvents btn閉じる As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents MyCombo職員情報1 As MyCombo職員情報
    Friend WithEvents rbその他水分摂取 As System.Windows.Forms.RadioButton
    Friend WithEvents rb夕食 As System.Windows.Forms.RadioButton
    Friend WithEvents rbpmおやつ As System.Windows.Forms.RadioButton
    Friend WithEvents rb昼食 As System.Windows.Forms.RadioButton
    Friend WithEvents rbamおやつ As System.Windows.Forms.RadioButton
    Friend WithEvents rb朝食 As System.Windows.Forms.RadioButton
    Friend WithEvents gb食事 As System.Windows.Forms.GroupBox
    Friend WithEvents gb水分 As System.Windows.Forms.GroupBox
    Friend WithEvents tim水分_時刻 As MyTime
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents histその他水分摂取_内容 As MySentakuCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents gbおやつ As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents lbl介護保険サービス名称 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl時刻_おやつ As System.Windows.Forms.Label
    Friend WithEvents lbl時刻_食事 As System.Windows.Forms.Label
    Friend WithEvents time記録日時 As MyTime
    Friend WithEvents btn続けて課金を登録 As System.Windows.Forms.Button
    Friend WithEvents tbcレポート複写 As System.Windows.Forms.TabControl
    Friend WithEvents tpレポート As System.Windows.Forms.TabPage
    Friend WithEvents tp複写 As System.Windows.Forms.TabPage
    Friend WithEvents pnl申し送り As System.Windows.Forms.Panel
    Friend WithEvents lblレポート未設定 As System.Windows.Forms.Label
    Friend WithEvents lbl通知期限 As System.Windows.Forms.Label
    Friend WithEvents lbl通知期限_年月日 As System.Windows.Forms.Label
    Friend WithEvents btnレポート保存 As System.Windows.Forms.Button
End Class
