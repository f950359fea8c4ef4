<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_New予定管理_食事管理情報_一覧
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.grp検索条件 = New System.Windows.Forms.GroupBox()
        Me.zBase対象年月日 = New System.Windows.Forms.Panel()
        Me.date基準年月日 = New 施設版.MyDate()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb建物区分 = New System.Windows.Forms.ComboBox()
        Me.zBase担当者指定 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmb副食形態 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmb主食区分 = New System.Windows.Forms.ComboBox()
        Me.lbl担当者_支援事業者 = New System.Windows.Forms.Label()
        Me.cmb食種区分 = New System.Windows.Forms.ComboBox()
        Me.chkショート = New System.Windows.Forms.CheckBox()
        Me.chk入所 = New System.Windows.Forms.CheckBox()
        Me.chk通所 = New System.Windows.Forms.CheckBox()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.zBaseタイトル_単独食事別 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.zBaseタイトル_合計食事別 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.zBase食種別合計 = New System.Windows.Forms.Panel()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lbl日付別表示_全利用者_コメント = New System.Windows.Forms.Label()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.zBase基準年月 = New System.Windows.Forms.Panel()
        Me.zBase利用者 = New System.Windows.Forms.Panel()
        Me.lbl名_かな = New System.Windows.Forms.Label()
        Me.lbl姓_かな = New System.Windows.Forms.Label()
        Me.lbl名 = New System.Windows.Forms.Label()
        Me.lbl姓 = New System.Windows.Forms.Label()
        Me.zBase月合計 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.zLine仕切り線3 = New System.Windows.Forms.Panel()
        Me.zLine仕切り線2 = New System.Windows.Forms.Panel()
        Me.zLine仕切り線1 = New System.Windows.Forms.Panel()
        Me.My一覧SelectList1 = New 施設版.My一覧SelectList()
        Me.My日付表示パネル1 = New 施設版.My日付表示パネル()
        Me.My予定管理_食事管理情報PageButton1 = New 施設版.My予定管理_食事管理情報PageButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp検索条件.SuspendLayout()
        Me.zBase対象年月日.SuspendLayout()
        Me.zBase担当者指定.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.zBaseタイトル_単独食事別.SuspendLayout()
        Me.zBaseタイトル_合計食事別.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.zBase食種別合計.SuspendLayout()
        Me.zBase基準年月.SuspendLayout()
        Me.zBase利用者.SuspendLayout()
        Me.zBase月合計.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.施設版.My.Resources.Resources.背景_3_プラン
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 306
        Me.PictureBox1.TabStop = False
        '
        'grp検索条件
        '
        Me.grp検索条件.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp検索条件.Controls.Add(Me.zBase対象年月日)
        Me.grp検索条件.Controls.Add(Me.cmb建物区分)
        Me.grp検索条件.Controls.Add(Me.zBase担当者指定)
        Me.grp検索条件.Controls.Add(Me.chkショート)
        Me.grp検索条件.Controls.Add(Me.chk入所)
        Me.grp検索条件.Location = New System.Drawing.Point(26, 126)
        Me.grp検索条件.Name = "grp検索条件"
        Me.grp検索条件.Size = New System.Drawing.Size(949, 40)
        Me.grp検索条件.TabIndex = 361
        Me.grp検索条件.TabStop = False
        '
        'zBase対象年月日
        '
        Me.zBase対象年月日.Controls.Add(Me.date基準年月日)
        Me.zBase対象年月日.Controls.Add(Me.Label34)
        Me.zBase対象年月日.Location = New System.Drawing.Point(6, 9)
        Me.zBase対象年月日.Name = "zBase対象年月日"
        Me.zBase対象年月日.Size = New System.Drawing.Size(174, 26)
        Me.zBase対象年月日.TabIndex = 579
        '
        'date基準年月日
        '
        Me.date基準年月日._MyIsReadOnly = False
        Me.date基準年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date基準年月日._MyIsボタン表示 = True
        Me.date基準年月日._My日付 = New Date(CType(0, Long))
        Me.date基準年月日.BackColor = System.Drawing.Color.White
        Me.date基準年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date基準年月日.Location = New System.Drawing.Point(46, 3)
        Me.date基準年月日.Name = "date基準年月日"
        Me.date基準年月日.Size = New System.Drawing.Size(125, 19)
        Me.date基準年月日.TabIndex = 577
        Me.date基準年月日.Tag = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(4, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 576
        Me.Label34.Text = "対象日"
        '
        'cmb建物区分
        '
        Me.cmb建物区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb建物区分.FormattingEnabled = True
        Me.cmb建物区分.Location = New System.Drawing.Point(842, 13)
        Me.cmb建物区分.Name = "cmb建物区分"
        Me.cmb建物区分.Size = New System.Drawing.Size(96, 20)
        Me.cmb建物区分.TabIndex = 578
        Me.cmb建物区分.Tag = "担当者指定"
        '
        'zBase担当者指定
        '
        Me.zBase担当者指定.Controls.Add(Me.Label10)
        Me.zBase担当者指定.Controls.Add(Me.cmb副食形態)
        Me.zBase担当者指定.Controls.Add(Me.Label8)
        Me.zBase担当者指定.Controls.Add(Me.cmb主食区分)
        Me.zBase担当者指定.Controls.Add(Me.lbl担当者_支援事業者)
        Me.zBase担当者指定.Controls.Add(Me.cmb食種区分)
        Me.zBase担当者指定.Location = New System.Drawing.Point(181, 10)
        Me.zBase担当者指定.Name = "zBase担当者指定"
        Me.zBase担当者指定.Size = New System.Drawing.Size(475, 25)
        Me.zBase担当者指定.TabIndex = 370
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(344, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 373
        Me.Label10.Text = "副食形態"
        '
        'cmb副食形態
        '
        Me.cmb副食形態.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb副食形態.FormattingEnabled = True
        Me.cmb副食形態.Location = New System.Drawing.Point(397, 2)
        Me.cmb副食形態.Name = "cmb副食形態"
        Me.cmb副食形態.Size = New System.Drawing.Size(70, 20)
        Me.cmb副食形態.TabIndex = 372
        Me.cmb副食形態.Tag = "担当者指定"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(213, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 370
        Me.Label8.Text = "主食形態"
        '
        'cmb主食区分
        '
        Me.cmb主食区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb主食区分.FormattingEnabled = True
        Me.cmb主食区分.Location = New System.Drawing.Point(266, 2)
        Me.cmb主食区分.Name = "cmb主食区分"
        Me.cmb主食区分.Size = New System.Drawing.Size(69, 20)
        Me.cmb主食区分.TabIndex = 369
        Me.cmb主食区分.Tag = "担当者指定"
        '
        'lbl担当者_支援事業者
        '
        Me.lbl担当者_支援事業者.AutoSize = True
        Me.lbl担当者_支援事業者.Location = New System.Drawing.Point(1, 6)
        Me.lbl担当者_支援事業者.Name = "lbl担当者_支援事業者"
        Me.lbl担当者_支援事業者.Size = New System.Drawing.Size(53, 12)
        Me.lbl担当者_支援事業者.TabIndex = 285
        Me.lbl担当者_支援事業者.Text = "食種区分"
        '
        'cmb食種区分
        '
        Me.cmb食種区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb食種区分.FormattingEnabled = True
        Me.cmb食種区分.Location = New System.Drawing.Point(54, 2)
        Me.cmb食種区分.Name = "cmb食種区分"
        Me.cmb食種区分.Size = New System.Drawing.Size(153, 20)
        Me.cmb食種区分.TabIndex = 284
        Me.cmb食種区分.Tag = "担当者指定"
        '
        'chkショート
        '
        Me.chkショート.AutoSize = True
        Me.chkショート.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.chkショート.Location = New System.Drawing.Point(713, 15)
        Me.chkショート.Name = "chkショート"
        Me.chkショート.Size = New System.Drawing.Size(58, 16)
        Me.chkショート.TabIndex = 568
        Me.chkショート.Text = "ショート"
        Me.chkショート.UseVisualStyleBackColor = False
        '
        'chk入所
        '
        Me.chk入所.AutoSize = True
        Me.chk入所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.chk入所.Location = New System.Drawing.Point(774, 15)
        Me.chk入所.Name = "chk入所"
        Me.chk入所.Size = New System.Drawing.Size(48, 16)
        Me.chk入所.TabIndex = 569
        Me.chk入所.Text = "入所"
        Me.chk入所.UseVisualStyleBackColor = False
        '
        'chk通所
        '
        Me.chk通所.AutoSize = True
        Me.chk通所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.chk通所.Location = New System.Drawing.Point(3, 4)
        Me.chk通所.Name = "chk通所"
        Me.chk通所.Size = New System.Drawing.Size(92, 16)
        Me.chk通所.TabIndex = 567
        Me.chk通所.Text = "通所(非表示)"
        Me.chk通所.UseVisualStyleBackColor = False
        Me.chk通所.Visible = False
        '
        'lbl表示件数
        '
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(850, 2)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 283
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.zBaseタイトル_単独食事別)
        Me.Panel1.Controls.Add(Me.zBaseタイトル_合計食事別)
        Me.Panel1.Location = New System.Drawing.Point(26, 171)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 33)
        Me.Panel1.TabIndex = 377
        '
        'zBaseタイトル_単独食事別
        '
        Me.zBaseタイトル_単独食事別.Controls.Add(Me.Label5)
        Me.zBaseタイトル_単独食事別.Controls.Add(Me.Label4)
        Me.zBaseタイトル_単独食事別.Controls.Add(Me.Label15)
        Me.zBaseタイトル_単独食事別.Controls.Add(Me.Label1)
        Me.zBaseタイトル_単独食事別.Controls.Add(Me.Label13)
        Me.zBaseタイトル_単独食事別.Controls.Add(Me.Label3)
        Me.zBaseタイトル_単独食事別.Controls.Add(Me.Label2)
        Me.zBaseタイトル_単独食事別.Location = New System.Drawing.Point(0, -1)
        Me.zBaseタイトル_単独食事別.Name = "zBaseタイトル_単独食事別"
        Me.zBaseタイトル_単独食事別.Size = New System.Drawing.Size(112, 27)
        Me.zBaseタイトル_単独食事別.TabIndex = 622
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(757, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 12)
        Me.Label5.TabIndex = 621
        Me.Label5.Text = "【　　　　　　夕　　食　　　　　　】"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(537, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 12)
        Me.Label4.TabIndex = 620
        Me.Label4.Text = "【　　　　　　昼　　食　　　　　　】"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(319, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(153, 12)
        Me.Label15.TabIndex = 364
        Me.Label15.Text = "【　　　　　　朝　　食　　　　　　】"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(313, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 12)
        Me.Label1.TabIndex = 619
        Me.Label1.Text = "食種区分：主食形態・副食形態"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(5, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 363
        Me.Label13.Text = "利用者名"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(751, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 12)
        Me.Label3.TabIndex = 374
        Me.Label3.Text = "食種区分：主食形態・副食形態"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(533, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 12)
        Me.Label2.TabIndex = 373
        Me.Label2.Text = "食種区分：主食形態・副食形態"
        '
        'zBaseタイトル_合計食事別
        '
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label6)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label251)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label252)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label18)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label203)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label204)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label200)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label205)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label199)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label206)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label29)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label219)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label209)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label210)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label217)
        Me.zBaseタイトル_合計食事別.Controls.Add(Me.Label216)
        Me.zBaseタイトル_合計食事別.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zBaseタイトル_合計食事別.Location = New System.Drawing.Point(0, 0)
        Me.zBaseタイトル_合計食事別.Name = "zBaseタイトル_合計食事別"
        Me.zBaseタイトル_合計食事別.Size = New System.Drawing.Size(945, 29)
        Me.zBaseタイトル_合計食事別.TabIndex = 624
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 852
        Me.Label6.Text = "利用者名"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.BackColor = System.Drawing.Color.Transparent
        Me.Label251.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label251.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label251.Location = New System.Drawing.Point(367, 18)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(29, 12)
        Me.Label251.TabIndex = 851
        Me.Label251.Text = "中止"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.BackColor = System.Drawing.Color.Transparent
        Me.Label252.ForeColor = System.Drawing.Color.Blue
        Me.Label252.Location = New System.Drawing.Point(338, 18)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(29, 12)
        Me.Label252.TabIndex = 850
        Me.Label252.Text = "合計"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(694, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 831
        Me.Label18.Text = "療養"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.BackColor = System.Drawing.Color.Transparent
        Me.Label203.ForeColor = System.Drawing.Color.Green
        Me.Label203.Location = New System.Drawing.Point(482, 17)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(29, 12)
        Me.Label203.TabIndex = 830
        Me.Label203.Text = "療養"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.BackColor = System.Drawing.Color.Transparent
        Me.Label204.ForeColor = System.Drawing.Color.Green
        Me.Label204.Location = New System.Drawing.Point(272, 18)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(29, 12)
        Me.Label204.TabIndex = 829
        Me.Label204.Text = "療養"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.BackColor = System.Drawing.Color.Transparent
        Me.Label200.Location = New System.Drawing.Point(627, 4)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(197, 12)
        Me.Label200.TabIndex = 589
        Me.Label200.Text = "┌---------　夕　 　食　---------┐"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.BackColor = System.Drawing.Color.Transparent
        Me.Label205.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label205.Location = New System.Drawing.Point(789, 18)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(29, 12)
        Me.Label205.TabIndex = 828
        Me.Label205.Text = "中止"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.BackColor = System.Drawing.Color.Transparent
        Me.Label199.Location = New System.Drawing.Point(416, 4)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(197, 12)
        Me.Label199.TabIndex = 588
        Me.Label199.Text = "┌---------　昼　 　食　---------┐"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.BackColor = System.Drawing.Color.Transparent
        Me.Label206.ForeColor = System.Drawing.Color.Blue
        Me.Label206.Location = New System.Drawing.Point(758, 18)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(29, 12)
        Me.Label206.TabIndex = 827
        Me.Label206.Text = "合計"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(206, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(197, 12)
        Me.Label29.TabIndex = 587
        Me.Label29.Text = "┌---------　朝　　 食　---------┐"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.BackColor = System.Drawing.Color.Transparent
        Me.Label219.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label219.Location = New System.Drawing.Point(211, 18)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(185, 12)
        Me.Label219.TabIndex = 814
        Me.Label219.Text = "普通 流動 療養   他：合計 中止"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.BackColor = System.Drawing.Color.Transparent
        Me.Label209.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label209.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label209.Location = New System.Drawing.Point(578, 17)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(29, 12)
        Me.Label209.TabIndex = 824
        Me.Label209.Text = "中止"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.Transparent
        Me.Label210.ForeColor = System.Drawing.Color.Blue
        Me.Label210.Location = New System.Drawing.Point(547, 17)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(29, 12)
        Me.Label210.TabIndex = 823
        Me.Label210.Text = "合計"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.BackColor = System.Drawing.Color.Transparent
        Me.Label217.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label217.Location = New System.Drawing.Point(421, 18)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(185, 12)
        Me.Label217.TabIndex = 816
        Me.Label217.Text = "普通 流動 療養   他：合計 中止"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.BackColor = System.Drawing.Color.Transparent
        Me.Label216.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label216.Location = New System.Drawing.Point(632, 18)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(185, 12)
        Me.Label216.TabIndex = 817
        Me.Label216.Text = "普通 流動 療養   他：合計 中止"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.zBase食種別合計)
        Me.Panel2.Controls.Add(Me.lbl表示件数)
        Me.Panel2.Location = New System.Drawing.Point(26, 560)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 378
        '
        'zBase食種別合計
        '
        Me.zBase食種別合計.Controls.Add(Me.Label225)
        Me.zBase食種別合計.Controls.Add(Me.Label54)
        Me.zBase食種別合計.Controls.Add(Me.Label59)
        Me.zBase食種別合計.Controls.Add(Me.Label42)
        Me.zBase食種別合計.Controls.Add(Me.Label43)
        Me.zBase食種別合計.Controls.Add(Me.Label44)
        Me.zBase食種別合計.Controls.Add(Me.Label45)
        Me.zBase食種別合計.Controls.Add(Me.Label46)
        Me.zBase食種別合計.Controls.Add(Me.Label48)
        Me.zBase食種別合計.Controls.Add(Me.Label49)
        Me.zBase食種別合計.Controls.Add(Me.Label51)
        Me.zBase食種別合計.Controls.Add(Me.Label52)
        Me.zBase食種別合計.Controls.Add(Me.Label55)
        Me.zBase食種別合計.Controls.Add(Me.Label56)
        Me.zBase食種別合計.Controls.Add(Me.Label57)
        Me.zBase食種別合計.Controls.Add(Me.Label58)
        Me.zBase食種別合計.Controls.Add(Me.Label60)
        Me.zBase食種別合計.Controls.Add(Me.Label61)
        Me.zBase食種別合計.Controls.Add(Me.Label62)
        Me.zBase食種別合計.Controls.Add(Me.Label12)
        Me.zBase食種別合計.Controls.Add(Me.Label220)
        Me.zBase食種別合計.Controls.Add(Me.Label50)
        Me.zBase食種別合計.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zBase食種別合計.Location = New System.Drawing.Point(0, 0)
        Me.zBase食種別合計.Name = "zBase食種別合計"
        Me.zBase食種別合計.Size = New System.Drawing.Size(945, 18)
        Me.zBase食種別合計.TabIndex = 285
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.BackColor = System.Drawing.Color.Transparent
        Me.Label225.Location = New System.Drawing.Point(664, 3)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(23, 12)
        Me.Label225.TabIndex = 838
        Me.Label225.Text = "xxx"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Location = New System.Drawing.Point(636, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 12)
        Me.Label54.TabIndex = 837
        Me.Label54.Text = "xxx"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(305, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(23, 12)
        Me.Label59.TabIndex = 663
        Me.Label59.Text = "xxx"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(371, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(23, 12)
        Me.Label42.TabIndex = 665
        Me.Label42.Text = "xxx"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Location = New System.Drawing.Point(340, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 12)
        Me.Label43.TabIndex = 664
        Me.Label43.Text = "xxx"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(584, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(23, 12)
        Me.Label44.TabIndex = 671
        Me.Label44.Text = "xxx"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.Location = New System.Drawing.Point(553, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 12)
        Me.Label45.TabIndex = 670
        Me.Label45.Text = "xxx"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(794, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 12)
        Me.Label46.TabIndex = 677
        Me.Label46.Text = "xxx"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.Location = New System.Drawing.Point(765, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 12)
        Me.Label48.TabIndex = 676
        Me.Label48.Text = "xxx"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(749, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 679
        Me.Label49.Text = "："
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Location = New System.Drawing.Point(729, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 12)
        Me.Label51.TabIndex = 675
        Me.Label51.Text = "xxx"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.ForeColor = System.Drawing.Color.Green
        Me.Label52.Location = New System.Drawing.Point(696, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(23, 12)
        Me.Label52.TabIndex = 674
        Me.Label52.Text = "xxx"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(518, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 12)
        Me.Label55.TabIndex = 669
        Me.Label55.Text = "xxx"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.Color.Green
        Me.Label56.Location = New System.Drawing.Point(486, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(23, 12)
        Me.Label56.TabIndex = 668
        Me.Label56.Text = "xxx"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Location = New System.Drawing.Point(454, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(23, 12)
        Me.Label57.TabIndex = 667
        Me.Label57.Text = "xxx"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Location = New System.Drawing.Point(425, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(23, 12)
        Me.Label58.TabIndex = 666
        Me.Label58.Text = "xxx"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.ForeColor = System.Drawing.Color.Green
        Me.Label60.Location = New System.Drawing.Point(273, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(23, 12)
        Me.Label60.TabIndex = 662
        Me.Label60.Text = "xxx"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Location = New System.Drawing.Point(245, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(23, 12)
        Me.Label61.TabIndex = 661
        Me.Label61.Text = "xxx"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Location = New System.Drawing.Point(213, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(23, 12)
        Me.Label62.TabIndex = 660
        Me.Label62.Text = "xxx"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 658
        Me.Label12.Text = "月計"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.BackColor = System.Drawing.Color.Transparent
        Me.Label220.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label220.Location = New System.Drawing.Point(324, 3)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(17, 12)
        Me.Label220.TabIndex = 832
        Me.Label220.Text = "："
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(537, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 12)
        Me.Label50.TabIndex = 678
        Me.Label50.Text = "："
        '
        'lbl日付別表示_全利用者_コメント
        '
        Me.lbl日付別表示_全利用者_コメント.AutoSize = True
        Me.lbl日付別表示_全利用者_コメント.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl日付別表示_全利用者_コメント.Location = New System.Drawing.Point(36, 592)
        Me.lbl日付別表示_全利用者_コメント.Name = "lbl日付別表示_全利用者_コメント"
        Me.lbl日付別表示_全利用者_コメント.Size = New System.Drawing.Size(118, 12)
        Me.lbl日付別表示_全利用者_コメント.TabIndex = 619
        Me.lbl日付別表示_全利用者_コメント.Text = "※赤字は療養食を示す"
        '
        'cmb基準年月
        '
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.Location = New System.Drawing.Point(61, 2)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(96, 20)
        Me.cmb基準年月.TabIndex = 621
        Me.cmb基準年月.Tag = "担当者指定"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 622
        Me.Label7.Text = "基準年月"
        '
        'zBase基準年月
        '
        Me.zBase基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.zBase基準年月.Controls.Add(Me.cmb基準年月)
        Me.zBase基準年月.Controls.Add(Me.Label7)
        Me.zBase基準年月.Location = New System.Drawing.Point(422, 62)
        Me.zBase基準年月.Name = "zBase基準年月"
        Me.zBase基準年月.Size = New System.Drawing.Size(161, 26)
        Me.zBase基準年月.TabIndex = 623
        '
        'zBase利用者
        '
        Me.zBase利用者.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase利用者.Controls.Add(Me.lbl名_かな)
        Me.zBase利用者.Controls.Add(Me.lbl姓_かな)
        Me.zBase利用者.Controls.Add(Me.lbl名)
        Me.zBase利用者.Controls.Add(Me.lbl姓)
        Me.zBase利用者.Location = New System.Drawing.Point(38, 57)
        Me.zBase利用者.Name = "zBase利用者"
        Me.zBase利用者.Size = New System.Drawing.Size(178, 31)
        Me.zBase利用者.TabIndex = 625
        '
        'lbl名_かな
        '
        Me.lbl名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名_かな.Location = New System.Drawing.Point(85, 0)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(80, 14)
        Me.lbl名_かな.TabIndex = 614
        Me.lbl名_かな.Tag = ""
        '
        'lbl姓_かな
        '
        Me.lbl姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓_かな.Location = New System.Drawing.Point(3, 0)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(78, 14)
        Me.lbl姓_かな.TabIndex = 613
        Me.lbl姓_かな.Tag = ""
        '
        'lbl名
        '
        Me.lbl名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(84, 14)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(84, 17)
        Me.lbl名.TabIndex = 612
        Me.lbl名.Tag = ""
        '
        'lbl姓
        '
        Me.lbl姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(1, 14)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(82, 17)
        Me.lbl姓.TabIndex = 611
        Me.lbl姓.Tag = ""
        '
        'zBase月合計
        '
        Me.zBase月合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月合計.Controls.Add(Me.Label69)
        Me.zBase月合計.Controls.Add(Me.Label68)
        Me.zBase月合計.Controls.Add(Me.Label67)
        Me.zBase月合計.Controls.Add(Me.Label66)
        Me.zBase月合計.Controls.Add(Me.Label65)
        Me.zBase月合計.Controls.Add(Me.Label64)
        Me.zBase月合計.Controls.Add(Me.Label70)
        Me.zBase月合計.Controls.Add(Me.Label76)
        Me.zBase月合計.Controls.Add(Me.Label75)
        Me.zBase月合計.Controls.Add(Me.Label74)
        Me.zBase月合計.Controls.Add(Me.Label73)
        Me.zBase月合計.Controls.Add(Me.Label72)
        Me.zBase月合計.Controls.Add(Me.Label71)
        Me.zBase月合計.Location = New System.Drawing.Point(26, 583)
        Me.zBase月合計.Name = "zBase月合計"
        Me.zBase月合計.Size = New System.Drawing.Size(950, 58)
        Me.zBase月合計.TabIndex = 670
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(127, 3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 12)
        Me.Label69.TabIndex = 645
        Me.Label69.Text = "xxx 食"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(127, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(41, 12)
        Me.Label68.TabIndex = 646
        Me.Label68.Text = "xxx 食"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Green
        Me.Label67.Location = New System.Drawing.Point(127, 29)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 647
        Me.Label67.Text = "xxx 食"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(127, 42)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 12)
        Me.Label66.TabIndex = 648
        Me.Label66.Text = "xxx 食"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(228, 30)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(41, 12)
        Me.Label65.TabIndex = 649
        Me.Label65.Text = "xxx 食"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(228, 43)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(41, 12)
        Me.Label64.TabIndex = 650
        Me.Label64.Text = "xxx 食"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(12, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 12)
        Me.Label70.TabIndex = 644
        Me.Label70.Text = "食事月合計"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(180, 43)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(53, 12)
        Me.Label76.TabIndex = 656
        Me.Label76.Text = "中　止："
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(79, 42)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(53, 12)
        Me.Label75.TabIndex = 655
        Me.Label75.Text = "その他："
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Green
        Me.Label74.Location = New System.Drawing.Point(79, 29)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(53, 12)
        Me.Label74.TabIndex = 654
        Me.Label74.Text = "療養食："
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.Location = New System.Drawing.Point(180, 30)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(53, 12)
        Me.Label73.TabIndex = 653
        Me.Label73.Text = "合　計："
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(79, 16)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(53, 12)
        Me.Label72.TabIndex = 652
        Me.Label72.Text = "流動食："
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(79, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(53, 12)
        Me.Label71.TabIndex = 651
        Me.Label71.Text = "普通食："
        '
        'zLine仕切り線3
        '
        Me.zLine仕切り線3.BackColor = System.Drawing.Color.DarkGray
        Me.zLine仕切り線3.Location = New System.Drawing.Point(647, 172)
        Me.zLine仕切り線3.Name = "zLine仕切り線3"
        Me.zLine仕切り線3.Size = New System.Drawing.Size(1, 410)
        Me.zLine仕切り線3.TabIndex = 700
        '
        'zLine仕切り線2
        '
        Me.zLine仕切り線2.BackColor = System.Drawing.Color.DarkGray
        Me.zLine仕切り線2.Location = New System.Drawing.Point(436, 173)
        Me.zLine仕切り線2.Name = "zLine仕切り線2"
        Me.zLine仕切り線2.Size = New System.Drawing.Size(1, 410)
        Me.zLine仕切り線2.TabIndex = 701
        '
        'zLine仕切り線1
        '
        Me.zLine仕切り線1.BackColor = System.Drawing.Color.DarkGray
        Me.zLine仕切り線1.Location = New System.Drawing.Point(228, 174)
        Me.zLine仕切り線1.Name = "zLine仕切り線1"
        Me.zLine仕切り線1.Size = New System.Drawing.Size(1, 410)
        Me.zLine仕切り線1.TabIndex = 702
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._Myチェックボックスを非表示にする = False
        Me.My一覧SelectList1._My行の高さ = 17
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1._Text1_X = 0
        Me.My一覧SelectList1._Text1_幅 = 0
        Me.My一覧SelectList1._Text2_X = 0
        Me.My一覧SelectList1._Text2_幅 = 0
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(27, 204)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(949, 357)
        Me.My一覧SelectList1.TabIndex = 362
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = 施設版.en.タブボタン_番号.月間スケジュール
        Me.My日付表示パネル1._My日付 = New Date(2014, 2, 4, 13, 59, 17, 257)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = 施設版.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 699
        '
        'My予定管理_食事管理情報PageButton1
        '
        Me.My予定管理_食事管理情報PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My予定管理_食事管理情報PageButton1.Location = New System.Drawing.Point(18, 106)
        Me.My予定管理_食事管理情報PageButton1.Name = "My予定管理_食事管理情報PageButton1"
        Me.My予定管理_食事管理情報PageButton1.Size = New System.Drawing.Size(958, 22)
        Me.My予定管理_食事管理情報PageButton1.TabIndex = 703
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.Controls.Add(Me.chk通所)
        Me.Panel3.Location = New System.Drawing.Point(800, 64)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(140, 26)
        Me.Panel3.TabIndex = 704
        '
        'fV4_New予定管理_食事管理情報_一覧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.My予定管理_食事管理情報PageButton1)
        Me.Controls.Add(Me.zLine仕切り線1)
        Me.Controls.Add(Me.zLine仕切り線3)
        Me.Controls.Add(Me.zLine仕切り線2)
        Me.Controls.Add(Me.zBase月合計)
        Me.Controls.Add(Me.zBase利用者)
        Me.Controls.Add(Me.zBase基準年月)
        Me.Controls.Add(Me.lbl日付別表示_全利用者_コメント)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.grp検索条件)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_New予定管理_食事管理情報_一覧"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "f月間ケア計画_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp検索条件.ResumeLayout(False)
        Me.grp検索条件.PerformLayout()
        Me.zBase対象年月日.ResumeLayout(False)
        Me.zBase対象年月日.PerformLayout()
        Me.zBase担当者指定.ResumeLayout(False)
        Me.zBase担当者指定.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.zBaseタイトル_単独食事別.ResumeLayout(False)
        Me.zBaseタイトル_単独食事別.PerformLayout()
        Me.zBaseタイトル_合計食事別.ResumeLayout(False)
        Me.zBaseタイトル_合計食事別.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.zBase食種別合計.ResumeLayout(False)
        Me.zBase食種別合計.PerformLayout()
        Me.zBase基準年月.ResumeLayout(False)
        Me.zBase基準年月.PerformLayout()
        Me.zBase利用者.ResumeLayout(False)
        Me.zBase月合計.ResumeLayout(False)
        Me.zBase月合計.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents grp検索条件 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents zBase担当者指定 As System.Windows.Forms.Panel
    Friend WithEvents lbl担当者_支援事業者 As System.Windows.Forms.Label
    Friend WithEvents cmb食種区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk通所 As System.Windows.Forms.CheckBox
    Friend WithEvents chkショート As System.Windows.Forms.CheckBox
    Friend WithEvents chk入所 As System.Windows.Forms.CheckBox
    Friend WithEvents date基準年月日 As 施設版.MyDate
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmb主食区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb副食形態 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb建物区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl日付別表示_全利用者_コメント As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents zBase対象年月日 As System.Windows.Forms.Panel
    Friend WithEvents zBase基準年月 As System.Windows.Forms.Panel
    Friend WithEvents zBase利用者 As System.Windows.Forms.Panel
    Friend WithEvents zBaseタイトル_単独食事別 As System.Windows.Forms.Panel
    Friend WithEvents zBaseタイトル_合計食事別 As System.Windows.Forms.Panel
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents zBase月合計 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents zBase食種別合計 As System.Windows.Forms.Panel
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents My日付表示パネル1 As 施設版.My日付表示パネル
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents zLine仕切り線3 As System.Windows.Forms.Panel
    Friend WithEvents zLine仕切り線2 As System.Windows.Forms.Panel
    Friend WithEvents zLine仕切り線1 As System.Windows.Forms.Panel
    Friend WithEvents My予定管理_食事管理情報PageButton1 As 施設版.My予定管理_食事管理情報PageButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
