<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d排泄_利用者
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtコメント = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn排泄用具変更 = New System.Windows.Forms.Button()
        Me.lbl排泄用具 = New System.Windows.Forms.Label()
        Me.chk失禁 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.time記録日時 = New MyTime()
        Me.date記録日時 = New MyDate()
        Me.lbl記録日時 = New System.Windows.Forms.Label()
        Me.lbl利用者名 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl性別と年齢 = New System.Windows.Forms.Label()
        Me.cmb報告者名 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.grp関連情報への登録 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chk連絡メールで通知 = New System.Windows.Forms.CheckBox()
        Me.cmb連絡メール_グループ = New System.Windows.Forms.ComboBox()
        Me.chk注意事項にも反映 = New System.Windows.Forms.CheckBox()
        Me.chk経過記録にも反映 = New System.Windows.Forms.CheckBox()
        Me.btnバイタル入力内容複写 = New System.Windows.Forms.Button()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmb排尿形態 = New MySentakuCombo()
        Me.cmb排便量 = New MySentakuCombo()
        Me.cmb排便形態 = New MySentakuCombo()
        Me.cmb排尿量 = New MySentakuCombo()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grp関連情報への登録.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.50944!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.49057!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn削除, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnContinue, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(92, 632)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(392, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(215, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(63, 22)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(303, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(149, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(55, 21)
        Me.btn削除.TabIndex = 0
        Me.btn削除.Text = "削除"
        '
        'btnContinue
        '
        Me.btnContinue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnContinue.Location = New System.Drawing.Point(31, 3)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(78, 21)
        Me.btnContinue.TabIndex = 0
        Me.btnContinue.Text = "続けて登録"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb排尿形態)
        Me.GroupBox1.Controls.Add(Me.cmb排便量)
        Me.GroupBox1.Controls.Add(Me.cmb排便形態)
        Me.GroupBox1.Controls.Add(Me.cmb排尿量)
        Me.GroupBox1.Controls.Add(Me.txtコメント)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.btn排泄用具変更)
        Me.GroupBox1.Controls.Add(Me.lbl排泄用具)
        Me.GroupBox1.Controls.Add(Me.chk失禁)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 242)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "排泄情報"
        '
        'txtコメント
        '
        Me.txtコメント.AcceptsReturn = True
        Me.txtコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtコメント.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtコメント.Location = New System.Drawing.Point(84, 162)
        Me.txtコメント.MaxLength = 400
        Me.txtコメント.Multiline = True
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtコメント.Size = New System.Drawing.Size(377, 74)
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
        Me.lbl排泄用具.Text = "トイレ"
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
        'lbl記録日時
        '
        Me.lbl記録日時.Location = New System.Drawing.Point(292, 9)
        Me.lbl記録日時.Name = "lbl記録日時"
        Me.lbl記録日時.Size = New System.Drawing.Size(192, 14)
        Me.lbl記録日時.TabIndex = 3
        Me.lbl記録日時.Text = "平成21年 7月10日（金）"
        Me.lbl記録日時.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(7, 6)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(107, 15)
        Me.lbl利用者名.TabIndex = 4
        Me.lbl利用者名.Text = "山田　一郎"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl性別と年齢)
        Me.Panel1.Controls.Add(Me.lbl利用者名)
        Me.Panel1.Location = New System.Drawing.Point(12, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 33)
        Me.Panel1.TabIndex = 5
        '
        'lbl性別と年齢
        '
        Me.lbl性別と年齢.AutoSize = True
        Me.lbl性別と年齢.Location = New System.Drawing.Point(183, 9)
        Me.lbl性別と年齢.Name = "lbl性別と年齢"
        Me.lbl性別と年齢.Size = New System.Drawing.Size(61, 12)
        Me.lbl性別と年齢.TabIndex = 5
        Me.lbl性別と年齢.Text = "男性　78歳"
        '
        'cmb報告者名
        '
        Me.cmb報告者名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb報告者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb報告者名.FormattingEnabled = True
        Me.cmb報告者名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb報告者名.Location = New System.Drawing.Point(332, 18)
        Me.cmb報告者名.MaxLength = 3
        Me.cmb報告者名.Name = "cmb報告者名"
        Me.cmb報告者名.Size = New System.Drawing.Size(129, 23)
        Me.cmb報告者名.TabIndex = 395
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
        'grp関連情報への登録
        '
        Me.grp関連情報への登録.Controls.Add(Me.Panel3)
        Me.grp関連情報への登録.Controls.Add(Me.btnバイタル入力内容複写)
        Me.grp関連情報への登録.Controls.Add(Me.txt内容)
        Me.grp関連情報への登録.Location = New System.Drawing.Point(14, 369)
        Me.grp関連情報への登録.Name = "grp関連情報への登録"
        Me.grp関連情報への登録.Size = New System.Drawing.Size(470, 257)
        Me.grp関連情報への登録.TabIndex = 6
        Me.grp関連情報への登録.TabStop = False
        Me.grp関連情報への登録.Text = "関連情報への登録"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.chk注意事項にも反映)
        Me.Panel3.Controls.Add(Me.chk経過記録にも反映)
        Me.Panel3.Location = New System.Drawing.Point(11, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(359, 94)
        Me.Panel3.TabIndex = 396
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.chk連絡メールで通知)
        Me.Panel2.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Panel2.Location = New System.Drawing.Point(2, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 48)
        Me.Panel2.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 27)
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
        Me.cmb連絡メール_グループ.Location = New System.Drawing.Point(128, 21)
        Me.cmb連絡メール_グループ.MaxLength = 3
        Me.cmb連絡メール_グループ.Name = "cmb連絡メール_グループ"
        Me.cmb連絡メール_グループ.Size = New System.Drawing.Size(184, 23)
        Me.cmb連絡メール_グループ.TabIndex = 10
        '
        'chk注意事項にも反映
        '
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(7, 23)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(271, 16)
        Me.chk注意事項にも反映.TabIndex = 1
        Me.chk注意事項にも反映.Text = "保存時に「注意事項」に追加する（分類：排泄記録）"
        Me.chk注意事項にも反映.UseVisualStyleBackColor = True
        '
        'chk経過記録にも反映
        '
        Me.chk経過記録にも反映.AutoSize = True
        Me.chk経過記録にも反映.Location = New System.Drawing.Point(7, 5)
        Me.chk経過記録にも反映.Name = "chk経過記録にも反映"
        Me.chk経過記録にも反映.Size = New System.Drawing.Size(271, 16)
        Me.chk経過記録にも反映.TabIndex = 0
        Me.chk経過記録にも反映.Text = "保存時に「経過記録」に追加する（分類：排泄記録）"
        Me.chk経過記録にも反映.UseVisualStyleBackColor = True
        '
        'btnバイタル入力内容複写
        '
        Me.btnバイタル入力内容複写.Location = New System.Drawing.Point(40, 120)
        Me.btnバイタル入力内容複写.Name = "btnバイタル入力内容複写"
        Me.btnバイタル入力内容複写.Size = New System.Drawing.Size(168, 22)
        Me.btnバイタル入力内容複写.TabIndex = 392
        Me.btnバイタル入力内容複写.Text = "入力内容を複写"
        Me.btnバイタル入力内容複写.UseVisualStyleBackColor = True
        '
        'txt内容
        '
        Me.txt内容.AcceptsReturn = True
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容.Location = New System.Drawing.Point(43, 152)
        Me.txt内容.Multiline = True
        Me.txt内容.Name = "txt内容"
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.Size = New System.Drawing.Size(368, 96)
        Me.txt内容.TabIndex = 386
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.time記録日時)
        Me.GroupBox3.Controls.Add(Me.date記録日時)
        Me.GroupBox3.Controls.Add(Me.cmb報告者名)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(470, 49)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "記録日時"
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
        Me.cmb排尿形態.Location = New System.Drawing.Point(283, 103)
        Me.cmb排尿形態.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排尿形態.Name = "cmb排尿形態"
        Me.cmb排尿形態.Size = New System.Drawing.Size(176, 20)
        Me.cmb排尿形態.TabIndex = 410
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
        Me.cmb排便量.Location = New System.Drawing.Point(83, 136)
        Me.cmb排便量.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排便量.Name = "cmb排便量"
        Me.cmb排便量.Size = New System.Drawing.Size(134, 20)
        Me.cmb排便量.TabIndex = 411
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
        Me.cmb排便形態.Location = New System.Drawing.Point(282, 136)
        Me.cmb排便形態.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排便形態.Name = "cmb排便形態"
        Me.cmb排便形態.Size = New System.Drawing.Size(176, 20)
        Me.cmb排便形態.TabIndex = 412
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
        Me.cmb排尿量.Location = New System.Drawing.Point(83, 102)
        Me.cmb排尿量.Margin = New System.Windows.Forms.Padding(4)
        Me.cmb排尿量.Name = "cmb排尿量"
        Me.cmb排尿量.Size = New System.Drawing.Size(134, 20)
        Me.cmb排尿量.TabIndex = 409
        '
        'd排泄_利用者
        '
        Me.AcceptButton = Me.btnContinue
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(499, 673)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grp関連情報への登録)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl記録日時)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d排泄_利用者"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "排泄記録管理"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grp関連情報への登録.ResumeLayout(False)
        Me.grp関連情報への登録.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl記録日時 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl性別と年齢 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents time記録日時 As MyTime
    Friend WithEvents date記録日時 As MyDate
    Friend WithEvents grp関連情報への登録 As System.Windows.Forms.GroupBox
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnバイタル入力内容複写 As System.Windows.Forms.Button
    Friend WithEvents cmb報告者名 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経過記録にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk連絡メールで通知 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb連絡メール_グループ As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk失禁 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl排泄用具 As System.Windows.Forms.Label
    Friend WithEvents btn排泄用具変更 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtコメント As System.Windows.Forms.TextBox
    Friend WithEvents cmb排尿形態 As MySentakuCombo
    Friend WithEvents cmb排便量 As MySentakuCombo
    Friend WithEvents cmb排便形態 As MySentakuCombo
    Friend WithEvents cmb排尿量 As MySentakuCombo
End Class
