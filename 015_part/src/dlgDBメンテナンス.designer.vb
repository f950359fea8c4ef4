Partial Class dlgDBメンテナンス
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn行複写 = New System.Windows.Forms.Button()
        Me.btn検索 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLimitレコード数 = New System.Windows.Forms.TextBox()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.view検索条件 = New System.Windows.Forms.DataGridView()
        Me.cmbデータベース名 = New System.Windows.Forms.ComboBox()
        Me.lblコンピュータ名 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbテーブル名 = New System.Windows.Forms.ComboBox()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.view結果表示 = New System.Windows.Forms.DataGridView()
        Me.txtSQL文 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnUpdate文の組立て = New System.Windows.Forms.Button()
        Me.btnSQL文の実行 = New System.Windows.Forms.Button()
        Me.btnDelete文の組立て = New System.Windows.Forms.Button()
        Me.btnSelect文の組立て = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnデタッチDB = New System.Windows.Forms.Button()
        Me.btnアタッチDB = New System.Windows.Forms.Button()
        Me.cmbデタッチ専用データベース一覧 = New System.Windows.Forms.ComboBox()
        Me.btnSelectCount文 = New System.Windows.Forms.Button()
        Me.btnSelectMax文 = New System.Windows.Forms.Button()
        Me.btnSelectMin文 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnデータベースの削除 = New System.Windows.Forms.Button()
        Me.chk有効にする = New System.Windows.Forms.CheckBox()
        Me.menu検索Viewでの右クリックメニュー = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.条件_Equal = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_Equal_FK_利用者 = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_Equal_FK_事業所 = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_Equal_メインキー = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_Between = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_Between日付 = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_Equal日付 = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_IsNull = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_IsNotNuLL = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_Like = New System.Windows.Forms.ToolStripMenuItem()
        Me.条件_In = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.値をコピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.結果ビューから値を取得 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.検索条件を全てクリア = New System.Windows.Forms.ToolStripMenuItem()
        Me.個別の検索条件をクリア = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.選択フィールドを非表示にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択フィールドを表示するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu結果Viewでの右クリックメニュー = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.検索条件に指定する否定条件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.検索条件に指定するあいまいToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnDBカラムメンテナンス = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.行を削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.view検索条件, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.view結果表示, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.menu検索Viewでの右クリックメニュー.SuspendLayout()
        Me.menu結果Viewでの右クリックメニュー.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.35667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.643329!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(219, 609)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(865, 36)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btn行複写)
        Me.Panel2.Controls.Add(Me.btn検索)
        Me.Panel2.Controls.Add(Me.btn削除)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtLimitレコード数)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(769, 30)
        Me.Panel2.TabIndex = 3
        '
        'btn行複写
        '
        Me.btn行複写.Location = New System.Drawing.Point(681, 4)
        Me.btn行複写.Name = "btn行複写"
        Me.btn行複写.Size = New System.Drawing.Size(75, 23)
        Me.btn行複写.TabIndex = 17
        Me.btn行複写.Text = "行複写"
        Me.btn行複写.UseVisualStyleBackColor = True
        '
        'btn検索
        '
        Me.btn検索.Location = New System.Drawing.Point(3, 3)
        Me.btn検索.Name = "btn検索"
        Me.btn検索.Size = New System.Drawing.Size(75, 23)
        Me.btn検索.TabIndex = 7
        Me.btn検索.Text = "検索"
        Me.btn検索.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(575, 4)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(75, 23)
        Me.btn削除.TabIndex = 8
        Me.btn削除.Text = "行削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblMsg)
        Me.Panel1.Location = New System.Drawing.Point(167, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(386, 23)
        Me.Panel1.TabIndex = 10
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Location = New System.Drawing.Point(3, 5)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblMsg.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(125, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 12)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "行まで"
        '
        'txtLimitレコード数
        '
        Me.txtLimitレコード数.Location = New System.Drawing.Point(82, 5)
        Me.txtLimitレコード数.Name = "txtLimitレコード数"
        Me.txtLimitレコード数.Size = New System.Drawing.Size(37, 19)
        Me.txtLimitレコード数.TabIndex = 16
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(789, 7)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "閉じる"
        '
        'view検索条件
        '
        Me.view検索条件.AllowUserToOrderColumns = True
        Me.view検索条件.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.view検索条件.DefaultCellStyle = DataGridViewCellStyle1
        Me.view検索条件.Dock = System.Windows.Forms.DockStyle.Fill
        Me.view検索条件.Location = New System.Drawing.Point(0, 0)
        Me.view検索条件.Name = "view検索条件"
        Me.view検索条件.RowTemplate.Height = 21
        Me.view検索条件.Size = New System.Drawing.Size(956, 158)
        Me.view検索条件.TabIndex = 1
        '
        'cmbデータベース名
        '
        Me.cmbデータベース名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbデータベース名.FormattingEnabled = True
        Me.cmbデータベース名.Location = New System.Drawing.Point(155, 11)
        Me.cmbデータベース名.Name = "cmbデータベース名"
        Me.cmbデータベース名.Size = New System.Drawing.Size(262, 20)
        Me.cmbデータベース名.TabIndex = 2
        '
        'lblコンピュータ名
        '
        Me.lblコンピュータ名.AutoSize = True
        Me.lblコンピュータ名.Location = New System.Drawing.Point(18, 14)
        Me.lblコンピュータ名.Name = "lblコンピュータ名"
        Me.lblコンピュータ名.Size = New System.Drawing.Size(92, 12)
        Me.lblコンピュータ名.TabIndex = 3
        Me.lblコンピュータ名.Text = "データベース一覧："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(429, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "テーブル一覧："
        '
        'cmbテーブル名
        '
        Me.cmbテーブル名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbテーブル名.FormattingEnabled = True
        Me.cmbテーブル名.Location = New System.Drawing.Point(508, 11)
        Me.cmbテーブル名.Name = "cmbテーブル名"
        Me.cmbテーブル名.Size = New System.Drawing.Size(262, 20)
        Me.cmbテーブル名.TabIndex = 4
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(956, 377)
        Me.ToolStripContainer1.Location = New System.Drawing.Point(18, 201)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(956, 402)
        Me.ToolStripContainer1.TabIndex = 6
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.view検索条件)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.view結果表示)
        Me.SplitContainer1.Size = New System.Drawing.Size(956, 377)
        Me.SplitContainer1.SplitterDistance = 158
        Me.SplitContainer1.TabIndex = 0
        '
        'view結果表示
        '
        Me.view結果表示.AllowUserToOrderColumns = True
        Me.view結果表示.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.view結果表示.DefaultCellStyle = DataGridViewCellStyle4
        Me.view結果表示.Dock = System.Windows.Forms.DockStyle.Fill
        Me.view結果表示.Location = New System.Drawing.Point(0, 0)
        Me.view結果表示.Name = "view結果表示"
        Me.view結果表示.RowTemplate.Height = 21
        Me.view結果表示.Size = New System.Drawing.Size(956, 215)
        Me.view結果表示.TabIndex = 2
        '
        'txtSQL文
        '
        Me.txtSQL文.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSQL文.Location = New System.Drawing.Point(116, 91)
        Me.txtSQL文.Multiline = True
        Me.txtSQL文.Name = "txtSQL文"
        Me.txtSQL文.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSQL文.Size = New System.Drawing.Size(532, 107)
        Me.txtSQL文.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "SQL文："
        '
        'btnUpdate文の組立て
        '
        Me.btnUpdate文の組立て.Location = New System.Drawing.Point(654, 103)
        Me.btnUpdate文の組立て.Name = "btnUpdate文の組立て"
        Me.btnUpdate文の組立て.Size = New System.Drawing.Size(116, 23)
        Me.btnUpdate文の組立て.TabIndex = 13
        Me.btnUpdate文の組立て.Text = "Update文の組立て"
        Me.btnUpdate文の組立て.UseVisualStyleBackColor = True
        '
        'btnSQL文の実行
        '
        Me.btnSQL文の実行.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSQL文の実行.ForeColor = System.Drawing.Color.Maroon
        Me.btnSQL文の実行.Location = New System.Drawing.Point(654, 161)
        Me.btnSQL文の実行.Name = "btnSQL文の実行"
        Me.btnSQL文の実行.Size = New System.Drawing.Size(116, 35)
        Me.btnSQL文の実行.TabIndex = 14
        Me.btnSQL文の実行.Text = "SQL文の実行"
        Me.btnSQL文の実行.UseVisualStyleBackColor = True
        '
        'btnDelete文の組立て
        '
        Me.btnDelete文の組立て.Location = New System.Drawing.Point(654, 132)
        Me.btnDelete文の組立て.Name = "btnDelete文の組立て"
        Me.btnDelete文の組立て.Size = New System.Drawing.Size(116, 23)
        Me.btnDelete文の組立て.TabIndex = 17
        Me.btnDelete文の組立て.Text = "Delete文の組立て"
        Me.btnDelete文の組立て.UseVisualStyleBackColor = True
        '
        'btnSelect文の組立て
        '
        Me.btnSelect文の組立て.Location = New System.Drawing.Point(20, 108)
        Me.btnSelect文の組立て.Name = "btnSelect文の組立て"
        Me.btnSelect文の組立て.Size = New System.Drawing.Size(90, 22)
        Me.btnSelect文の組立て.TabIndex = 18
        Me.btnSelect文の組立て.Text = "Select文"
        Me.btnSelect文の組立て.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnデタッチDB
        '
        Me.btnデタッチDB.Location = New System.Drawing.Point(11, 15)
        Me.btnデタッチDB.Name = "btnデタッチDB"
        Me.btnデタッチDB.Size = New System.Drawing.Size(72, 23)
        Me.btnデタッチDB.TabIndex = 19
        Me.btnデタッチDB.Text = "デタッチDB"
        Me.btnデタッチDB.UseVisualStyleBackColor = True
        '
        'btnアタッチDB
        '
        Me.btnアタッチDB.Location = New System.Drawing.Point(333, 15)
        Me.btnアタッチDB.Name = "btnアタッチDB"
        Me.btnアタッチDB.Size = New System.Drawing.Size(72, 23)
        Me.btnアタッチDB.TabIndex = 20
        Me.btnアタッチDB.Text = "アタッチDB"
        Me.btnアタッチDB.UseVisualStyleBackColor = True
        '
        'cmbデタッチ専用データベース一覧
        '
        Me.cmbデタッチ専用データベース一覧.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbデタッチ専用データベース一覧.FormattingEnabled = True
        Me.cmbデタッチ専用データベース一覧.Location = New System.Drawing.Point(89, 16)
        Me.cmbデタッチ専用データベース一覧.Name = "cmbデタッチ専用データベース一覧"
        Me.cmbデタッチ専用データベース一覧.Size = New System.Drawing.Size(238, 20)
        Me.cmbデタッチ専用データベース一覧.TabIndex = 22
        '
        'btnSelectCount文
        '
        Me.btnSelectCount文.Location = New System.Drawing.Point(20, 131)
        Me.btnSelectCount文.Name = "btnSelectCount文"
        Me.btnSelectCount文.Size = New System.Drawing.Size(90, 22)
        Me.btnSelectCount文.TabIndex = 23
        Me.btnSelectCount文.Text = "Count(*)文"
        Me.btnSelectCount文.UseVisualStyleBackColor = True
        '
        'btnSelectMax文
        '
        Me.btnSelectMax文.Location = New System.Drawing.Point(20, 154)
        Me.btnSelectMax文.Name = "btnSelectMax文"
        Me.btnSelectMax文.Size = New System.Drawing.Size(90, 22)
        Me.btnSelectMax文.TabIndex = 24
        Me.btnSelectMax文.Text = "MAX()文"
        Me.btnSelectMax文.UseVisualStyleBackColor = True
        '
        'btnSelectMin文
        '
        Me.btnSelectMin文.Location = New System.Drawing.Point(20, 177)
        Me.btnSelectMin文.Name = "btnSelectMin文"
        Me.btnSelectMin文.Size = New System.Drawing.Size(90, 22)
        Me.btnSelectMin文.TabIndex = 25
        Me.btnSelectMin文.Text = "Min()文"
        Me.btnSelectMin文.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnデータベースの削除)
        Me.GroupBox1.Controls.Add(Me.cmbデタッチ専用データベース一覧)
        Me.GroupBox1.Controls.Add(Me.btnデタッチDB)
        Me.GroupBox1.Controls.Add(Me.btnアタッチDB)
        Me.GroupBox1.Location = New System.Drawing.Point(155, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(615, 49)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'btnデータベースの削除
        '
        Me.btnデータベースの削除.Location = New System.Drawing.Point(486, 14)
        Me.btnデータベースの削除.Name = "btnデータベースの削除"
        Me.btnデータベースの削除.Size = New System.Drawing.Size(123, 23)
        Me.btnデータベースの削除.TabIndex = 23
        Me.btnデータベースの削除.Text = "データベースの削除"
        Me.btnデータベースの削除.UseVisualStyleBackColor = True
        '
        'chk有効にする
        '
        Me.chk有効にする.AutoSize = True
        Me.chk有効にする.Location = New System.Drawing.Point(73, 55)
        Me.chk有効にする.Name = "chk有効にする"
        Me.chk有効にする.Size = New System.Drawing.Size(76, 16)
        Me.chk有効にする.TabIndex = 27
        Me.chk有効にする.Text = "有効にする"
        Me.chk有効にする.UseVisualStyleBackColor = True
        '
        'menu検索Viewでの右クリックメニュー
        '
        Me.menu検索Viewでの右クリックメニュー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.条件_Equal, Me.条件_Equal_FK_利用者, Me.条件_Equal_FK_事業所, Me.条件_Equal_メインキー, Me.条件_Between, Me.条件_Between日付, Me.条件_Equal日付, Me.条件_IsNull, Me.条件_IsNotNuLL, Me.条件_Like, Me.条件_In, Me.ToolStripSeparator1, Me.値をコピー, Me.結果ビューから値を取得, Me.ToolStripSeparator2, Me.検索条件を全てクリア, Me.個別の検索条件をクリア, Me.ToolStripSeparator3, Me.選択フィールドを非表示にするToolStripMenuItem, Me.選択フィールドを表示するToolStripMenuItem})
        Me.menu検索Viewでの右クリックメニュー.Name = "ContextMenuStrip1"
        Me.menu検索Viewでの右クリックメニュー.Size = New System.Drawing.Size(396, 396)
        Me.menu検索Viewでの右クリックメニュー.Text = "デフォルトパターン"
        '
        '条件_Equal
        '
        Me.条件_Equal.Name = "条件_Equal"
        Me.条件_Equal.Size = New System.Drawing.Size(395, 22)
        Me.条件_Equal.Text = "= ''"
        '
        '条件_Equal_FK_利用者
        '
        Me.条件_Equal_FK_利用者.Name = "条件_Equal_FK_利用者"
        Me.条件_Equal_FK_利用者.Size = New System.Drawing.Size(395, 22)
        Me.条件_Equal_FK_利用者.Text = "='KY000001'"
        '
        '条件_Equal_FK_事業所
        '
        Me.条件_Equal_FK_事業所.Name = "条件_Equal_FK_事業所"
        Me.条件_Equal_FK_事業所.Size = New System.Drawing.Size(395, 22)
        Me.条件_Equal_FK_事業所.Text = "='0000000000_0'"
        '
        '条件_Equal_メインキー
        '
        Me.条件_Equal_メインキー.Name = "条件_Equal_メインキー"
        Me.条件_Equal_メインキー.Size = New System.Drawing.Size(395, 22)
        Me.条件_Equal_メインキー.Text = "='KY000001_201301_0'"
        '
        '条件_Between
        '
        Me.条件_Between.Name = "条件_Between"
        Me.条件_Between.Size = New System.Drawing.Size(395, 22)
        Me.条件_Between.Text = "between '' And ''"
        '
        '条件_Between日付
        '
        Me.条件_Between日付.Name = "条件_Between日付"
        Me.条件_Between日付.Size = New System.Drawing.Size(395, 22)
        Me.条件_Between日付.Text = "Between '2013-01-01 0:00' And '2013-01-31 23:59:59' "
        '
        '条件_Equal日付
        '
        Me.条件_Equal日付.Name = "条件_Equal日付"
        Me.条件_Equal日付.Size = New System.Drawing.Size(395, 22)
        Me.条件_Equal日付.Text = "='2013-01-01'"
        '
        '条件_IsNull
        '
        Me.条件_IsNull.Name = "条件_IsNull"
        Me.条件_IsNull.Size = New System.Drawing.Size(395, 22)
        Me.条件_IsNull.Text = "Is Null"
        '
        '条件_IsNotNuLL
        '
        Me.条件_IsNotNuLL.Name = "条件_IsNotNuLL"
        Me.条件_IsNotNuLL.Size = New System.Drawing.Size(395, 22)
        Me.条件_IsNotNuLL.Text = "Is Not Null"
        '
        '条件_Like
        '
        Me.条件_Like.Name = "条件_Like"
        Me.条件_Like.Size = New System.Drawing.Size(395, 22)
        Me.条件_Like.Text = "Like '%%'"
        '
        '条件_In
        '
        Me.条件_In.Name = "条件_In"
        Me.条件_In.Size = New System.Drawing.Size(395, 22)
        Me.条件_In.Text = "In ('', '')"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(392, 6)
        '
        '値をコピー
        '
        Me.値をコピー.Name = "値をコピー"
        Me.値をコピー.Size = New System.Drawing.Size(395, 22)
        Me.値をコピー.Text = "クリップボードから値を取得"
        '
        '結果ビューから値を取得
        '
        Me.結果ビューから値を取得.Name = "結果ビューから値を取得"
        Me.結果ビューから値を取得.Size = New System.Drawing.Size(395, 22)
        Me.結果ビューから値を取得.Text = "結果ビューから値を取得"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(392, 6)
        '
        '検索条件を全てクリア
        '
        Me.検索条件を全てクリア.Name = "検索条件を全てクリア"
        Me.検索条件を全てクリア.Size = New System.Drawing.Size(395, 22)
        Me.検索条件を全てクリア.Text = "保存済みの検索条件を全てクリア"
        '
        '個別の検索条件をクリア
        '
        Me.個別の検索条件をクリア.Name = "個別の検索条件をクリア"
        Me.個別の検索条件をクリア.Size = New System.Drawing.Size(395, 22)
        Me.個別の検索条件をクリア.Text = "フィールドごとの検索条件をクリア"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(392, 6)
        '
        '選択フィールドを非表示にするToolStripMenuItem
        '
        Me.選択フィールドを非表示にするToolStripMenuItem.Name = "選択フィールドを非表示にするToolStripMenuItem"
        Me.選択フィールドを非表示にするToolStripMenuItem.Size = New System.Drawing.Size(395, 22)
        Me.選択フィールドを非表示にするToolStripMenuItem.Text = "選択フィールドを非表示にする"
        '
        '選択フィールドを表示するToolStripMenuItem
        '
        Me.選択フィールドを表示するToolStripMenuItem.Name = "選択フィールドを表示するToolStripMenuItem"
        Me.選択フィールドを表示するToolStripMenuItem.Size = New System.Drawing.Size(395, 22)
        Me.選択フィールドを表示するToolStripMenuItem.Text = "選択フィールドを表示する"
        '
        'menu結果Viewでの右クリックメニュー
        '
        Me.menu結果Viewでの右クリックメニュー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.検索条件に指定する否定条件ToolStripMenuItem, Me.検索条件に指定するあいまいToolStripMenuItem, Me.ToolStripSeparator4, Me.コピーToolStripMenuItem, Me.行を削除ToolStripMenuItem})
        Me.menu結果Viewでの右クリックメニュー.Name = "ContextMenuStrip1"
        Me.menu結果Viewでの右クリックメニュー.Size = New System.Drawing.Size(257, 120)
        Me.menu結果Viewでの右クリックメニュー.Text = "デフォルトパターン"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItem1.Text = "検索条件に指定する【完全一致】"
        '
        '検索条件に指定する否定条件ToolStripMenuItem
        '
        Me.検索条件に指定する否定条件ToolStripMenuItem.Name = "検索条件に指定する否定条件ToolStripMenuItem"
        Me.検索条件に指定する否定条件ToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.検索条件に指定する否定条件ToolStripMenuItem.Text = "検索条件に指定する【否定】"
        '
        '検索条件に指定するあいまいToolStripMenuItem
        '
        Me.検索条件に指定するあいまいToolStripMenuItem.Name = "検索条件に指定するあいまいToolStripMenuItem"
        Me.検索条件に指定するあいまいToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.検索条件に指定するあいまいToolStripMenuItem.Text = "検索条件に指定する【あいまい】"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(253, 6)
        '
        'コピーToolStripMenuItem
        '
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        Me.コピーToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.コピーToolStripMenuItem.Text = "コピー"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Location = New System.Drawing.Point(897, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(271, 189)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "主なテーブルを検索"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.Button10)
        Me.Panel3.Controls.Add(Me.Button8)
        Me.Panel3.Controls.Add(Me.Button9)
        Me.Panel3.Controls.Add(Me.Button7)
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(265, 171)
        Me.Panel3.TabIndex = 0
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(132, 7)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(116, 23)
        Me.Button10.TabIndex = 26
        Me.Button10.Text = "サービス事業所情報"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.Green
        Me.Button8.Location = New System.Drawing.Point(132, 123)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(116, 23)
        Me.Button8.TabIndex = 25
        Me.Button8.Text = "提供票データ"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(132, 65)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(116, 23)
        Me.Button9.TabIndex = 24
        Me.Button9.Text = "売掛入金データ"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(10, 123)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(116, 23)
        Me.Button7.TabIndex = 23
        Me.Button7.Text = "居住サービス割当て"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(10, 65)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(116, 23)
        Me.Button6.TabIndex = 19
        Me.Button6.Text = "日常業務"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(10, 94)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(116, 23)
        Me.Button5.TabIndex = 18
        Me.Button5.Text = "実績管理"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "利用者情報"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(132, 94)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(116, 23)
        Me.Button4.TabIndex = 17
        Me.Button4.Text = "入居期間管理"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(10, 36)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(116, 23)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "予定管理"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(132, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(116, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "サービス計画管理"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnDBカラムメンテナンス
        '
        Me.btnDBカラムメンテナンス.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDBカラムメンテナンス.ForeColor = System.Drawing.Color.Firebrick
        Me.btnDBカラムメンテナンス.Location = New System.Drawing.Point(776, 11)
        Me.btnDBカラムメンテナンス.Name = "btnDBカラムメンテナンス"
        Me.btnDBカラムメンテナンス.Size = New System.Drawing.Size(116, 20)
        Me.btnDBカラムメンテナンス.TabIndex = 29
        Me.btnDBカラムメンテナンス.Text = "DBカラム・メンテナンス"
        Me.btnDBカラムメンテナンス.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button11, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(18, 612)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(142, 33)
        Me.TableLayoutPanel2.TabIndex = 31
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(3, 3)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(131, 23)
        Me.Button11.TabIndex = 29
        Me.Button11.Text = "起動時のフォルダを表示"
        Me.Button11.UseVisualStyleBackColor = True
        '
        '行を削除ToolStripMenuItem
        '
        Me.行を削除ToolStripMenuItem.Name = "行を削除ToolStripMenuItem"
        Me.行を削除ToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.行を削除ToolStripMenuItem.Text = "行を削除"
        '
        'dlgDBメンテナンス
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1090, 656)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.btnDBカラムメンテナンス)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.chk有効にする)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSelectMin文)
        Me.Controls.Add(Me.btnSelectMax文)
        Me.Controls.Add(Me.btnSelectCount文)
        Me.Controls.Add(Me.btnSelect文の組立て)
        Me.Controls.Add(Me.btnDelete文の組立て)
        Me.Controls.Add(Me.btnSQL文の実行)
        Me.Controls.Add(Me.btnUpdate文の組立て)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSQL文)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbテーブル名)
        Me.Controls.Add(Me.lblコンピュータ名)
        Me.Controls.Add(Me.cmbデータベース名)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "dlgDBメンテナンス"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DBメンテナンス"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.view検索条件, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.view結果表示, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.menu検索Viewでの右クリックメニュー.ResumeLayout(False)
        Me.menu結果Viewでの右クリックメニュー.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
