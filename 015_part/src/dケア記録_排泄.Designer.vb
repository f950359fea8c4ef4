<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_排泄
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gb排泄情報 = New System.Windows.Forms.GroupBox()
        Me.cmb排尿形態 = New 施設版.MySentakuCombo()
        Me.cmb排便量 = New 施設版.MySentakuCombo()
        Me.cmb排便形態 = New 施設版.MySentakuCombo()
        Me.cmb排尿量 = New 施設版.MySentakuCombo()
        Me.txtコメント = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn排泄用具変更 = New System.Windows.Forms.Button()
        Me.lbl排泄用具 = New System.Windows.Forms.Label()
        Me.chk失禁 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gb記録日時 = New System.Windows.Forms.GroupBox()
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
        Me.pnl利用者 = New System.Windows.Forms.Panel()
        Me.lbl性別と年齢 = New System.Windows.Forms.Label()
        Me.lbl利用者名 = New System.Windows.Forms.Label()
        Me.lbl記録日時 = New System.Windows.Forms.Label()
        Me.pnlボタン = New System.Windows.Forms.Panel()
        Me.gb排泄情報.SuspendLayout()
        Me.gb記録日時.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tbcレポート複写.SuspendLayout()
        Me.tpレポート.SuspendLayout()
        Me.pnl申し送り.SuspendLayout()
        Me.tp複写.SuspendLayout()
        Me.pnl利用者.SuspendLayout()
        Me.pnlボタン.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "排尿量："
        '
        'gb排泄情報
        '
        Me.gb排泄情報.Controls.Add(Me.cmb排尿形態)
        Me.gb排泄情報.Controls.Add(Me.cmb排便量)
        Me.gb排泄情報.Controls.Add(Me.cmb排便形態)
        Me.gb排泄情報.Controls.Add(Me.cmb排尿量)
        Me.gb排泄情報.Controls.Add(Me.txtコメント)
        Me.gb排泄情報.Controls.Add(Me.Label6)
        Me.gb排泄情報.Controls.Add(Me.btn排泄用具変更)
        Me.gb排泄情報.Controls.Add(Me.lbl排泄用具)
        Me.gb排泄情報.Controls.Add(Me.chk失禁)
        Me.gb排泄情報.Controls.Add(Me.Label3)
        Me.gb排泄情報.Controls.Add(Me.Label8)
        Me.gb排泄情報.Controls.Add(Me.Label5)
        Me.gb排泄情報.Controls.Add(Me.Label4)
        Me.gb排泄情報.Controls.Add(Me.Label1)
        Me.gb排泄情報.Location = New System.Drawing.Point(12, 120)
        Me.gb排泄情報.Name = "gb排泄情報"
        Me.gb排泄情報.Size = New System.Drawing.Size(472, 246)
        Me.gb排泄情報.TabIndex = 1
        Me.gb排泄情報.TabStop = False
        Me.gb排泄情報.Text = "排泄情報"
        '
        'cmb排尿形態
        '
        Me.cmb排尿形態._MyMax漢字文字数 = 50
        Me.cmb排尿形態._Myかな漢字モード = True
        Me.cmb排尿形態._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb排尿形態._Myツールチップ = Nothing
        Me.cmb排尿形態._Myデータ取得または設定 = ""
        Me.cmb排尿形態._Myヒストリ項目名 = Nothing
        Me.cmb排尿形態.BackColor = System.Drawing.Color.White
        Me.cmb排尿形態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb排尿形態.Location = New System.Drawing.Point(282, 102)
        Me.cmb排尿形態.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排尿形態.Name = "cmb排尿形態"
        Me.cmb排尿形態.Size = New System.Drawing.Size(176, 20)
        Me.cmb排尿形態.TabIndex = 397
        '
        'cmb排便量
        '
        Me.cmb排便量._MyMax漢字文字数 = 50
        Me.cmb排便量._Myかな漢字モード = True
        Me.cmb排便量._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb排便量._Myツールチップ = Nothing
        Me.cmb排便量._Myデータ取得または設定 = ""
        Me.cmb排便量._Myヒストリ項目名 = Nothing
        Me.cmb排便量.BackColor = System.Drawing.Color.White
        Me.cmb排便量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb排便量.Location = New System.Drawing.Point(82, 135)
        Me.cmb排便量.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排便量.Name = "cmb排便量"
        Me.cmb排便量.Size = New System.Drawing.Size(134, 20)
        Me.cmb排便量.TabIndex = 407
        '
        'cmb排便形態
        '
        Me.cmb排便形態._MyMax漢字文字数 = 50
        Me.cmb排便形態._Myかな漢字モード = True
        Me.cmb排便形態._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb排便形態._Myツールチップ = Nothing
        Me.cmb排便形態._Myデータ取得または設定 = ""
        Me.cmb排便形態._Myヒストリ項目名 = Nothing
        Me.cmb排便形態.BackColor = System.Drawing.Color.White
        Me.cmb排便形態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb排便形態.Location = New System.Drawing.Point(281, 135)
        Me.cmb排便形態.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排便形態.Name = "cmb排便形態"
        Me.cmb排便形態.Size = New System.Drawing.Size(176, 20)
        Me.cmb排便形態.TabIndex = 408
        '
        'cmb排尿量
        '
        Me.cmb排尿量._MyMax漢字文字数 = 50
        Me.cmb排尿量._Myかな漢字モード = True
        Me.cmb排尿量._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb排尿量._Myツールチップ = Nothing
        Me.cmb排尿量._Myデータ取得または設定 = ""
        Me.cmb排尿量._Myヒストリ項目名 = Nothing
        Me.cmb排尿量.BackColor = System.Drawing.Color.White
        Me.cmb排尿量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb排尿量.Location = New System.Drawing.Point(82, 101)
        Me.cmb排尿量.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排尿量.Name = "cmb排尿量"
        Me.cmb排尿量.Size = New System.Drawing.Size(134, 20)
        Me.cmb排尿量.TabIndex = 396
        '
        'txtコメント
        '
        Me.txtコメント.AcceptsReturn = True
        Me.txtコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtコメント.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtコメント.Location = New System.Drawing.Point(83, 166)
        Me.txtコメント.MaxLength = 400
        Me.txtコメント.Multiline = True
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtコメント.Size = New System.Drawing.Size(375, 68)
        Me.txtコメント.TabIndex = 395
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 394
        Me.Label6.Text = "排泄用具"
        '
        'btn排泄用具変更
        '
        Me.btn排泄用具変更.Location = New System.Drawing.Point(403, 63)
        Me.btn排泄用具変更.Name = "btn排泄用具変更"
        Me.btn排泄用具変更.Size = New System.Drawing.Size(61, 22)
        Me.btn排泄用具変更.TabIndex = 393
        Me.btn排泄用具変更.Text = "変更"
        Me.btn排泄用具変更.UseVisualStyleBackColor = True
        '
        'lbl排泄用具
        '
        Me.lbl排泄用具.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbl排泄用具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl排泄用具.ForeColor = System.Drawing.Color.Blue
        Me.lbl排泄用具.Location = New System.Drawing.Point(16, 62)
        Me.lbl排泄用具.Name = "lbl排泄用具"
        Me.lbl排泄用具.Size = New System.Drawing.Size(381, 23)
        Me.lbl排泄用具.TabIndex = 369
        Me.lbl排泄用具.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk失禁
        '
        Me.chk失禁.AutoSize = True
        Me.chk失禁.Location = New System.Drawing.Point(18, 20)
        Me.chk失禁.Name = "chk失禁"
        Me.chk失禁.Size = New System.Drawing.Size(48, 16)
        Me.chk失禁.TabIndex = 362
        Me.chk失禁.Text = "失禁"
        Me.chk失禁.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(223, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 361
        Me.Label3.Text = "排尿形態："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 12)
        Me.Label8.TabIndex = 359
        Me.Label8.Text = "メモ："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "排便量："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(223, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "排便形態："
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
        'gb記録日時
        '
        Me.gb記録日時.Controls.Add(Me.MyCombo職員情報1)
        Me.gb記録日時.Controls.Add(Me.time記録日時)
        Me.gb記録日時.Controls.Add(Me.date記録日時)
        Me.gb記録日時.Controls.Add(Me.Label26)
        Me.gb記録日時.ForeColor = System.Drawing.Color.Black
        Me.gb記録日時.Location = New System.Drawing.Point(12, 62)
        Me.gb記録日時.Name = "gb記録日時"
        Me.gb記録日時.Size = New System.Drawing.Size(470, 49)
        Me.gb記録日時.TabIndex = 0
        Me.gb記録日時.TabStop = False
        Me.gb記録日時.Text = "記録日時"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = 0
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
        Me.time記録日時.Location = New System.Drawing.Point(153, 21)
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
        Me.Panel3.Size = New System.Drawing.Size(439, 228)
        Me.Panel3.TabIndex = 396
        '
        'chk注意事項にも反映
        '
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(8, 2)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(271, 16)
        Me.chk注意事項にも反映.TabIndex = 396
        Me.chk注意事項にも反映.Text = "保存時に「注意事項」に追加する（分類：排泄記録）"
        Me.chk注意事項にも反映.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.chk連絡メールで通知)
        Me.Panel2.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Panel2.Location = New System.Drawing.Point(3, 20)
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
        Me.chk連絡メールで通知.Text = "保存時に「連絡メール」を送信する（タイトル：排泄記録）"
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
        Me.btn閉じる.Location = New System.Drawing.Point(412, 3)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(64, 21)
        Me.btn閉じる.TabIndex = 6
        Me.btn閉じる.Text = "閉じる"
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(232, 3)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(64, 21)
        Me.btn保存.TabIndex = 4
        Me.btn保存.Text = "保存"
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(7, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(64, 21)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Text = "削除"
        '
        'btn続けて課金を登録
        '
        Me.btn続けて課金を登録.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn続けて課金を登録.Location = New System.Drawing.Point(77, 3)
        Me.btn続けて課金を登録.Name = "btn続けて課金を登録"
        Me.btn続けて課金を登録.Size = New System.Drawing.Size(141, 21)
        Me.btn続けて課金を登録.TabIndex = 433
        Me.btn続けて課金を登録.Text = "続けて居住サービスを登録"
        '
        'tbcレポート複写
        '
        Me.tbcレポート複写.Controls.Add(Me.tpレポート)
        Me.tbcレポート複写.Controls.Add(Me.tp複写)
        Me.tbcレポート複写.Location = New System.Drawing.Point(12, 382)
        Me.tbcレポート複写.Name = "tbcレポート複写"
        Me.tbcレポート複写.SelectedIndex = 0
        Me.tbcレポート複写.Size = New System.Drawing.Size(472, 254)
        Me.tbcレポート複写.TabIndex = 2
        '
        'tpレポート
        '
        Me.tpレポート.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tpレポート.Controls.Add(Me.pnl申し送り)
        Me.tpレポート.Location = New System.Drawing.Point(4, 22)
        Me.tpレポート.Name = "tpレポート"
        Me.tpレポート.Padding = New System.Windows.Forms.Padding(3)
        Me.tpレポート.Size = New System.Drawing.Size(464, 228)
        Me.tpレポート.TabIndex = 0
        Me.tpレポート.Text = "レポート"
        '
        'pnl申し送り
        '
        Me.pnl申し送り.BackColor = System.Drawing.Color.Transparent
        Me.pnl申し送り.Controls.Add(Me.lblレポート未設定)
        Me.pnl申し送り.Controls.Add(Me.lbl通知期限)
        Me.pnl申し送り.Controls.Add(Me.lbl通知期限_年月日)
        Me.pnl申し送り.Location = New System.Drawing.Point(26, 18)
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
        Me.tp複写.Controls.Add(Me.Panel3)
        Me.tp複写.Location = New System.Drawing.Point(4, 22)
        Me.tp複写.Name = "tp複写"
        Me.tp複写.Padding = New System.Windows.Forms.Padding(3)
        Me.tp複写.Size = New System.Drawing.Size(464, 228)
        Me.tp複写.TabIndex = 1
        Me.tp複写.Text = "複写"
        '
        'btnレポート保存
        '
        Me.btnレポート保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnレポート保存.Location = New System.Drawing.Point(302, 3)
        Me.btnレポート保存.Name = "btnレポート保存"
        Me.btnレポート保存.Size = New System.Drawing.Size(107, 21)
        Me.btnレポート保存.TabIndex = 5
        Me.btnレポート保存.Text = "レポート期間を変更"
        '
        'pnl利用者
        '
        Me.pnl利用者.BackColor = System.Drawing.Color.LightGray
        Me.pnl利用者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl利用者.Controls.Add(Me.lbl性別と年齢)
        Me.pnl利用者.Controls.Add(Me.lbl利用者名)
        Me.pnl利用者.Location = New System.Drawing.Point(12, 27)
        Me.pnl利用者.Name = "pnl利用者"
        Me.pnl利用者.Size = New System.Drawing.Size(472, 27)
        Me.pnl利用者.TabIndex = 10
        '
        'lbl性別と年齢
        '
        Me.lbl性別と年齢.AutoSize = True
        Me.lbl性別と年齢.Location = New System.Drawing.Point(398, 7)
        Me.lbl性別と年齢.Name = "lbl性別と年齢"
        Me.lbl性別と年齢.Size = New System.Drawing.Size(61, 12)
        Me.lbl性別と年齢.TabIndex = 5
        Me.lbl性別と年齢.Text = "男性　78歳"
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(7, 5)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(67, 15)
        Me.lbl利用者名.TabIndex = 4
        Me.lbl利用者名.Text = "利用者名"
        '
        'lbl記録日時
        '
        Me.lbl記録日時.Location = New System.Drawing.Point(292, 8)
        Me.lbl記録日時.Name = "lbl記録日時"
        Me.lbl記録日時.Size = New System.Drawing.Size(192, 14)
        Me.lbl記録日時.TabIndex = 9
        Me.lbl記録日時.Text = "平成21年 7月10日（金）"
        Me.lbl記録日時.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlボタン
        '
        Me.pnlボタン.Controls.Add(Me.btn続けて課金を登録)
        Me.pnlボタン.Controls.Add(Me.btn削除)
        Me.pnlボタン.Controls.Add(Me.btn閉じる)
        Me.pnlボタン.Controls.Add(Me.btnレポート保存)
        Me.pnlボタン.Controls.Add(Me.btn保存)
        Me.pnlボタン.Location = New System.Drawing.Point(6, 639)
        Me.pnlボタン.Name = "pnlボタン"
        Me.pnlボタン.Size = New System.Drawing.Size(488, 34)
        Me.pnlボタン.TabIndex = 11
        '
        'dケア記録_排泄
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(499, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl利用者)
        Me.Controls.Add(Me.lbl記録日時)
        Me.Controls.Add(Me.tbcレポート複写)
        Me.Controls.Add(Me.gb記録日時)
        Me.Controls.Add(Me.gb排泄情報)
        Me.Controls.Add(Me.pnlボタン)
        Me.Text = "排泄記録"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_排泄"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.gb排泄情報.ResumeLayout(False)
        Me.gb排泄情報.PerformLayout()
        Me.gb記録日時.ResumeLayout(False)
        Me.gb記録日時.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tbcレポート複写.ResumeLayout(False)
        Me.tpレポート.ResumeLayout(False)
        Me.pnl申し送り.ResumeLayout(False)
        Me.pnl申し送り.PerformLayout()
        Me.tp複写.ResumeLayout(False)
        Me.pnl利用者.ResumeLayout(False)
        Me.pnl利用者.PerformLayout()
        Me.pnlボタン.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gb排泄情報 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents time記録日時 As 施設版.MyTime
    Friend WithEvents date記録日時 As 施設版.MyDate
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk失禁 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl排泄用具 As System.Windows.Forms.Label
    Friend WithEvents btn排泄用具変更 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gb記録日時 As System.Windows.Forms.GroupBox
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
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents txtコメント As System.Windows.Forms.TextBox
    Friend WithEvents cmb排尿形態 As 施設版.MySentakuCombo
    Friend WithEvents cmb排便量 As 施設版.MySentakuCombo
    Friend WithEvents cmb排便形態 As 施設版.MySentakuCombo
    Friend WithEvents cmb排尿量 As 施設版.MySentakuCombo
    Friend WithEvents btn続けて課金を登録 As System.Windows.Forms.Button
    Friend WithEvents tbcレポート複写 As System.Windows.Forms.TabControl
    Friend WithEvents tpレポート As System.Windows.Forms.TabPage
    Friend WithEvents pnl申し送り As System.Windows.Forms.Panel
    Friend WithEvents tp複写 As System.Windows.Forms.TabPage
    Friend WithEvents lblレポート未設定 As System.Windows.Forms.Label
    Friend WithEvents lbl通知期限 As System.Windows.Forms.Label
    Friend WithEvents lbl通知期限_年月日 As Label
    Friend WithEvents btnレポート保存 As Button
    Friend WithEvents pnl利用者 As Panel
    Friend WithEvents lbl性別と年齢 As Label
    Friend WithEvents lbl利用者名 As Label
    Friend WithEvents lbl記録日時 As Label
    Friend WithEvents pnlボタン As System.Windows.Forms.Panel
End Class
