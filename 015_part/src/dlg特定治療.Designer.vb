<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg特定治療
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlg特定治療))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnクリア = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.btn確定 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cmb特定治療 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl合計_摘要行数 = New System.Windows.Forms.Label()
        Me.lbl合計件数 = New System.Windows.Forms.Label()
        Me.lbl合計_単位数回数_公費分 = New System.Windows.Forms.Label()
        Me.lbl合計_単位数回数 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.zBase入所 = New System.Windows.Forms.Panel()
        Me.lbl摘要情報 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.date算定日 = New 施設版.MyCalendar()
        Me.num算定回数 = New 施設版.MyNumeric()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbl利用者負担額 = New System.Windows.Forms.Label()
        Me.zBase入退所情報 = New System.Windows.Forms.Panel()
        Me.lbl摘要行数 = New System.Windows.Forms.Label()
        Me.lst特定治療情報 = New 施設版.MyGradSelectList()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.zBase入所.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase入退所情報.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(348, 652)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 106
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "完了"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "算定日"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(305, 12)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "01　　リハビリテーション　　　　　　　　　　　　100　　　　　　　　100"
        Me.Label3.Visible = False
        '
        'btnクリア
        '
        Me.btnクリア.Location = New System.Drawing.Point(305, 458)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(64, 22)
        Me.btnクリア.TabIndex = 8
        Me.btnクリア.Tag = "クリア"
        Me.btnクリア.Text = "クリア"
        Me.btnクリア.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(291, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "公費点数"
        '
        'btn行削除
        '
        Me.btn行削除.Location = New System.Drawing.Point(233, 458)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(64, 22)
        Me.btn行削除.TabIndex = 7
        Me.btn行削除.Tag = "行削除"
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'btn確定
        '
        Me.btn確定.Location = New System.Drawing.Point(158, 458)
        Me.btn確定.Name = "btn確定"
        Me.btn確定.Size = New System.Drawing.Size(64, 22)
        Me.btn確定.TabIndex = 6
        Me.btn確定.Tag = "確定"
        Me.btn確定.Text = "確定"
        Me.btn確定.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 90
        Me.Label11.Text = "日付"
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(85, 458)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(64, 22)
        Me.btn新規.TabIndex = 5
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(871, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(59, 19)
        Me.PictureBox2.TabIndex = 86
        Me.PictureBox2.TabStop = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(7, 185)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(29, 12)
        Me.Label81.TabIndex = 86
        Me.Label81.Text = "点数"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(347, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 12)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "利用者負担額："
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(197, 6)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 12)
        Me.Label67.TabIndex = 43
        Me.Label67.Text = "点数"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(7, 10)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(77, 12)
        Me.Label70.TabIndex = 78
        Me.Label70.Text = "特定治療項目"
        '
        'cmb特定治療
        '
        Me.cmb特定治療.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb特定治療.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb特定治療.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb特定治療.FormattingEnabled = True
        Me.cmb特定治療.Location = New System.Drawing.Point(85, 6)
        Me.cmb特定治療.Name = "cmb特定治療"
        Me.cmb特定治療.Size = New System.Drawing.Size(194, 21)
        Me.cmb特定治療.TabIndex = 1
        Me.cmb特定治療.Tag = "特定治療_番号"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(36, 5)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "特定治療項目"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl合計_摘要行数)
        Me.Panel1.Controls.Add(Me.lbl合計件数)
        Me.Panel1.Controls.Add(Me.lbl合計_単位数回数_公費分)
        Me.Panel1.Controls.Add(Me.lbl合計_単位数回数)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(12, 134)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(482, 24)
        Me.Panel1.TabIndex = 111
        '
        'lbl合計_摘要行数
        '
        Me.lbl合計_摘要行数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計_摘要行数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_摘要行数.Location = New System.Drawing.Point(431, 2)
        Me.lbl合計_摘要行数.Name = "lbl合計_摘要行数"
        Me.lbl合計_摘要行数.Size = New System.Drawing.Size(75, 13)
        Me.lbl合計_摘要行数.TabIndex = 92
        Me.lbl合計_摘要行数.Text = "0"
        Me.lbl合計_摘要行数.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl合計件数
        '
        Me.lbl合計件数.AutoSize = True
        Me.lbl合計件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計件数.Location = New System.Drawing.Point(4, 5)
        Me.lbl合計件数.Name = "lbl合計件数"
        Me.lbl合計件数.Size = New System.Drawing.Size(49, 12)
        Me.lbl合計件数.TabIndex = 91
        Me.lbl合計件数.Text = "全 99 件"
        '
        'lbl合計_単位数回数_公費分
        '
        Me.lbl合計_単位数回数_公費分.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計_単位数回数_公費分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_単位数回数_公費分.Location = New System.Drawing.Point(291, 5)
        Me.lbl合計_単位数回数_公費分.Name = "lbl合計_単位数回数_公費分"
        Me.lbl合計_単位数回数_公費分.Size = New System.Drawing.Size(88, 13)
        Me.lbl合計_単位数回数_公費分.TabIndex = 90
        Me.lbl合計_単位数回数_公費分.Text = "0"
        Me.lbl合計_単位数回数_公費分.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl合計_単位数回数
        '
        Me.lbl合計_単位数回数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計_単位数回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_単位数回数.Location = New System.Drawing.Point(197, 5)
        Me.lbl合計_単位数回数.Name = "lbl合計_単位数回数"
        Me.lbl合計_単位数回数.Size = New System.Drawing.Size(88, 13)
        Me.lbl合計_単位数回数.TabIndex = 89
        Me.lbl合計_単位数回数.Text = "500"
        Me.lbl合計_単位数回数.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(132, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 12)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "合計："
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(69, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(425, 13)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "12.生活保護　平成24年09月01日～平成24年09月30日　本人負担額：15,000円"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(13, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "公費情報："
        '
        'zBase入所
        '
        Me.zBase入所.Controls.Add(Me.lbl摘要情報)
        Me.zBase入所.Controls.Add(Me.TextBox1)
        Me.zBase入所.Controls.Add(Me.Label2)
        Me.zBase入所.Controls.Add(Me.date算定日)
        Me.zBase入所.Controls.Add(Me.Label7)
        Me.zBase入所.Controls.Add(Me.btnクリア)
        Me.zBase入所.Controls.Add(Me.num算定回数)
        Me.zBase入所.Controls.Add(Me.btn行削除)
        Me.zBase入所.Controls.Add(Me.btn確定)
        Me.zBase入所.Controls.Add(Me.btn新規)
        Me.zBase入所.Controls.Add(Me.cmb特定治療)
        Me.zBase入所.Controls.Add(Me.Label70)
        Me.zBase入所.Controls.Add(Me.Label81)
        Me.zBase入所.Location = New System.Drawing.Point(12, 156)
        Me.zBase入所.Name = "zBase入所"
        Me.zBase入所.Size = New System.Drawing.Size(482, 481)
        Me.zBase入所.TabIndex = 107
        '
        'lbl摘要情報
        '
        Me.lbl摘要情報.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl摘要情報.Location = New System.Drawing.Point(158, 187)
        Me.lbl摘要情報.Name = "lbl摘要情報"
        Me.lbl摘要情報.Size = New System.Drawing.Size(319, 14)
        Me.lbl摘要情報.TabIndex = 125
        Me.lbl摘要情報.Text = "(所定疾患施設療養費・緊急時治療管理でXX行)"
        Me.lbl摘要情報.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(85, 205)
        Me.TextBox1.MaxLength = 1280
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(392, 247)
        Me.TextBox1.TabIndex = 115
        Me.TextBox1.Tag = "摘要"
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 205)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "摘要"
        '
        'date算定日
        '
        Me.date算定日._MyIsExtraデータ表示 = False
        Me.date算定日._MyIsクローズボタン = False
        Me.date算定日._MyIs前月_前年ボタン表示 = True
        Me.date算定日._MyIs日付複数選択可 = False
        Me.date算定日._MyIs月固定 = True
        Me.date算定日._MyIs月移動時にクリックイベントを発生させる = False
        Me.date算定日._MyIs次月_翌年ボタン表示 = True
        Me.date算定日._Myデフォルト年月 = New Date(2013, 2, 26, 0, 0, 0, 0)
        Me.date算定日._Myデフォルト日付 = 0
        Me.date算定日._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.date算定日._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.date算定日._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.date算定日._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.date算定日._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.date算定日._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.date算定日._My当日_文字色 = System.Drawing.Color.White
        Me.date算定日._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.date算定日._My文字フォント = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.date算定日._My無効_右下枠色 = System.Drawing.Color.White
        Me.date算定日._My無効_左上枠色 = System.Drawing.Color.White
        Me.date算定日._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.date算定日._My無効_表面色 = System.Drawing.Color.White
        Me.date算定日._My無効日付リスト = Nothing
        Me.date算定日._My通常_右下枠色 = System.Drawing.Color.White
        Me.date算定日._My通常_左上枠色 = System.Drawing.Color.White
        Me.date算定日._My通常_文字色 = System.Drawing.Color.Black
        Me.date算定日._My通常_表面色 = System.Drawing.Color.White
        Me.date算定日._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.date算定日._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.date算定日._My選択中_文字色 = System.Drawing.Color.White
        Me.date算定日._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.date算定日._My選択日リスト = New Boolean() {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.date算定日.Is選択済みの日付の再クリックを無視 = False
        Me.date算定日.Location = New System.Drawing.Point(85, 39)
        Me.date算定日.Name = "date算定日"
        Me.date算定日.Size = New System.Drawing.Size(143, 136)
        Me.date算定日.TabIndex = 102
        Me.date算定日.Tag = "算定日"
        '
        'num算定回数
        '
        Me.num算定回数._MyToolTip = ""
        Me.num算定回数.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.num算定回数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num算定回数.Isピリオドを許可する = True
        Me.num算定回数.Isマイナスを許可する = True
        Me.num算定回数.Location = New System.Drawing.Point(85, 180)
        Me.num算定回数.Name = "num算定回数"
        Me.num算定回数.Size = New System.Drawing.Size(45, 19)
        Me.num算定回数.TabIndex = 3
        Me.num算定回数.Tag = "単位数または点数"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(1, 2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(873, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'lbl利用者負担額
        '
        Me.lbl利用者負担額.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl利用者負担額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者負担額.Location = New System.Drawing.Point(431, 27)
        Me.lbl利用者負担額.Name = "lbl利用者負担額"
        Me.lbl利用者負担額.Size = New System.Drawing.Size(63, 13)
        Me.lbl利用者負担額.TabIndex = 113
        Me.lbl利用者負担額.Text = "99,999円"
        Me.lbl利用者負担額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zBase入退所情報
        '
        Me.zBase入退所情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase入退所情報.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase入退所情報.Controls.Add(Me.lbl摘要行数)
        Me.zBase入退所情報.Controls.Add(Me.Label11)
        Me.zBase入退所情報.Controls.Add(Me.Label3)
        Me.zBase入退所情報.Controls.Add(Me.Label1)
        Me.zBase入退所情報.Controls.Add(Me.PictureBox2)
        Me.zBase入退所情報.Controls.Add(Me.Label67)
        Me.zBase入退所情報.Controls.Add(Me.lst特定治療情報)
        Me.zBase入退所情報.Controls.Add(Me.Label61)
        Me.zBase入退所情報.Controls.Add(Me.PictureBox5)
        Me.zBase入退所情報.Location = New System.Drawing.Point(12, 41)
        Me.zBase入退所情報.Name = "zBase入退所情報"
        Me.zBase入退所情報.Size = New System.Drawing.Size(482, 94)
        Me.zBase入退所情報.TabIndex = 110
        '
        'lbl摘要行数
        '
        Me.lbl摘要行数.AutoSize = True
        Me.lbl摘要行数.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl摘要行数.Location = New System.Drawing.Point(408, 5)
        Me.lbl摘要行数.Name = "lbl摘要行数"
        Me.lbl摘要行数.Size = New System.Drawing.Size(53, 12)
        Me.lbl摘要行数.TabIndex = 91
        Me.lbl摘要行数.Text = "摘要行数"
        '
        'lst特定治療情報
        '
        Me.lst特定治療情報._Isスクロールバー非表示 = False
        Me.lst特定治療情報._Isマウスオーバー時の強制フォーカス禁止 = True
        Me.lst特定治療情報._MyIs有効_ホイール = False
        Me.lst特定治療情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst特定治療情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst特定治療情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst特定治療情報._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst特定治療情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst特定治療情報._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst特定治療情報._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst特定治療情報._My無効_表面色 = System.Drawing.Color.White
        Me.lst特定治療情報._My行の高さ = 17
        Me.lst特定治療情報._My行表示_無変化 = False
        Me.lst特定治療情報._My行間 = 0
        Me.lst特定治療情報._My行頭Index = -1
        Me.lst特定治療情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst特定治療情報._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst特定治療情報._My通常_文字色 = System.Drawing.Color.Black
        Me.lst特定治療情報._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst特定治療情報._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst特定治療情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst特定治療情報._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst特定治療情報._My選択中_文字色 = System.Drawing.Color.White
        Me.lst特定治療情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst特定治療情報.ListIndex = -1
        Me.lst特定治療情報.ListIndexWithNoEvent = -1
        Me.lst特定治療情報.Location = New System.Drawing.Point(1, 21)
        Me.lst特定治療情報.Name = "lst特定治療情報"
        Me.lst特定治療情報.Size = New System.Drawing.Size(479, 68)
        Me.lst特定治療情報.TabIndex = 40
        '
        'dlg特定治療
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(506, 691)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.zBase入所)
        Me.Controls.Add(Me.lbl利用者負担額)
        Me.Controls.Add(Me.zBase入退所情報)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg特定治療"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "特定治療の設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.zBase入所.ResumeLayout(False)
        Me.zBase入所.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase入退所情報.ResumeLayout(False)
        Me.zBase入退所情報.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnクリア As System.Windows.Forms.Button
    Friend WithEvents num算定回数 As 施設版.MyNumeric
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents btn確定 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cmb特定治療 As System.Windows.Forms.ComboBox
    Friend WithEvents lst特定治療情報 As 施設版.MyGradSelectList
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl合計_単位数回数_公費分 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_単位数回数 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents date算定日 As 施設版.MyCalendar
    Friend WithEvents zBase入所 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl利用者負担額 As System.Windows.Forms.Label
    Friend WithEvents zBase入退所情報 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl合計件数 As System.Windows.Forms.Label
    Friend WithEvents lbl摘要情報 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_摘要行数 As System.Windows.Forms.Label
    Friend WithEvents lbl摘要行数 As System.Windows.Forms.Label
End Class
