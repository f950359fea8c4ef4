<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d改善報告登録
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt件名 = New System.Windows.Forms.TextBox()
        Me.cmb発生場所_詳細 = New 施設版.MyHistoryCombo()
        Me.cmb事故者被害者名 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.time記録日時 = New 施設版.MyTime()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.date発見日時 = New 施設版.MyDate()
        Me.chk提案 = New System.Windows.Forms.CheckBox()
        Me.chk予防 = New System.Windows.Forms.CheckBox()
        Me.chk苦情 = New System.Windows.Forms.CheckBox()
        Me.chkヒヤリハット = New System.Windows.Forms.CheckBox()
        Me.chk事故 = New System.Windows.Forms.CheckBox()
        Me.pnlコメント = New System.Windows.Forms.Panel()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmb発生場所 = New 施設版.MyToolTipComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn全て表示 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MyCombo共同報告者3 = New 施設版.MyCombo職員情報()
        Me.MyCombo共同報告者2 = New 施設版.MyCombo職員情報()
        Me.MyCombo共同報告者1 = New 施設版.MyCombo職員情報()
        Me.MyCombo発見報告者 = New 施設版.MyCombo職員情報()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmb報告グループ = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.MyCombo行政報告者 = New 施設版.MyCombo職員情報()
        Me.cmb統計6 = New 施設版.MyToolTipComboBox()
        Me.cmb統計3 = New 施設版.MyToolTipComboBox()
        Me.cmb統計5 = New 施設版.MyToolTipComboBox()
        Me.cmb統計2 = New 施設版.MyToolTipComboBox()
        Me.cmb統計4 = New 施設版.MyToolTipComboBox()
        Me.cmb統計1 = New 施設版.MyToolTipComboBox()
        Me.cmb被害者との関係 = New 施設版.MyHistoryCombo()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.rb入院_有 = New System.Windows.Forms.RadioButton()
        Me.rb入院_無 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt損害賠償 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.date死亡年月日 = New 施設版.MyDate()
        Me.txt治療の概要 = New System.Windows.Forms.TextBox()
        Me.txt病院_科_医師名 = New System.Windows.Forms.TextBox()
        Me.txt病院連絡先 = New System.Windows.Forms.TextBox()
        Me.cmb病院名 = New System.Windows.Forms.ComboBox()
        Me.chk通院 = New System.Windows.Forms.CheckBox()
        Me.chk入院 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb統計_その他 = New 施設版.MyHistoryCombo()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnコメント = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.pnl処理状態 = New System.Windows.Forms.Panel()
        Me.cmb処理状態 = New 施設版.MyToolTipComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl件数 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.date報告年月日 = New 施設版.MyDate()
        Me.chk行政報告 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl処理状態.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "件名"
        '
        'txt件名
        '
        Me.txt件名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt件名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt件名.Location = New System.Drawing.Point(50, 2)
        Me.txt件名.MaxLength = 40
        Me.txt件名.Name = "txt件名"
        Me.txt件名.Size = New System.Drawing.Size(441, 23)
        Me.txt件名.TabIndex = 1
        Me.txt件名.Tag = ""
        '
        'cmb発生場所_詳細
        '
        Me.cmb発生場所_詳細._MyMax漢字文字数 = 20
        Me.cmb発生場所_詳細._Myかな漢字モード = True
        Me.cmb発生場所_詳細._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb発生場所_詳細._Myツールチップ = Nothing
        Me.cmb発生場所_詳細._Myデータ取得または設定 = ""
        Me.cmb発生場所_詳細._Myヒストリ項目名 = "改善報告_発生場所_詳細"
        Me.cmb発生場所_詳細.BackColor = System.Drawing.Color.White
        Me.cmb発生場所_詳細.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb発生場所_詳細.Location = New System.Drawing.Point(205, 37)
        Me.cmb発生場所_詳細.Name = "cmb発生場所_詳細"
        Me.cmb発生場所_詳細.Size = New System.Drawing.Size(271, 20)
        Me.cmb発生場所_詳細.TabIndex = 400
        Me.cmb発生場所_詳細.Tag = "発生場所_詳細,varchar"
        '
        'cmb事故者被害者名
        '
        Me.cmb事故者被害者名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事故者被害者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事故者被害者名.FormattingEnabled = True
        Me.cmb事故者被害者名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb事故者被害者名.Location = New System.Drawing.Point(347, 8)
        Me.cmb事故者被害者名.MaxLength = 3
        Me.cmb事故者被害者名.Name = "cmb事故者被害者名"
        Me.cmb事故者被害者名.Size = New System.Drawing.Size(129, 23)
        Me.cmb事故者被害者名.TabIndex = 397
        Me.cmb事故者被害者名.Tag = "事故者被害者名,varchar,100"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "発見者・報告者名"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(250, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "事故者・被害者名"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "発生場所"
        '
        'time記録日時
        '
        Me.time記録日時.Location = New System.Drawing.Point(205, 10)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(38, 19)
        Me.time記録日時.TabIndex = 13
        Me.time記録日時.Tag = "発見時間,datetime"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "発見日時"
        '
        'date発見日時
        '
        Me.date発見日時._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date発見日時._MyIsボタン表示 = True
        Me.date発見日時._My日付 = New Date(CType(0, Long))
        Me.date発見日時.BackColor = System.Drawing.Color.White
        Me.date発見日時.Location = New System.Drawing.Point(77, 10)
        Me.date発見日時.Name = "date発見日時"
        Me.date発見日時.Size = New System.Drawing.Size(126, 19)
        Me.date発見日時.TabIndex = 11
        Me.date発見日時.Tag = "発見日,datetime"
        '
        'chk提案
        '
        Me.chk提案.AutoSize = True
        Me.chk提案.Location = New System.Drawing.Point(268, 12)
        Me.chk提案.Name = "chk提案"
        Me.chk提案.Size = New System.Drawing.Size(56, 16)
        Me.chk提案.TabIndex = 4
        Me.chk提案.Tag = "区分5_提案,varchar"
        Me.chk提案.Text = "提　案"
        Me.chk提案.UseVisualStyleBackColor = True
        '
        'chk予防
        '
        Me.chk予防.AutoSize = True
        Me.chk予防.Location = New System.Drawing.Point(205, 12)
        Me.chk予防.Name = "chk予防"
        Me.chk予防.Size = New System.Drawing.Size(56, 16)
        Me.chk予防.TabIndex = 3
        Me.chk予防.Tag = "区分3_予防,varchar"
        Me.chk予防.Text = "予　防"
        Me.chk予防.UseVisualStyleBackColor = True
        '
        'chk苦情
        '
        Me.chk苦情.AutoSize = True
        Me.chk苦情.Location = New System.Drawing.Point(144, 12)
        Me.chk苦情.Name = "chk苦情"
        Me.chk苦情.Size = New System.Drawing.Size(56, 16)
        Me.chk苦情.TabIndex = 2
        Me.chk苦情.Tag = "区分4_苦情,varchar"
        Me.chk苦情.Text = "苦　情"
        Me.chk苦情.UseVisualStyleBackColor = True
        '
        'chkヒヤリハット
        '
        Me.chkヒヤリハット.AutoSize = True
        Me.chkヒヤリハット.Location = New System.Drawing.Point(68, 12)
        Me.chkヒヤリハット.Name = "chkヒヤリハット"
        Me.chkヒヤリハット.Size = New System.Drawing.Size(74, 16)
        Me.chkヒヤリハット.TabIndex = 1
        Me.chkヒヤリハット.Tag = "区分2_ヒヤリハット,varchar"
        Me.chkヒヤリハット.Text = "ヒヤリハット"
        Me.chkヒヤリハット.UseVisualStyleBackColor = True
        '
        'chk事故
        '
        Me.chk事故.AutoSize = True
        Me.chk事故.Location = New System.Drawing.Point(9, 12)
        Me.chk事故.Name = "chk事故"
        Me.chk事故.Size = New System.Drawing.Size(56, 16)
        Me.chk事故.TabIndex = 0
        Me.chk事故.Tag = "区分1_事故,varchar"
        Me.chk事故.Text = "事　故"
        Me.chk事故.UseVisualStyleBackColor = True
        '
        'pnlコメント
        '
        Me.pnlコメント.AutoSize = True
        Me.pnlコメント.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlコメント.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlコメント.Location = New System.Drawing.Point(0, 0)
        Me.pnlコメント.Name = "pnlコメント"
        Me.pnlコメント.Size = New System.Drawing.Size(649, 323)
        Me.pnlコメント.TabIndex = 12
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(258, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(66, 21)
        Me.btn削除.TabIndex = 0
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(10, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(66, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "閉じる"
        '
        'btn印刷
        '
        Me.btn印刷.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn印刷.Location = New System.Drawing.Point(172, 3)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(66, 21)
        Me.btn印刷.TabIndex = 9
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(90, 3)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(66, 21)
        Me.btn保存.TabIndex = 2
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.11573!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.88427!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn保存, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn印刷, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn削除, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(364, 34)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(333, 27)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 65)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(687, 535)
        Me.TabControl1.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.cmb発生場所)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.btn全て表示)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.date発見日時)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.time記録日時)
        Me.TabPage1.Controls.Add(Me.cmb発生場所_詳細)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.cmb事故者被害者名)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(679, 509)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "報告内容"
        '
        'cmb発生場所
        '
        Me.cmb発生場所.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb発生場所.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb発生場所.FormattingEnabled = True
        Me.cmb発生場所.Location = New System.Drawing.Point(77, 35)
        Me.cmb発生場所.Name = "cmb発生場所"
        Me.cmb発生場所.Size = New System.Drawing.Size(121, 23)
        Me.cmb発生場所.TabIndex = 419
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.pnlコメント)
        Me.Panel1.Location = New System.Drawing.Point(3, 184)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(670, 322)
        Me.Panel1.TabIndex = 418
        '
        'btn全て表示
        '
        Me.btn全て表示.Location = New System.Drawing.Point(518, 150)
        Me.btn全て表示.Name = "btn全て表示"
        Me.btn全て表示.Size = New System.Drawing.Size(136, 22)
        Me.btn全て表示.TabIndex = 417
        Me.btn全て表示.Text = "全ての添付写真を表示"
        Me.btn全て表示.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyCombo共同報告者3)
        Me.GroupBox2.Controls.Add(Me.MyCombo共同報告者2)
        Me.GroupBox2.Controls.Add(Me.MyCombo共同報告者1)
        Me.GroupBox2.Controls.Add(Me.MyCombo発見報告者)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.cmb報告グループ)
        Me.GroupBox2.Location = New System.Drawing.Point(22, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(632, 80)
        Me.GroupBox2.TabIndex = 416
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "発見者・報告者情報"
        '
        'MyCombo共同報告者3
        '
        Me.MyCombo共同報告者3._Isリスト先頭に空行あり = True
        Me.MyCombo共同報告者3._Selected職員Key = ""
        Me.MyCombo共同報告者3._指定サービス種類 = CType(0, Short)
        Me.MyCombo共同報告者3._空行のキャプション = ""
        Me.MyCombo共同報告者3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo共同報告者3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyCombo共同報告者3.FormattingEnabled = True
        Me.MyCombo共同報告者3.Location = New System.Drawing.Point(372, 47)
        Me.MyCombo共同報告者3.Name = "MyCombo共同報告者3"
        Me.MyCombo共同報告者3.Size = New System.Drawing.Size(121, 23)
        Me.MyCombo共同報告者3.TabIndex = 411
        '
        'MyCombo共同報告者2
        '
        Me.MyCombo共同報告者2._Isリスト先頭に空行あり = True
        Me.MyCombo共同報告者2._Selected職員Key = ""
        Me.MyCombo共同報告者2._指定サービス種類 = CType(0, Short)
        Me.MyCombo共同報告者2._空行のキャプション = ""
        Me.MyCombo共同報告者2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo共同報告者2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyCombo共同報告者2.FormattingEnabled = True
        Me.MyCombo共同報告者2.Location = New System.Drawing.Point(248, 47)
        Me.MyCombo共同報告者2.Name = "MyCombo共同報告者2"
        Me.MyCombo共同報告者2.Size = New System.Drawing.Size(121, 23)
        Me.MyCombo共同報告者2.TabIndex = 410
        '
        'MyCombo共同報告者1
        '
        Me.MyCombo共同報告者1._Isリスト先頭に空行あり = True
        Me.MyCombo共同報告者1._Selected職員Key = ""
        Me.MyCombo共同報告者1._指定サービス種類 = CType(0, Short)
        Me.MyCombo共同報告者1._空行のキャプション = ""
        Me.MyCombo共同報告者1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo共同報告者1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyCombo共同報告者1.FormattingEnabled = True
        Me.MyCombo共同報告者1.Location = New System.Drawing.Point(121, 47)
        Me.MyCombo共同報告者1.Name = "MyCombo共同報告者1"
        Me.MyCombo共同報告者1.Size = New System.Drawing.Size(121, 23)
        Me.MyCombo共同報告者1.TabIndex = 409
        '
        'MyCombo発見報告者
        '
        Me.MyCombo発見報告者._Isリスト先頭に空行あり = True
        Me.MyCombo発見報告者._Selected職員Key = ""
        Me.MyCombo発見報告者._指定サービス種類 = CType(0, Short)
        Me.MyCombo発見報告者._空行のキャプション = ""
        Me.MyCombo発見報告者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo発見報告者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyCombo発見報告者.FormattingEnabled = True
        Me.MyCombo発見報告者.Location = New System.Drawing.Point(121, 18)
        Me.MyCombo発見報告者.Name = "MyCombo発見報告者"
        Me.MyCombo発見報告者.Size = New System.Drawing.Size(121, 23)
        Me.MyCombo発見報告者.TabIndex = 408
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(426, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 12)
        Me.Label13.TabIndex = 407
        Me.Label13.Text = "報告グループ"
        '
        'cmb報告グループ
        '
        Me.cmb報告グループ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb報告グループ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb報告グループ.FormattingEnabled = True
        Me.cmb報告グループ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb報告グループ.Location = New System.Drawing.Point(496, 13)
        Me.cmb報告グループ.MaxLength = 3
        Me.cmb報告グループ.Name = "cmb報告グループ"
        Me.cmb報告グループ.Size = New System.Drawing.Size(129, 23)
        Me.cmb報告グループ.TabIndex = 406
        Me.cmb報告グループ.Tag = "発見者報告者名,varchar,100"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.MyCombo行政報告者)
        Me.TabPage2.Controls.Add(Me.cmb統計6)
        Me.TabPage2.Controls.Add(Me.cmb統計3)
        Me.TabPage2.Controls.Add(Me.cmb統計5)
        Me.TabPage2.Controls.Add(Me.cmb統計2)
        Me.TabPage2.Controls.Add(Me.cmb統計4)
        Me.TabPage2.Controls.Add(Me.cmb統計1)
        Me.TabPage2.Controls.Add(Me.cmb被害者との関係)
        Me.TabPage2.Controls.Add(Me.Panel8)
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txt損害賠償)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.date死亡年月日)
        Me.TabPage2.Controls.Add(Me.txt治療の概要)
        Me.TabPage2.Controls.Add(Me.txt病院_科_医師名)
        Me.TabPage2.Controls.Add(Me.txt病院連絡先)
        Me.TabPage2.Controls.Add(Me.cmb病院名)
        Me.TabPage2.Controls.Add(Me.chk通院)
        Me.TabPage2.Controls.Add(Me.chk入院)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.cmb統計_その他)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(679, 509)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "統計基礎情報"
        '
        'MyCombo行政報告者
        '
        Me.MyCombo行政報告者._Isリスト先頭に空行あり = True
        Me.MyCombo行政報告者._Selected職員Key = ""
        Me.MyCombo行政報告者._指定サービス種類 = CType(0, Short)
        Me.MyCombo行政報告者._空行のキャプション = ""
        Me.MyCombo行政報告者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo行政報告者.FormattingEnabled = True
        Me.MyCombo行政報告者.Location = New System.Drawing.Point(85, 410)
        Me.MyCombo行政報告者.Name = "MyCombo行政報告者"
        Me.MyCombo行政報告者.Size = New System.Drawing.Size(121, 20)
        Me.MyCombo行政報告者.TabIndex = 437
        '
        'cmb統計6
        '
        Me.cmb統計6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb統計6.FormattingEnabled = True
        Me.cmb統計6.Location = New System.Drawing.Point(473, 66)
        Me.cmb統計6.Name = "cmb統計6"
        Me.cmb統計6.Size = New System.Drawing.Size(148, 20)
        Me.cmb統計6.TabIndex = 436
        '
        'cmb統計3
        '
        Me.cmb統計3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb統計3.FormattingEnabled = True
        Me.cmb統計3.Location = New System.Drawing.Point(473, 42)
        Me.cmb統計3.Name = "cmb統計3"
        Me.cmb統計3.Size = New System.Drawing.Size(148, 20)
        Me.cmb統計3.TabIndex = 435
        '
        'cmb統計5
        '
        Me.cmb統計5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb統計5.FormattingEnabled = True
        Me.cmb統計5.Location = New System.Drawing.Point(278, 66)
        Me.cmb統計5.Name = "cmb統計5"
        Me.cmb統計5.Size = New System.Drawing.Size(148, 20)
        Me.cmb統計5.TabIndex = 434
        '
        'cmb統計2
        '
        Me.cmb統計2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb統計2.FormattingEnabled = True
        Me.cmb統計2.Location = New System.Drawing.Point(278, 42)
        Me.cmb統計2.Name = "cmb統計2"
        Me.cmb統計2.Size = New System.Drawing.Size(148, 20)
        Me.cmb統計2.TabIndex = 433
        '
        'cmb統計4
        '
        Me.cmb統計4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb統計4.FormattingEnabled = True
        Me.cmb統計4.Location = New System.Drawing.Point(86, 66)
        Me.cmb統計4.Name = "cmb統計4"
        Me.cmb統計4.Size = New System.Drawing.Size(148, 20)
        Me.cmb統計4.TabIndex = 432
        '
        'cmb統計1
        '
        Me.cmb統計1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb統計1.FormattingEnabled = True
        Me.cmb統計1.Location = New System.Drawing.Point(86, 42)
        Me.cmb統計1.Name = "cmb統計1"
        Me.cmb統計1.Size = New System.Drawing.Size(148, 20)
        Me.cmb統計1.TabIndex = 431
        '
        'cmb被害者との関係
        '
        Me.cmb被害者との関係._MyMax漢字文字数 = 10
        Me.cmb被害者との関係._Myかな漢字モード = True
        Me.cmb被害者との関係._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb被害者との関係._Myツールチップ = Nothing
        Me.cmb被害者との関係._Myデータ取得または設定 = ""
        Me.cmb被害者との関係._Myヒストリ項目名 = Nothing
        Me.cmb被害者との関係.BackColor = System.Drawing.Color.White
        Me.cmb被害者との関係.Location = New System.Drawing.Point(316, 409)
        Me.cmb被害者との関係.Name = "cmb被害者との関係"
        Me.cmb被害者との関係.Size = New System.Drawing.Size(143, 20)
        Me.cmb被害者との関係.TabIndex = 430
        Me.cmb被害者との関係.Tag = "発生場所_詳細,varchar"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rb入院_有)
        Me.Panel8.Controls.Add(Me.rb入院_無)
        Me.Panel8.Location = New System.Drawing.Point(242, 124)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(120, 19)
        Me.Panel8.TabIndex = 429
        Me.Panel8.Visible = False
        '
        'rb入院_有
        '
        Me.rb入院_有.AutoSize = True
        Me.rb入院_有.Location = New System.Drawing.Point(13, 2)
        Me.rb入院_有.Name = "rb入院_有"
        Me.rb入院_有.Size = New System.Drawing.Size(35, 16)
        Me.rb入院_有.TabIndex = 403
        Me.rb入院_有.TabStop = True
        Me.rb入院_有.Text = "有"
        Me.rb入院_有.UseVisualStyleBackColor = True
        '
        'rb入院_無
        '
        Me.rb入院_無.AutoSize = True
        Me.rb入院_無.Location = New System.Drawing.Point(66, 2)
        Me.rb入院_無.Name = "rb入院_無"
        Me.rb入院_無.Size = New System.Drawing.Size(35, 16)
        Me.rb入院_無.TabIndex = 404
        Me.rb入院_無.TabStop = True
        Me.rb入院_無.Text = "無"
        Me.rb入院_無.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Location = New System.Drawing.Point(14, 401)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(635, 1)
        Me.Panel7.TabIndex = 428
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Location = New System.Drawing.Point(12, 301)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(635, 1)
        Me.Panel4.TabIndex = 427
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(12, 117)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(635, 1)
        Me.Panel2.TabIndex = 426
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(226, 413)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 12)
        Me.Label25.TabIndex = 424
        Me.Label25.Text = "被害者との関係"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 413)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 12)
        Me.Label24.TabIndex = 423
        Me.Label24.Text = "行政報告者"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 315)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 24)
        Me.Label22.TabIndex = 418
        Me.Label22.Text = "損害賠償等" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の状況"
        '
        'txt損害賠償
        '
        Me.txt損害賠償.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt損害賠償.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt損害賠償.Location = New System.Drawing.Point(87, 311)
        Me.txt損害賠償.Multiline = True
        Me.txt損害賠償.Name = "txt損害賠償"
        Me.txt損害賠償.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt損害賠償.Size = New System.Drawing.Size(507, 83)
        Me.txt損害賠償.TabIndex = 417
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(448, 129)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 416
        Me.Label21.Text = "死亡年月日"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 229)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 415
        Me.Label20.Text = "治療の概要"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 204)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 414
        Me.Label19.Text = "科／医師名"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 180)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 413
        Me.Label18.Text = "病院連絡先"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(41, 154)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 412
        Me.Label17.Text = "病院名"
        '
        'date死亡年月日
        '
        Me.date死亡年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date死亡年月日._MyIsボタン表示 = True
        Me.date死亡年月日._My日付 = New Date(CType(0, Long))
        Me.date死亡年月日.BackColor = System.Drawing.Color.White
        Me.date死亡年月日.Location = New System.Drawing.Point(519, 126)
        Me.date死亡年月日.Name = "date死亡年月日"
        Me.date死亡年月日.Size = New System.Drawing.Size(126, 19)
        Me.date死亡年月日.TabIndex = 411
        Me.date死亡年月日.Tag = "発見日,datetime"
        '
        'txt治療の概要
        '
        Me.txt治療の概要.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt治療の概要.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt治療の概要.Location = New System.Drawing.Point(88, 226)
        Me.txt治療の概要.Multiline = True
        Me.txt治療の概要.Name = "txt治療の概要"
        Me.txt治療の概要.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt治療の概要.Size = New System.Drawing.Size(506, 67)
        Me.txt治療の概要.TabIndex = 410
        '
        'txt病院_科_医師名
        '
        Me.txt病院_科_医師名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt病院_科_医師名.Location = New System.Drawing.Point(88, 200)
        Me.txt病院_科_医師名.Name = "txt病院_科_医師名"
        Me.txt病院_科_医師名.Size = New System.Drawing.Size(457, 19)
        Me.txt病院_科_医師名.TabIndex = 409
        '
        'txt病院連絡先
        '
        Me.txt病院連絡先.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt病院連絡先.Location = New System.Drawing.Point(88, 175)
        Me.txt病院連絡先.Name = "txt病院連絡先"
        Me.txt病院連絡先.Size = New System.Drawing.Size(457, 19)
        Me.txt病院連絡先.TabIndex = 408
        '
        'cmb病院名
        '
        Me.cmb病院名.FormattingEnabled = True
        Me.cmb病院名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb病院名.Location = New System.Drawing.Point(88, 149)
        Me.cmb病院名.MaxLength = 37
        Me.cmb病院名.Name = "cmb病院名"
        Me.cmb病院名.Size = New System.Drawing.Size(468, 20)
        Me.cmb病院名.TabIndex = 407
        '
        'chk通院
        '
        Me.chk通院.AutoSize = True
        Me.chk通院.Location = New System.Drawing.Point(145, 127)
        Me.chk通院.Name = "chk通院"
        Me.chk通院.Size = New System.Drawing.Size(48, 16)
        Me.chk通院.TabIndex = 406
        Me.chk通院.Text = "通院"
        Me.chk通院.UseVisualStyleBackColor = True
        '
        'chk入院
        '
        Me.chk入院.AutoSize = True
        Me.chk入院.Location = New System.Drawing.Point(92, 127)
        Me.chk入院.Name = "chk入院"
        Me.chk入院.Size = New System.Drawing.Size(48, 16)
        Me.chk入院.TabIndex = 405
        Me.chk入院.Text = "入院"
        Me.chk入院.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(29, 129)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 402
        Me.Label16.Text = "病院入院"
        '
        'cmb統計_その他
        '
        Me.cmb統計_その他._MyMax漢字文字数 = 10
        Me.cmb統計_その他._Myかな漢字モード = True
        Me.cmb統計_その他._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb統計_その他._Myツールチップ = Nothing
        Me.cmb統計_その他._Myデータ取得または設定 = ""
        Me.cmb統計_その他._Myヒストリ項目名 = Nothing
        Me.cmb統計_その他.BackColor = System.Drawing.Color.White
        Me.cmb統計_その他.Location = New System.Drawing.Point(464, 91)
        Me.cmb統計_その他.Name = "cmb統計_その他"
        Me.cmb統計_その他.Size = New System.Drawing.Size(146, 20)
        Me.cmb統計_その他.TabIndex = 401
        Me.cmb統計_その他.Tag = "発生場所_詳細,varchar"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(421, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "その他"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(593, 24)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "種別入力　（該当する項目を６つまで選ぶことができます。選択中に項目の内容が表示されますので、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　適切と思われるものを選んでください）当てはまらない場合は、その他に記入してください。）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk提案)
        Me.GroupBox1.Controls.Add(Me.chk事故)
        Me.GroupBox1.Controls.Add(Me.chk予防)
        Me.GroupBox1.Controls.Add(Me.chkヒヤリハット)
        Me.GroupBox1.Controls.Add(Me.chk苦情)
        Me.GroupBox1.Location = New System.Drawing.Point(50, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 32)
        Me.GroupBox1.TabIndex = 409
        Me.GroupBox1.TabStop = False
        '
        'btnコメント
        '
        Me.btnコメント.Location = New System.Drawing.Point(496, 606)
        Me.btnコメント.Name = "btnコメント"
        Me.btnコメント.Size = New System.Drawing.Size(91, 21)
        Me.btnコメント.TabIndex = 408
        Me.btnコメント.Text = "フォロー追加"
        Me.btnコメント.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 403
        Me.Label7.Text = "区分"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 414
        Me.Label26.Text = "処理状態"
        '
        'pnl処理状態
        '
        Me.pnl処理状態.Controls.Add(Me.cmb処理状態)
        Me.pnl処理状態.Controls.Add(Me.Label26)
        Me.pnl処理状態.Location = New System.Drawing.Point(497, 1)
        Me.pnl処理状態.Name = "pnl処理状態"
        Me.pnl処理状態.Size = New System.Drawing.Size(198, 27)
        Me.pnl処理状態.TabIndex = 415
        '
        'cmb処理状態
        '
        Me.cmb処理状態.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb処理状態.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb処理状態.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb処理状態.FormattingEnabled = True
        Me.cmb処理状態.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb処理状態.Location = New System.Drawing.Point(70, 2)
        Me.cmb処理状態.Name = "cmb処理状態"
        Me.cmb処理状態.Size = New System.Drawing.Size(121, 23)
        Me.cmb処理状態.TabIndex = 420
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(592, 610)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 12)
        Me.Label2.TabIndex = 409
        Me.Label2.Text = "フォロー数："
        '
        'lbl件数
        '
        Me.lbl件数.AutoSize = True
        Me.lbl件数.Location = New System.Drawing.Point(658, 610)
        Me.lbl件数.Name = "lbl件数"
        Me.lbl件数.Size = New System.Drawing.Size(33, 12)
        Me.lbl件数.TabIndex = 410
        Me.lbl件数.Text = "xx 件"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(103, 613)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 12)
        Me.Label9.TabIndex = 425
        Me.Label9.Text = "報告年月日："
        '
        'date報告年月日
        '
        Me.date報告年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date報告年月日._MyIsボタン表示 = True
        Me.date報告年月日._My日付 = New Date(CType(0, Long))
        Me.date報告年月日.BackColor = System.Drawing.Color.White
        Me.date報告年月日.Location = New System.Drawing.Point(174, 610)
        Me.date報告年月日.Name = "date報告年月日"
        Me.date報告年月日.Size = New System.Drawing.Size(126, 19)
        Me.date報告年月日.TabIndex = 424
        Me.date報告年月日.Tag = "発見日,datetime"
        '
        'chk行政報告
        '
        Me.chk行政報告.AutoSize = True
        Me.chk行政報告.Location = New System.Drawing.Point(26, 611)
        Me.chk行政報告.Name = "chk行政報告"
        Me.chk行政報告.Size = New System.Drawing.Size(72, 16)
        Me.chk行政報告.TabIndex = 423
        Me.chk行政報告.Text = "行政報告"
        Me.chk行政報告.UseVisualStyleBackColor = True
        '
        'd改善報告登録
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(706, 635)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.date報告年月日)
        Me.Controls.Add(Me.chk行政報告)
        Me.Controls.Add(Me.lbl件数)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt件名)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.pnl処理状態)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnコメント)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Text = "報告書登録・閲覧"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d改善報告登録"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl処理状態.ResumeLayout(False)
        Me.pnl処理状態.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt件名 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents date発見日時 As 施設版.MyDate
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents time記録日時 As 施設版.MyTime
    Friend WithEvents cmb事故者被害者名 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb発生場所_詳細 As 施設版.MyHistoryCombo
    Friend WithEvents chk苦情 As System.Windows.Forms.CheckBox
    Friend WithEvents chkヒヤリハット As System.Windows.Forms.CheckBox
    Friend WithEvents chk事故 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提案 As System.Windows.Forms.CheckBox
    Friend WithEvents chk予防 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlコメント As System.Windows.Forms.Panel
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmb報告グループ As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnコメント As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmb統計_その他 As 施設版.MyHistoryCombo
    Friend WithEvents rb入院_無 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入院_有 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk入院 As System.Windows.Forms.CheckBox
    Friend WithEvents chk通院 As System.Windows.Forms.CheckBox
    Friend WithEvents txt病院_科_医師名 As System.Windows.Forms.TextBox
    Friend WithEvents txt病院連絡先 As System.Windows.Forms.TextBox
    Friend WithEvents cmb病院名 As System.Windows.Forms.ComboBox
    Friend WithEvents txt治療の概要 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents date死亡年月日 As 施設版.MyDate
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt損害賠償 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents cmb被害者との関係 As 施設版.MyHistoryCombo
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents pnl処理状態 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn全て表示 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl件数 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents date報告年月日 As 施設版.MyDate
    Friend WithEvents chk行政報告 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmb統計1 As 施設版.MyToolTipComboBox
    Friend WithEvents cmb統計6 As 施設版.MyToolTipComboBox
    Friend WithEvents cmb統計3 As 施設版.MyToolTipComboBox
    Friend WithEvents cmb統計5 As 施設版.MyToolTipComboBox
    Friend WithEvents cmb統計2 As 施設版.MyToolTipComboBox
    Friend WithEvents cmb統計4 As 施設版.MyToolTipComboBox
    Friend WithEvents cmb発生場所 As 施設版.MyToolTipComboBox
    Friend WithEvents cmb処理状態 As 施設版.MyToolTipComboBox
    Friend WithEvents MyCombo共同報告者3 As 施設版.MyCombo職員情報
    Friend WithEvents MyCombo共同報告者2 As 施設版.MyCombo職員情報
    Friend WithEvents MyCombo共同報告者1 As 施設版.MyCombo職員情報
    Friend WithEvents MyCombo発見報告者 As 施設版.MyCombo職員情報
    Friend WithEvents MyCombo行政報告者 As 施設版.MyCombo職員情報
End Class
