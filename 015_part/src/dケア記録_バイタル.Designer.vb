<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_バイタル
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbバイタル情報 = New System.Windows.Forms.GroupBox()
        Me.txtコメント = New System.Windows.Forms.TextBox()
        Me.cmb体重_小数点第一位 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb体重 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb酸素 = New System.Windows.Forms.ComboBox()
        Me.cmb体温 = New System.Windows.Forms.ComboBox()
        Me.cmb血圧_低 = New System.Windows.Forms.ComboBox()
        Me.cmb血圧_高 = New System.Windows.Forms.ComboBox()
        Me.cmb呼吸 = New System.Windows.Forms.ComboBox()
        Me.cmb脈拍 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gb記録日時 = New System.Windows.Forms.GroupBox()
        Me.MyCombo職員情報1 = New 施設版.MyCombo職員情報()
        Me.time記録日時 = New 施設版.MyTime()
        Me.date記録日時 = New 施設版.MyDate()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chk注意事項にも反映 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chk連絡メールで通知 = New System.Windows.Forms.CheckBox()
        Me.cmb連絡メール_グループ = New System.Windows.Forms.ComboBox()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.btnバイタル入力内容複写 = New System.Windows.Forms.Button()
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
        Me.gbバイタル情報.SuspendLayout()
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
        Me.Label1.Location = New System.Drawing.Point(40, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "脈拍："
        '
        'gbバイタル情報
        '
        Me.gbバイタル情報.Controls.Add(Me.txtコメント)
        Me.gbバイタル情報.Controls.Add(Me.cmb体重_小数点第一位)
        Me.gbバイタル情報.Controls.Add(Me.Label18)
        Me.gbバイタル情報.Controls.Add(Me.cmb体重)
        Me.gbバイタル情報.Controls.Add(Me.Label2)
        Me.gbバイタル情報.Controls.Add(Me.Label17)
        Me.gbバイタル情報.Controls.Add(Me.Label15)
        Me.gbバイタル情報.Controls.Add(Me.Label3)
        Me.gbバイタル情報.Controls.Add(Me.cmb酸素)
        Me.gbバイタル情報.Controls.Add(Me.cmb体温)
        Me.gbバイタル情報.Controls.Add(Me.cmb血圧_低)
        Me.gbバイタル情報.Controls.Add(Me.cmb血圧_高)
        Me.gbバイタル情報.Controls.Add(Me.cmb呼吸)
        Me.gbバイタル情報.Controls.Add(Me.cmb脈拍)
        Me.gbバイタル情報.Controls.Add(Me.Label14)
        Me.gbバイタル情報.Controls.Add(Me.Label13)
        Me.gbバイタル情報.Controls.Add(Me.Label12)
        Me.gbバイタル情報.Controls.Add(Me.Label11)
        Me.gbバイタル情報.Controls.Add(Me.Label10)
        Me.gbバイタル情報.Controls.Add(Me.Label9)
        Me.gbバイタル情報.Controls.Add(Me.Label8)
        Me.gbバイタル情報.Controls.Add(Me.Label7)
        Me.gbバイタル情報.Controls.Add(Me.Label6)
        Me.gbバイタル情報.Controls.Add(Me.Label5)
        Me.gbバイタル情報.Controls.Add(Me.Label4)
        Me.gbバイタル情報.Controls.Add(Me.Label1)
        Me.gbバイタル情報.Location = New System.Drawing.Point(12, 120)
        Me.gbバイタル情報.Name = "gbバイタル情報"
        Me.gbバイタル情報.Size = New System.Drawing.Size(472, 277)
        Me.gbバイタル情報.TabIndex = 3
        Me.gbバイタル情報.TabStop = False
        Me.gbバイタル情報.Text = "バイタル情報"
        '
        'txtコメント
        '
        Me.txtコメント.AcceptsReturn = True
        Me.txtコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtコメント.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtコメント.Location = New System.Drawing.Point(112, 167)
        Me.txtコメント.MaxLength = 400
        Me.txtコメント.Multiline = True
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtコメント.Size = New System.Drawing.Size(339, 98)
        Me.txtコメント.TabIndex = 25
        '
        'cmb体重_小数点第一位
        '
        Me.cmb体重_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重_小数点第一位.FormattingEnabled = True
        Me.cmb体重_小数点第一位.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重_小数点第一位.Location = New System.Drawing.Point(400, 137)
        Me.cmb体重_小数点第一位.MaxLength = 1
        Me.cmb体重_小数点第一位.Name = "cmb体重_小数点第一位"
        Me.cmb体重_小数点第一位.Size = New System.Drawing.Size(34, 23)
        Me.cmb体重_小数点第一位.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(390, 148)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 12)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "．"
        '
        'cmb体重
        '
        Me.cmb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重.FormattingEnabled = True
        Me.cmb体重.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重.Location = New System.Drawing.Point(335, 137)
        Me.cmb体重.MaxLength = 3
        Me.cmb体重.Name = "cmb体重"
        Me.cmb体重.Size = New System.Drawing.Size(53, 23)
        Me.cmb体重.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(437, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 12)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Kg"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(287, 143)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 12)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "体重："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(187, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "回/分"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(187, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "回/分"
        '
        'cmb酸素
        '
        Me.cmb酸素.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb酸素.FormattingEnabled = True
        Me.cmb酸素.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb酸素.Location = New System.Drawing.Point(111, 138)
        Me.cmb酸素.MaxLength = 3
        Me.cmb酸素.Name = "cmb酸素"
        Me.cmb酸素.Size = New System.Drawing.Size(70, 23)
        Me.cmb酸素.TabIndex = 17
        '
        'cmb体温
        '
        Me.cmb体温.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体温.FormattingEnabled = True
        Me.cmb体温.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体温.Location = New System.Drawing.Point(111, 110)
        Me.cmb体温.MaxLength = 4
        Me.cmb体温.Name = "cmb体温"
        Me.cmb体温.Size = New System.Drawing.Size(70, 23)
        Me.cmb体温.TabIndex = 14
        '
        'cmb血圧_低
        '
        Me.cmb血圧_低.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_低.FormattingEnabled = True
        Me.cmb血圧_低.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_低.Location = New System.Drawing.Point(279, 82)
        Me.cmb血圧_低.MaxLength = 3
        Me.cmb血圧_低.Name = "cmb血圧_低"
        Me.cmb血圧_低.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_低.TabIndex = 11
        '
        'cmb血圧_高
        '
        Me.cmb血圧_高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_高.FormattingEnabled = True
        Me.cmb血圧_高.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_高.Location = New System.Drawing.Point(138, 82)
        Me.cmb血圧_高.MaxLength = 3
        Me.cmb血圧_高.Name = "cmb血圧_高"
        Me.cmb血圧_高.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_高.TabIndex = 8
        '
        'cmb呼吸
        '
        Me.cmb呼吸.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb呼吸.FormattingEnabled = True
        Me.cmb呼吸.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb呼吸.Location = New System.Drawing.Point(111, 56)
        Me.cmb呼吸.MaxLength = 3
        Me.cmb呼吸.Name = "cmb呼吸"
        Me.cmb呼吸.Size = New System.Drawing.Size(70, 23)
        Me.cmb呼吸.TabIndex = 4
        '
        'cmb脈拍
        '
        Me.cmb脈拍.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb脈拍.FormattingEnabled = True
        Me.cmb脈拍.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb脈拍.Location = New System.Drawing.Point(111, 29)
        Me.cmb脈拍.MaxLength = 3
        Me.cmb脈拍.Name = "cmb脈拍"
        Me.cmb脈拍.Size = New System.Drawing.Size(70, 23)
        Me.cmb脈拍.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(185, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "％"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(210, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "mmHg"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(352, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "mmHg"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(185, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "℃"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(257, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "低："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(115, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "高："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 12)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "メモ："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(40, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "酸素飽和度："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(40, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "体温："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "血圧："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "呼吸："
        '
        'gb記録日時
        '
        Me.gb記録日時.Controls.Add(Me.MyCombo職員情報1)
        Me.gb記録日時.Controls.Add(Me.time記録日時)
        Me.gb記録日時.Controls.Add(Me.date記録日時)
        Me.gb記録日時.Controls.Add(Me.Label26)
        Me.gb記録日時.Location = New System.Drawing.Point(12, 67)
        Me.gb記録日時.Name = "gb記録日時"
        Me.gb記録日時.Size = New System.Drawing.Size(472, 44)
        Me.gb記録日時.TabIndex = 2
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
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(329, 15)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 3
        Me.MyCombo職員情報1.Tag = ""
        '
        'time記録日時
        '
        Me.time記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time記録日時.Location = New System.Drawing.Point(170, 18)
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
        Me.date記録日時.Location = New System.Drawing.Point(36, 18)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(269, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "報告者名"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.chk注意事項にも反映)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.txt内容)
        Me.Panel3.Controls.Add(Me.btnバイタル入力内容複写)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(439, 228)
        Me.Panel3.TabIndex = 0
        '
        'chk注意事項にも反映
        '
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(22, 8)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(284, 16)
        Me.chk注意事項にも反映.TabIndex = 0
        Me.chk注意事項にも反映.Text = "保存時に「注意事項」に追加する（分類：バイタル記録）"
        Me.chk注意事項にも反映.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.chk連絡メールで通知)
        Me.Panel2.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Panel2.Location = New System.Drawing.Point(17, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 48)
        Me.Panel2.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "送信先の職員グループ："
        '
        'chk連絡メールで通知
        '
        Me.chk連絡メールで通知.AutoSize = True
        Me.chk連絡メールで通知.Location = New System.Drawing.Point(5, 3)
        Me.chk連絡メールで通知.Name = "chk連絡メールで通知"
        Me.chk連絡メールで通知.Size = New System.Drawing.Size(299, 16)
        Me.chk連絡メールで通知.TabIndex = 0
        Me.chk連絡メールで通知.Text = "保存時に「連絡メール」を送信する（タイトル：バイタル記録）"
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
        Me.cmb連絡メール_グループ.TabIndex = 1
        '
        'txt内容
        '
        Me.txt内容.AcceptsReturn = True
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容.Location = New System.Drawing.Point(45, 102)
        Me.txt内容.MaxLength = 400
        Me.txt内容.Multiline = True
        Me.txt内容.Name = "txt内容"
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.Size = New System.Drawing.Size(360, 116)
        Me.txt内容.TabIndex = 3
        '
        'btnバイタル入力内容複写
        '
        Me.btnバイタル入力内容複写.Location = New System.Drawing.Point(45, 74)
        Me.btnバイタル入力内容複写.Name = "btnバイタル入力内容複写"
        Me.btnバイタル入力内容複写.Size = New System.Drawing.Size(168, 22)
        Me.btnバイタル入力内容複写.TabIndex = 2
        Me.btnバイタル入力内容複写.Text = "入力内容を複写"
        Me.btnバイタル入力内容複写.UseVisualStyleBackColor = True
        '
        'btn閉じる
        '
        Me.btn閉じる.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn閉じる.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn閉じる.Location = New System.Drawing.Point(407, 7)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(59, 21)
        Me.btn閉じる.TabIndex = 4
        Me.btn閉じる.Text = "閉じる"
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(215, 7)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 21)
        Me.btn保存.TabIndex = 2
        Me.btn保存.Text = "保存"
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(4, 7)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(59, 21)
        Me.btn削除.TabIndex = 0
        Me.btn削除.Text = "削除"
        '
        'btn続けて課金を登録
        '
        Me.btn続けて課金を登録.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn続けて課金を登録.Location = New System.Drawing.Point(68, 7)
        Me.btn続けて課金を登録.Name = "btn続けて課金を登録"
        Me.btn続けて課金を登録.Size = New System.Drawing.Size(138, 21)
        Me.btn続けて課金を登録.TabIndex = 1
        Me.btn続けて課金を登録.Text = "続けて居住サービスを登録"
        '
        'tbcレポート複写
        '
        Me.tbcレポート複写.Controls.Add(Me.tpレポート)
        Me.tbcレポート複写.Controls.Add(Me.tp複写)
        Me.tbcレポート複写.Location = New System.Drawing.Point(14, 407)
        Me.tbcレポート複写.Name = "tbcレポート複写"
        Me.tbcレポート複写.SelectedIndex = 0
        Me.tbcレポート複写.Size = New System.Drawing.Size(470, 254)
        Me.tbcレポート複写.TabIndex = 4
        '
        'tpレポート
        '
        Me.tpレポート.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tpレポート.Controls.Add(Me.pnl申し送り)
        Me.tpレポート.Location = New System.Drawing.Point(4, 22)
        Me.tpレポート.Name = "tpレポート"
        Me.tpレポート.Padding = New System.Windows.Forms.Padding(3)
        Me.tpレポート.Size = New System.Drawing.Size(462, 228)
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
        Me.pnl申し送り.TabIndex = 0
        '
        'lblレポート未設定
        '
        Me.lblレポート未設定.AutoSize = True
        Me.lblレポート未設定.Location = New System.Drawing.Point(5, 10)
        Me.lblレポート未設定.Name = "lblレポート未設定"
        Me.lblレポート未設定.Size = New System.Drawing.Size(78, 12)
        Me.lblレポート未設定.TabIndex = 0
        Me.lblレポート未設定.Text = "レポート未設定"
        '
        'lbl通知期限
        '
        Me.lbl通知期限.AutoSize = True
        Me.lbl通知期限.Location = New System.Drawing.Point(200, 17)
        Me.lbl通知期限.Name = "lbl通知期限"
        Me.lbl通知期限.Size = New System.Drawing.Size(48, 12)
        Me.lbl通知期限.TabIndex = 1
        Me.lbl通知期限.Text = "まで掲載"
        '
        'lbl通知期限_年月日
        '
        Me.lbl通知期限_年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl通知期限_年月日.ForeColor = System.Drawing.Color.Blue
        Me.lbl通知期限_年月日.Location = New System.Drawing.Point(5, 10)
        Me.lbl通知期限_年月日.Name = "lbl通知期限_年月日"
        Me.lbl通知期限_年月日.Size = New System.Drawing.Size(170, 21)
        Me.lbl通知期限_年月日.TabIndex = 5
        Me.lbl通知期限_年月日.Text = "和暦YY年MM月DD日まで掲載"
        '
        'tp複写
        '
        Me.tp複写.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tp複写.Controls.Add(Me.Panel3)
        Me.tp複写.Location = New System.Drawing.Point(4, 22)
        Me.tp複写.Name = "tp複写"
        Me.tp複写.Padding = New System.Windows.Forms.Padding(3)
        Me.tp複写.Size = New System.Drawing.Size(462, 228)
        Me.tp複写.TabIndex = 1
        Me.tp複写.Text = "複写"
        '
        'btnレポート保存
        '
        Me.btnレポート保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnレポート保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btnレポート保存.Location = New System.Drawing.Point(280, 7)
        Me.btnレポート保存.Name = "btnレポート保存"
        Me.btnレポート保存.Size = New System.Drawing.Size(114, 21)
        Me.btnレポート保存.TabIndex = 3
        Me.btnレポート保存.Text = "レポート期間を変更"
        '
        'pnl利用者
        '
        Me.pnl利用者.BackColor = System.Drawing.Color.LightGray
        Me.pnl利用者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl利用者.Controls.Add(Me.lbl性別と年齢)
        Me.pnl利用者.Controls.Add(Me.lbl利用者名)
        Me.pnl利用者.Location = New System.Drawing.Point(12, 30)
        Me.pnl利用者.Name = "pnl利用者"
        Me.pnl利用者.Size = New System.Drawing.Size(472, 27)
        Me.pnl利用者.TabIndex = 1
        '
        'lbl性別と年齢
        '
        Me.lbl性別と年齢.AutoSize = True
        Me.lbl性別と年齢.Location = New System.Drawing.Point(398, 7)
        Me.lbl性別と年齢.Name = "lbl性別と年齢"
        Me.lbl性別と年齢.Size = New System.Drawing.Size(61, 12)
        Me.lbl性別と年齢.TabIndex = 1
        Me.lbl性別と年齢.Text = "男性　78歳"
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(7, 5)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(67, 15)
        Me.lbl利用者名.TabIndex = 0
        Me.lbl利用者名.Text = "利用者名"
        '
        'lbl記録日時
        '
        Me.lbl記録日時.Location = New System.Drawing.Point(292, 11)
        Me.lbl記録日時.Name = "lbl記録日時"
        Me.lbl記録日時.Size = New System.Drawing.Size(192, 14)
        Me.lbl記録日時.TabIndex = 0
        Me.lbl記録日時.Text = "平成21年 7月10日（金）"
        Me.lbl記録日時.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlボタン
        '
        Me.pnlボタン.Controls.Add(Me.btn続けて課金を登録)
        Me.pnlボタン.Controls.Add(Me.btn削除)
        Me.pnlボタン.Controls.Add(Me.btn保存)
        Me.pnlボタン.Controls.Add(Me.btnレポート保存)
        Me.pnlボタン.Controls.Add(Me.btn閉じる)
        Me.pnlボタン.Location = New System.Drawing.Point(14, 664)
        Me.pnlボタン.Name = "pnlボタン"
        Me.pnlボタン.Size = New System.Drawing.Size(470, 31)
        Me.pnlボタン.TabIndex = 5
        '
        'dケア記録_バイタル
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(499, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl利用者)
        Me.Controls.Add(Me.lbl記録日時)
        Me.Controls.Add(Me.tbcレポート複写)
        Me.Controls.Add(Me.gb記録日時)
        Me.Controls.Add(Me.gbバイタル情報)
        Me.Controls.Add(Me.pnlボタン)
        Me.Text = "バイタル記録"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_バイタル"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.gbバイタル情報.ResumeLayout(False)
        Me.gbバイタル情報.PerformLayout()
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

    Friend WithEvents Label1 As Label
    Friend WithEvents gbバイタル情報 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents cmb酸素 As ComboBox
    Friend WithEvents cmb体温 As ComboBox
    Friend WithEvents cmb血圧_低 As ComboBox
    Friend WithEvents cmb血圧_高 As ComboBox
    Friend WithEvents cmb呼吸 As ComboBox
    Friend WithEvents cmb脈拍 As ComboBox
    Friend WithEvents gb記録日時 As GroupBox
    Friend WithEvents time記録日時 As MyTime
    Friend WithEvents date記録日時 As MyDate
    Friend WithEvents txt内容 As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents btnバイタル入力内容複写 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents chk連絡メールで通知 As CheckBox
    Friend WithEvents cmb連絡メール_グループ As ComboBox
    Friend WithEvents cmb体重_小数点第一位 As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents cmb体重 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents MyCombo職員情報1 As MyCombo職員情報
    Friend WithEvents btn閉じる As Button
    Friend WithEvents btn保存 As Button
    Friend WithEvents btn削除 As Button
    Friend WithEvents chk注意事項にも反映 As CheckBox
    Friend WithEvents txtコメント As TextBox
    Friend WithEvents btn続けて課金を登録 As Button
    Friend WithEvents tbcレポート複写 As TabControl
    Friend WithEvents tpレポート As TabPage
    Friend WithEvents lbl通知期限 As Label
    Friend WithEvents lbl通知期限_年月日 As Label
    Friend WithEvents lblレポート未設定 As Label
    Friend WithEvents tp複写 As TabPage
    Friend WithEvents pnl申し送り As Panel
    Friend WithEvents btnレポート保存 As Button
    Friend WithEvents pnl利用者 As Panel
    Friend WithEvents lbl性別と年齢 As Label
    Friend WithEvents lbl利用者名 As Label
    Friend WithEvents lbl記録日時 As Label
    Friend WithEvents pnlボタン As Panel
End Class
