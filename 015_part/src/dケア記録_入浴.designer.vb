<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_入浴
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb入浴未実施 = New System.Windows.Forms.RadioButton()
        Me.rb入浴実施 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtメモ = New System.Windows.Forms.TextBox()
        Me.hist入浴方法 = New 施設版.MySentakuCombo()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmb時間帯 = New System.Windows.Forms.ComboBox()
        Me.MyCombo職員情報1 = New 施設版.MyCombo職員情報()
        Me.time記録日時 = New 施設版.MyTime()
        Me.date記録日時 = New 施設版.MyDate()
        Me.Panel3 = New System.Windows.Forms.Panel()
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
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tbcレポート複写.SuspendLayout()
        Me.tpレポート.SuspendLayout()
        Me.pnl申し送り.SuspendLayout()
        Me.tp複写.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.hist入浴方法)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 198)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "入浴情報"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb入浴未実施)
        Me.GroupBox2.Controls.Add(Me.rb入浴実施)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 43)
        Me.GroupBox2.TabIndex = 633
        Me.GroupBox2.TabStop = False
        '
        'rb入浴未実施
        '
        Me.rb入浴未実施.AutoSize = True
        Me.rb入浴未実施.Location = New System.Drawing.Point(127, 18)
        Me.rb入浴未実施.Name = "rb入浴未実施"
        Me.rb入浴未実施.Size = New System.Drawing.Size(83, 16)
        Me.rb入浴未実施.TabIndex = 361
        Me.rb入浴未実施.Text = "入浴未実施"
        Me.rb入浴未実施.UseVisualStyleBackColor = True
        '
        'rb入浴実施
        '
        Me.rb入浴実施.AutoSize = True
        Me.rb入浴実施.Checked = True
        Me.rb入浴実施.Location = New System.Drawing.Point(15, 18)
        Me.rb入浴実施.Name = "rb入浴実施"
        Me.rb入浴実施.Size = New System.Drawing.Size(71, 16)
        Me.rb入浴実施.TabIndex = 360
        Me.rb入浴実施.TabStop = True
        Me.rb入浴実施.Text = "入浴実施"
        Me.rb入浴実施.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.txtメモ)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(12, 108)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(337, 73)
        Me.GroupBox6.TabIndex = 632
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
        'hist入浴方法
        '
        Me.hist入浴方法._MyMax漢字文字数 = 20
        Me.hist入浴方法._Myかな漢字モード = True
        Me.hist入浴方法._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist入浴方法._Myツールチップ = Nothing
        Me.hist入浴方法._Myデータ取得または設定 = ""
        Me.hist入浴方法._Myヒストリ項目名 = "入浴記録_入浴方法"
        Me.hist入浴方法.BackColor = System.Drawing.Color.White
        Me.hist入浴方法.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist入浴方法.Location = New System.Drawing.Point(79, 75)
        Me.hist入浴方法.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.hist入浴方法.Name = "hist入浴方法"
        Me.hist入浴方法.Size = New System.Drawing.Size(379, 23)
        Me.hist入浴方法.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 359
        Me.Label8.Text = "入浴方法："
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
        Me.GroupBox3.Controls.Add(Me.cmb時間帯)
        Me.GroupBox3.Controls.Add(Me.MyCombo職員情報1)
        Me.GroupBox3.Controls.Add(Me.time記録日時)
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
        'cmb時間帯
        '
        Me.cmb時間帯.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb時間帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb時間帯.FormattingEnabled = True
        Me.cmb時間帯.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb時間帯.Location = New System.Drawing.Point(155, 18)
        Me.cmb時間帯.MaxLength = 3
        Me.cmb時間帯.Name = "cmb時間帯"
        Me.cmb時間帯.Size = New System.Drawing.Size(66, 23)
        Me.cmb時間帯.TabIndex = 395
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
        'time記録日時
        '
        Me.time記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time記録日時.Location = New System.Drawing.Point(229, 21)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(38, 19)
        Me.time記録日時.TabIndex = 1
        '
        'date記録日時
        '
        Me.date記録日時._MyIsReadOnly = False
        Me.date記録日時._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date記録日時._MyIsボタン表示 = True
        Me.date記録日時._My日付 = New Date(CType(0, Long))
        Me.date記録日時.BackColor = System.Drawing.Color.White
        Me.date記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date記録日時.Location = New System.Drawing.Point(21, 20)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.chk注意事項にも反映)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.txt内容)
        Me.Panel3.Controls.Add(Me.btn入力内容複写)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(447, 226)
        Me.Panel3.TabIndex = 396
        '
        'chk注意事項にも反映
        '
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(8, 2)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(271, 16)
        Me.chk注意事項にも反映.TabIndex = 394
        Me.chk注意事項にも反映.Text = "保存時に「注意事項」に追加する（分類：入浴記録）"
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
        Me.chk連絡メールで通知.Size = New System.Drawing.Size(286, 16)
        Me.chk連絡メールで通知.TabIndex = 9
        Me.chk連絡メールで通知.Text = "保存時に「連絡メール」を送信する（タイトル：入浴記録）"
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
        Me.btn閉じる.Location = New System.Drawing.Point(420, 537)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(62, 21)
        Me.btn閉じる.TabIndex = 6
        Me.btn閉じる.Text = "閉じる"
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(234, 537)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(67, 21)
        Me.btn保存.TabIndex = 4
        Me.btn保存.Text = "保存"
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(12, 537)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(62, 21)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Text = "削除"
        '
        'btn続けて課金を登録
        '
        Me.btn続けて課金を登録.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn続けて課金を登録.Location = New System.Drawing.Point(80, 537)
        Me.btn続けて課金を登録.Name = "btn続けて課金を登録"
        Me.btn続けて課金を登録.Size = New System.Drawing.Size(148, 21)
        Me.btn続けて課金を登録.TabIndex = 433
        Me.btn続けて課金を登録.Text = "続けて居住サービスを登録"
        '
        'tbcレポート複写
        '
        Me.tbcレポート複写.Controls.Add(Me.tpレポート)
        Me.tbcレポート複写.Controls.Add(Me.tp複写)
        Me.tbcレポート複写.Location = New System.Drawing.Point(12, 278)
        Me.tbcレポート複写.Name = "tbcレポート複写"
        Me.tbcレポート複写.SelectedIndex = 0
        Me.tbcレポート複写.Size = New System.Drawing.Size(470, 253)
        Me.tbcレポート複写.TabIndex = 2
        '
        'tpレポート
        '
        Me.tpレポート.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tpレポート.Controls.Add(Me.pnl申し送り)
        Me.tpレポート.Location = New System.Drawing.Point(4, 22)
        Me.tpレポート.Name = "tpレポート"
        Me.tpレポート.Padding = New System.Windows.Forms.Padding(3)
        Me.tpレポート.Size = New System.Drawing.Size(462, 227)
        Me.tpレポート.TabIndex = 0
        Me.tpレポート.Text = "レポート"
        '
        'pnl申し送り
        '
        Me.pnl申し送り.BackColor = System.Drawing.Color.Transparent
        Me.pnl申し送り.Controls.Add(Me.lblレポート未設定)
        Me.pnl申し送り.Controls.Add(Me.lbl通知期限)
        Me.pnl申し送り.Controls.Add(Me.lbl通知期限_年月日)
        Me.pnl申し送り.Location = New System.Drawing.Point(8, 15)
        Me.pnl申し送り.Name = "pnl申し送り"
        Me.pnl申し送り.Size = New System.Drawing.Size(371, 127)
        Me.pnl申し送り.TabIndex = 9
        '
        'lblレポート未設定
        '
        Me.lblレポート未設定.AutoSize = True
        Me.lblレポート未設定.Location = New System.Drawing.Point(5, 10)
        Me.lblレポート未設定.Name = "lblレポート未設定"
        Me.lblレポート未設定.Size = New System.Drawing.Size(78, 12)
        Me.lblレポート未設定.TabIndex = 10
        Me.lblレポート未設定.Text = "レポート未設定"
        '
        'lbl通知期限
        '
        Me.lbl通知期限.AutoSize = True
        Me.lbl通知期限.Location = New System.Drawing.Point(200, 17)
        Me.lbl通知期限.Name = "lbl通知期限"
        Me.lbl通知期限.Size = New System.Drawing.Size(48, 12)
        Me.lbl通知期限.TabIndex = 12
        Me.lbl通知期限.Text = "まで掲載"
        '
        'lbl通知期限_年月日
        '
        Me.lbl通知期限_年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl通知期限_年月日.ForeColor = System.Drawing.Color.Blue
        Me.lbl通知期限_年月日.Location = New System.Drawing.Point(9, 10)
        Me.lbl通知期限_年月日.Name = "lbl通知期限_年月日"
        Me.lbl通知期限_年月日.Size = New System.Drawing.Size(170, 21)
        Me.lbl通知期限_年月日.TabIndex = 11
        Me.lbl通知期限_年月日.Text = "和暦YY年MM月DD日まで掲載"
        '
        'tp複写
        '
        Me.tp複写.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tp複写.Controls.Add(Me.Panel3)
        Me.tp複写.Location = New System.Drawing.Point(4, 22)
        Me.tp複写.Name = "tp複写"
        Me.tp複写.Padding = New System.Windows.Forms.Padding(3)
        Me.tp複写.Size = New System.Drawing.Size(462, 227)
        Me.tp複写.TabIndex = 1
        Me.tp複写.Text = "複写"
        '
        'btnレポート保存
        '
        Me.btnレポート保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnレポート保存.Location = New System.Drawing.Point(307, 537)
        Me.btnレポート保存.Name = "btnレポート保存"
        Me.btnレポート保存.Size = New System.Drawing.Size(107, 21)
        Me.btnレポート保存.TabIndex = 5
        Me.btnレポート保存.Text = "レポート期間を変更"
        '
        'dケア記録_入浴
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(499, 567)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn続けて課金を登録)
        Me.Controls.Add(Me.btnレポート保存)
        Me.Controls.Add(Me.tbcレポート複写)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Text = "入浴記録"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_入浴"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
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
    Friend WithEvents hist入浴方法 As 施設版.MySentakuCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents time記録日時 As 施設版.MyTime
    Friend WithEvents date記録日時 As 施設版.MyDate
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk連絡メールで通知 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb連絡メール_グループ As System.Windows.Forms.ComboBox
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents btn入力内容複写 As System.Windows.Forms.Button
    Friend WithEvents btn閉じる As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents MyCombo職員情報1 As 施設版.MyCombo職員情報
    Friend WithEvents rb入浴未実施 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入浴実施 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb時間帯 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents btn続けて課金を登録 As System.Windows.Forms.Button
    Friend WithEvents tbcレポート複写 As System.Windows.Forms.TabControl
    Friend WithEvents tp複写 As System.Windows.Forms.TabPage
    Friend WithEvents tpレポート As System.Windows.Forms.TabPage
    Friend WithEvents pnl申し送り As System.Windows.Forms.Panel
    Friend WithEvents lblレポート未設定 As System.Windows.Forms.Label
    Friend WithEvents lbl通知期限 As System.Windows.Forms.Label
    Friend WithEvents lbl通知期限_年月日 As System.Windows.Forms.Label
    Friend WithEvents btnレポート保存 As System.Windows.Forms.Button
End Class
