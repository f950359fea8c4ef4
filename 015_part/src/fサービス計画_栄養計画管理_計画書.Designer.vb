<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fサービス計画_栄養計画管理_計画書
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
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TransTextbox1 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnl低栄養状態のリスク = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New MyRadioButton()
        Me.RadioButton6 = New MyRadioButton()
        Me.RadioButton5 = New MyRadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TransTextbox2 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TransTextbox3 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pnl短期目標 = New System.Windows.Forms.Panel()
        Me.Tbl_栄養ケア = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.My栄養ケア計画_計画書_パネルV53 = New My栄養ケア計画_計画書_パネルV5()
        Me.My栄養ケア計画_計画書_パネルV52 = New My栄養ケア計画_計画書_パネルV5()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.My栄養ケア計画_計画書_パネルV51 = New My栄養ケア計画_計画書_パネルV5()
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.btn下移動 = New System.Windows.Forms.Button()
        Me.btn上移動 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TransTextbox4 = New System.Windows.Forms.TextBox()
        Me.My栄養ケア計画PageButtonV51 = New My栄養ケア計画PageButtonV5()
        Me.MyCombo職員情報1 = New MyCombo職員情報()
        Me.date作成変更日 = New MyDate()
        Me.date入所日 = New MyDate()
        Me.date初回作成日 = New MyDate()
        Me.My利用者パネル1 = New My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnl低栄養状態のリスク.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Pnl短期目標.SuspendLayout()
        Me.Tbl_栄養ケア.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(736, 89)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 12)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "作成(変更)日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(819, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(163, 20)
        Me.cmb計画作成日.TabIndex = 4
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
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
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(757, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "入所日"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(757, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "作成（変更）日"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(757, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "初回作成日"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(574, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "作成者"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TabControl1.Location = New System.Drawing.Point(18, 195)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(964, 447)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.TransTextbox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(956, 421)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "利用者及び家族の意向"
        '
        'TransTextbox1
        '
        Me.TransTextbox1.BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TransTextbox1.Location = New System.Drawing.Point(6, 6)
        Me.TransTextbox1.Multiline = True
        Me.TransTextbox1.Name = "TransTextbox1"
        Me.TransTextbox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TransTextbox1.Size = New System.Drawing.Size(507, 409)
        Me.TransTextbox1.TabIndex = 0
        Me.TransTextbox1.Tag = "利用者及び家族の意向,varchar"
        Me.TransTextbox1.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.pnl低栄養状態のリスク)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.TransTextbox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(956, 421)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "解決すべき課題（ニーズ）"
        '
        'pnl低栄養状態のリスク
        '
        Me.pnl低栄養状態のリスク.Controls.Add(Me.RadioButton4)
        Me.pnl低栄養状態のリスク.Controls.Add(Me.RadioButton6)
        Me.pnl低栄養状態のリスク.Controls.Add(Me.RadioButton5)
        Me.pnl低栄養状態のリスク.Location = New System.Drawing.Point(127, 15)
        Me.pnl低栄養状態のリスク.Name = "pnl低栄養状態のリスク"
        Me.pnl低栄養状態のリスク.Size = New System.Drawing.Size(132, 20)
        Me.pnl低栄養状態のリスク.TabIndex = 0
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(87, 2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "低栄養状態のリスク,varchar,10"
        Me.RadioButton4.Text = "高"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "低栄養状態のリスク,varchar,10"
        Me.RadioButton6.Text = "低"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(48, 2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "低栄養状態のリスク,varchar,10"
        Me.RadioButton5.Text = "中"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 12)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "低栄養状態のリスク"
        '
        'TransTextbox2
        '
        Me.TransTextbox2.BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TransTextbox2.Location = New System.Drawing.Point(6, 45)
        Me.TransTextbox2.Multiline = True
        Me.TransTextbox2.Name = "TransTextbox2"
        Me.TransTextbox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TransTextbox2.Size = New System.Drawing.Size(507, 370)
        Me.TransTextbox2.TabIndex = 1
        Me.TransTextbox2.Tag = "解決すべき課題,varchar"
        Me.TransTextbox2.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.TransTextbox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(956, 421)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "長期目標と期間"
        '
        'TransTextbox3
        '
        Me.TransTextbox3.BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TransTextbox3.Location = New System.Drawing.Point(6, 6)
        Me.TransTextbox3.Multiline = True
        Me.TransTextbox3.Name = "TransTextbox3"
        Me.TransTextbox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TransTextbox3.Size = New System.Drawing.Size(507, 409)
        Me.TransTextbox3.TabIndex = 0
        Me.TransTextbox3.Tag = "長期目標と期間,varchar"
        Me.TransTextbox3.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.Panel3)
        Me.TabPage5.Controls.Add(Me.btn行追加)
        Me.TabPage5.Controls.Add(Me.btn下移動)
        Me.TabPage5.Controls.Add(Me.btn上移動)
        Me.TabPage5.Controls.Add(Me.btn行削除)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(956, 421)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "短期目標"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel3.Controls.Add(Me.Pnl短期目標)
        Me.Panel3.Location = New System.Drawing.Point(85, 49)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(787, 365)
        Me.Panel3.TabIndex = 396
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 344.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(786, 22)
        Me.TableLayoutPanel3.TabIndex = 395
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(716, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 20)
        Me.Label13.TabIndex = 400
        Me.Label13.Text = " 期間"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(671, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 20)
        Me.Label12.TabIndex = 399
        Me.Label12.Text = "頻度"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(578, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 20)
        Me.Label11.TabIndex = 398
        Me.Label11.Text = "担当者"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(4, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(222, 20)
        Me.Label8.TabIndex = 396
        Me.Label8.Text = "短期目標と期間"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(233, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(338, 20)
        Me.Label10.TabIndex = 397
        Me.Label10.Text = "栄養ケアの具体的内容"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl短期目標
        '
        Me.Pnl短期目標.AutoScroll = True
        Me.Pnl短期目標.Controls.Add(Me.Tbl_栄養ケア)
        Me.Pnl短期目標.Location = New System.Drawing.Point(0, 21)
        Me.Pnl短期目標.Name = "Pnl短期目標"
        Me.Pnl短期目標.Size = New System.Drawing.Size(783, 340)
        Me.Pnl短期目標.TabIndex = 4
        '
        'Tbl_栄養ケア
        '
        Me.Tbl_栄養ケア.AutoSize = True
        Me.Tbl_栄養ケア.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Tbl_栄養ケア.ColumnCount = 2
        Me.Tbl_栄養ケア.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.Tbl_栄養ケア.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 641.0!))
        Me.Tbl_栄養ケア.Controls.Add(Me.Label7, 0, 2)
        Me.Tbl_栄養ケア.Controls.Add(Me.Label4, 0, 0)
        Me.Tbl_栄養ケア.Controls.Add(Me.My栄養ケア計画_計画書_パネルV53, 1, 2)
        Me.Tbl_栄養ケア.Controls.Add(Me.My栄養ケア計画_計画書_パネルV52, 1, 1)
        Me.Tbl_栄養ケア.Controls.Add(Me.Label5, 0, 1)
        Me.Tbl_栄養ケア.Controls.Add(Me.My栄養ケア計画_計画書_パネルV51, 1, 0)
        Me.Tbl_栄養ケア.Location = New System.Drawing.Point(0, 0)
        Me.Tbl_栄養ケア.Name = "Tbl_栄養ケア"
        Me.Tbl_栄養ケア.RowCount = 3
        Me.Tbl_栄養ケア.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tbl_栄養ケア.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tbl_栄養ケア.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tbl_栄養ケア.Size = New System.Drawing.Size(766, 124)
        Me.Tbl_栄養ケア.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 26)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "③多職種による　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　課題の解決など" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(4, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "①栄養補給・食事"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'My栄養ケア計画_計画書_パネルV53
        '
        Me.My栄養ケア計画_計画書_パネルV53.AutoSize = True
        Me.My栄養ケア計画_計画書_パネルV53.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My栄養ケア計画_計画書_パネルV53.Location = New System.Drawing.Point(124, 83)
        Me.My栄養ケア計画_計画書_パネルV53.Margin = New System.Windows.Forms.Padding(0)
        Me.My栄養ケア計画_計画書_パネルV53.Name = "My栄養ケア計画_計画書_パネルV53"
        Me.My栄養ケア計画_計画書_パネルV53.Selected = False
        Me.My栄養ケア計画_計画書_パネルV53.Size = New System.Drawing.Size(634, 40)
        Me.My栄養ケア計画_計画書_パネルV53.TabIndex = 2
        Me.My栄養ケア計画_計画書_パネルV53.短期目標_分類 = cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など
        '
        'My栄養ケア計画_計画書_パネルV52
        '
        Me.My栄養ケア計画_計画書_パネルV52.AutoSize = True
        Me.My栄養ケア計画_計画書_パネルV52.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My栄養ケア計画_計画書_パネルV52.Location = New System.Drawing.Point(124, 42)
        Me.My栄養ケア計画_計画書_パネルV52.Margin = New System.Windows.Forms.Padding(0)
        Me.My栄養ケア計画_計画書_パネルV52.Name = "My栄養ケア計画_計画書_パネルV52"
        Me.My栄養ケア計画_計画書_パネルV52.Selected = False
        Me.My栄養ケア計画_計画書_パネルV52.Size = New System.Drawing.Size(634, 40)
        Me.My栄養ケア計画_計画書_パネルV52.TabIndex = 1
        Me.My栄養ケア計画_計画書_パネルV52.短期目標_分類 = cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養食事相談
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "②栄養食事相談"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'My栄養ケア計画_計画書_パネルV51
        '
        Me.My栄養ケア計画_計画書_パネルV51.AutoSize = True
        Me.My栄養ケア計画_計画書_パネルV51.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My栄養ケア計画_計画書_パネルV51.Location = New System.Drawing.Point(124, 1)
        Me.My栄養ケア計画_計画書_パネルV51.Margin = New System.Windows.Forms.Padding(0)
        Me.My栄養ケア計画_計画書_パネルV51.Name = "My栄養ケア計画_計画書_パネルV51"
        Me.My栄養ケア計画_計画書_パネルV51.Selected = False
        Me.My栄養ケア計画_計画書_パネルV51.Size = New System.Drawing.Size(634, 40)
        Me.My栄養ケア計画_計画書_パネルV51.TabIndex = 0
        Me.My栄養ケア計画_計画書_パネルV51.短期目標_分類 = CType(1, cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類)
        '
        'btn行追加
        '
        Me.btn行追加.Location = New System.Drawing.Point(617, 16)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(74, 22)
        Me.btn行追加.TabIndex = 0
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'btn下移動
        '
        Me.btn下移動.Location = New System.Drawing.Point(777, 16)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.TabIndex = 2
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = True
        '
        'btn上移動
        '
        Me.btn上移動.Location = New System.Drawing.Point(697, 16)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.TabIndex = 1
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Location = New System.Drawing.Point(857, 16)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn行削除.TabIndex = 3
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.TransTextbox4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(956, 421)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "特記事項"
        '
        'TransTextbox4
        '
        Me.TransTextbox4.BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox4.Location = New System.Drawing.Point(6, 6)
        Me.TransTextbox4.Multiline = True
        Me.TransTextbox4.Name = "TransTextbox4"
        Me.TransTextbox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TransTextbox4.Size = New System.Drawing.Size(507, 409)
        Me.TransTextbox4.TabIndex = 0
        Me.TransTextbox4.Tag = "特記事項,varchar"
        Me.TransTextbox4.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇"
        '
        'My栄養ケア計画PageButtonV51
        '
        Me.My栄養ケア計画PageButtonV51.Location = New System.Drawing.Point(18, 107)
        Me.My栄養ケア計画PageButtonV51.Name = "My栄養ケア計画PageButtonV51"
        Me.My栄養ケア計画PageButtonV51.Size = New System.Drawing.Size(641, 42)
        Me.My栄養ケア計画PageButtonV51.TabIndex = 5
        Me.My栄養ケア計画PageButtonV51.TabStop = False
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = False
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = CType(0, Long)
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(621, 175)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(121, 20)
        Me.MyCombo職員情報1.TabIndex = 6
        Me.MyCombo職員情報1.Tag = "作成者_職員コード,varchar,50"
        '
        'date作成変更日
        '
        Me.date作成変更日._MyIsReadOnly = False
        Me.date作成変更日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date作成変更日._MyIsボタン表示 = True
        Me.date作成変更日._My日付 = New Date(CType(0, Long))
        Me.date作成変更日.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date作成変更日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date作成変更日.Location = New System.Drawing.Point(852, 176)
        Me.date作成変更日.Name = "date作成変更日"
        Me.date作成変更日.Size = New System.Drawing.Size(126, 19)
        Me.date作成変更日.TabIndex = 9
        Me.date作成変更日.Tag = "作成変更日,datetime"
        '
        'date入所日
        '
        Me.date入所日._MyIsReadOnly = False
        Me.date入所日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date入所日._MyIsボタン表示 = True
        Me.date入所日._My日付 = New Date(CType(0, Long))
        Me.date入所日.BackColor = System.Drawing.Color.White
        Me.date入所日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date入所日.Location = New System.Drawing.Point(852, 126)
        Me.date入所日.Name = "date入所日"
        Me.date入所日.Size = New System.Drawing.Size(126, 19)
        Me.date入所日.TabIndex = 7
        Me.date入所日.Tag = "入所日,datetime"
        '
        'date初回作成日
        '
        Me.date初回作成日._MyIsReadOnly = False
        Me.date初回作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date初回作成日._MyIsボタン表示 = True
        Me.date初回作成日._My日付 = New Date(CType(0, Long))
        Me.date初回作成日.BackColor = System.Drawing.Color.White
        Me.date初回作成日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date初回作成日.Location = New System.Drawing.Point(852, 151)
        Me.date初回作成日.Name = "date初回作成日"
        Me.date初回作成日.Size = New System.Drawing.Size(126, 19)
        Me.date初回作成日.TabIndex = 8
        Me.date初回作成日.Tag = "初回作成日,datetime"
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.居宅サービス計画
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
        Me.My利用者パネル1.TabIndex = 25
        Me.My利用者パネル1.TabStop = False
        '
        'fサービス計画_栄養計画管理_計画書
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My栄養ケア計画PageButtonV51)
        Me.Controls.Add(Me.MyCombo職員情報1)
        Me.Controls.Add(Me.date作成変更日)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.date入所日)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.date初回作成日)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fサービス計画_栄養計画管理_計画書"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.pnl低栄養状態のリスク.ResumeLayout(False)
        Me.pnl低栄養状態のリスク.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Pnl短期目標.ResumeLayout(False)
        Me.Pnl短期目標.PerformLayout()
        Me.Tbl_栄養ケア.ResumeLayout(False)
        Me.Tbl_栄養ケア.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents date入所日 As MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents date作成変更日 As MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents date初回作成日 As MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton4 As MyRadioButton
    Friend WithEvents RadioButton5 As MyRadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioButton6 As MyRadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TransTextbox1 As System.Windows.Forms.TextBox
    Friend WithEvents TransTextbox2 As System.Windows.Forms.TextBox
    Friend WithEvents TransTextbox3 As System.Windows.Forms.TextBox
    Friend WithEvents TransTextbox4 As System.Windows.Forms.TextBox
    Friend WithEvents btn下移動 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents btn上移動 As System.Windows.Forms.Button
    Friend WithEvents btn行追加 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents pnl低栄養状態のリスク As System.Windows.Forms.Panel
    Friend WithEvents MyCombo職員情報1 As MyCombo職員情報
    Friend WithEvents My栄養ケア計画PageButtonV51 As My栄養ケア計画PageButtonV5
    Friend WithEvents Pnl短期目標 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Tbl_栄養ケア As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents My栄養ケア計画_計画書_パネルV53 As My栄養ケア計画_計画書_パネルV5
    Friend WithEvents My栄養ケア計画_計画書_パネルV52 As My栄養ケア計画_計画書_パネルV5
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents My栄養ケア計画_計画書_パネルV51 As My栄養ケア計画_計画書_パネルV5
End Class
