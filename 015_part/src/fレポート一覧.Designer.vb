<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fレポート一覧
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLblページ遷移1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl前へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl次へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl最初へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl最後へ = New System.Windows.Forms.LinkLabel()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.btnクリア = New System.Windows.Forms.Button()
        Me.btn検索条件設定 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.lbl期限 = New System.Windows.Forms.Label()
        Me.lbl時間帯 = New System.Windows.Forms.Label()
        Me.myTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn発行 = New System.Windows.Forms.Button()
        Me.btn設定 = New System.Windows.Forms.Button()
        Me.pnlGrid = New MyReportPanel()
        Me.dgv申し送り = New MyReportDataGridView()
        Me.dgvHeader = New MyReportDataGridView()
        Me.My日付表示パネル1 = New 施設版.My日付表示パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.dgv申し送り, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'LinkLblページ遷移1
        '
        Me.LinkLblページ遷移1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移1.Location = New System.Drawing.Point(130, 619)
        Me.LinkLblページ遷移1.Name = "LinkLblページ遷移1"
        Me.LinkLblページ遷移1.Size = New System.Drawing.Size(56, 19)
        Me.LinkLblページ遷移1.TabIndex = 316
        Me.LinkLblページ遷移1.TabStop = True
        Me.LinkLblページ遷移1.Text = "1"
        Me.LinkLblページ遷移1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移2
        '
        Me.LinkLblページ遷移2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移2.Location = New System.Drawing.Point(186, 619)
        Me.LinkLblページ遷移2.Name = "LinkLblページ遷移2"
        Me.LinkLblページ遷移2.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移2.TabIndex = 317
        Me.LinkLblページ遷移2.TabStop = True
        Me.LinkLblページ遷移2.Text = "2"
        Me.LinkLblページ遷移2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移4
        '
        Me.LinkLblページ遷移4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移4.Location = New System.Drawing.Point(280, 619)
        Me.LinkLblページ遷移4.Name = "LinkLblページ遷移4"
        Me.LinkLblページ遷移4.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移4.TabIndex = 319
        Me.LinkLblページ遷移4.TabStop = True
        Me.LinkLblページ遷移4.Text = "4"
        Me.LinkLblページ遷移4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移3
        '
        Me.LinkLblページ遷移3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移3.Location = New System.Drawing.Point(233, 619)
        Me.LinkLblページ遷移3.Name = "LinkLblページ遷移3"
        Me.LinkLblページ遷移3.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移3.TabIndex = 318
        Me.LinkLblページ遷移3.TabStop = True
        Me.LinkLblページ遷移3.Text = "3"
        Me.LinkLblページ遷移3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移5
        '
        Me.LinkLblページ遷移5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移5.Location = New System.Drawing.Point(327, 619)
        Me.LinkLblページ遷移5.Name = "LinkLblページ遷移5"
        Me.LinkLblページ遷移5.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移5.TabIndex = 320
        Me.LinkLblページ遷移5.TabStop = True
        Me.LinkLblページ遷移5.Text = "5"
        Me.LinkLblページ遷移5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLbl前へ
        '
        Me.LinkLbl前へ.AutoSize = True
        Me.LinkLbl前へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl前へ.Location = New System.Drawing.Point(86, 621)
        Me.LinkLbl前へ.Name = "LinkLbl前へ"
        Me.LinkLbl前へ.Size = New System.Drawing.Size(42, 15)
        Me.LinkLbl前へ.TabIndex = 321
        Me.LinkLbl前へ.TabStop = True
        Me.LinkLbl前へ.Text = "<前へ"
        '
        'LinkLbl次へ
        '
        Me.LinkLbl次へ.AutoSize = True
        Me.LinkLbl次へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl次へ.Location = New System.Drawing.Point(376, 622)
        Me.LinkLbl次へ.Name = "LinkLbl次へ"
        Me.LinkLbl次へ.Size = New System.Drawing.Size(42, 15)
        Me.LinkLbl次へ.TabIndex = 322
        Me.LinkLbl次へ.TabStop = True
        Me.LinkLbl次へ.Text = "次へ>"
        '
        'LinkLbl最初へ
        '
        Me.LinkLbl最初へ.AutoSize = True
        Me.LinkLbl最初へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl最初へ.Location = New System.Drawing.Point(15, 621)
        Me.LinkLbl最初へ.Name = "LinkLbl最初へ"
        Me.LinkLbl最初へ.Size = New System.Drawing.Size(65, 15)
        Me.LinkLbl最初へ.TabIndex = 325
        Me.LinkLbl最初へ.TabStop = True
        Me.LinkLbl最初へ.Text = "<<最初へ"
        '
        'LinkLbl最後へ
        '
        Me.LinkLbl最後へ.AutoSize = True
        Me.LinkLbl最後へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl最後へ.Location = New System.Drawing.Point(428, 623)
        Me.LinkLbl最後へ.Name = "LinkLbl最後へ"
        Me.LinkLbl最後へ.Size = New System.Drawing.Size(65, 15)
        Me.LinkLbl最後へ.TabIndex = 326
        Me.LinkLbl最後へ.TabStop = True
        Me.LinkLbl最後へ.Text = "最後へ>>"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl表示件数.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.Location = New System.Drawing.Point(690, 623)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(277, 16)
        Me.lbl表示件数.TabIndex = 334
        Me.lbl表示件数.Text = "0001 ～ 9,999件 ／ 全9,999件(表示件数)"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnクリア
        '
        Me.btnクリア.Location = New System.Drawing.Point(37, 141)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(91, 28)
        Me.btnクリア.TabIndex = 341
        Me.btnクリア.Text = "初期表示"
        Me.btnクリア.UseVisualStyleBackColor = True
        '
        'btn検索条件設定
        '
        Me.btn検索条件設定.Location = New System.Drawing.Point(37, 107)
        Me.btn検索条件設定.Name = "btn検索条件設定"
        Me.btn検索条件設定.Size = New System.Drawing.Size(91, 28)
        Me.btn検索条件設定.TabIndex = 339
        Me.btn検索条件設定.Text = "検索条件設定"
        Me.btn検索条件設定.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(828, 107)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 336
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'lbl期限
        '
        Me.lbl期限.AutoSize = True
        Me.lbl期限.Location = New System.Drawing.Point(15, 15)
        Me.lbl期限.Name = "lbl期限"
        Me.lbl期限.Size = New System.Drawing.Size(170, 12)
        Me.lbl期限.TabIndex = 651
        Me.lbl期限.Text = "YYYY年MM月DD日期限まで表示"
        '
        'lbl時間帯
        '
        Me.lbl時間帯.AutoSize = True
        Me.lbl時間帯.Location = New System.Drawing.Point(15, 41)
        Me.lbl時間帯.Name = "lbl時間帯"
        Me.lbl時間帯.Size = New System.Drawing.Size(96, 12)
        Me.lbl時間帯.TabIndex = 652
        Me.lbl時間帯.Text = "HH:MMまで夜勤帯"
        '
        'myTimer
        '
        Me.myTimer.Enabled = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl期限)
        Me.GroupBox1.Controls.Add(Me.lbl時間帯)
        Me.GroupBox1.Location = New System.Drawing.Point(160, 107)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(295, 62)
        Me.GroupBox1.TabIndex = 653
        Me.GroupBox1.TabStop = False
        '
        'btn発行
        '
        Me.btn発行.Location = New System.Drawing.Point(828, 141)
        Me.btn発行.Name = "btn発行"
        Me.btn発行.Size = New System.Drawing.Size(59, 22)
        Me.btn発行.TabIndex = 654
        Me.btn発行.Tag = ""
        Me.btn発行.Text = "発行"
        Me.btn発行.UseVisualStyleBackColor = True
        '
        'btn設定
        '
        Me.btn設定.Location = New System.Drawing.Point(893, 141)
        Me.btn設定.Name = "btn設定"
        Me.btn設定.Size = New System.Drawing.Size(59, 22)
        Me.btn設定.TabIndex = 655
        Me.btn設定.Tag = ""
        Me.btn設定.Text = "設定"
        Me.btn設定.UseVisualStyleBackColor = True
        '
        'pnlGrid
        '
        Me.pnlGrid.AutoScroll = True
        Me.pnlGrid.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGrid.Controls.Add(Me.dgv申し送り)
        Me.pnlGrid.Location = New System.Drawing.Point(18, 188)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(966, 419)
        Me.pnlGrid.TabIndex = 656
        '
        'dgv申し送り
        '
        Me.dgv申し送り.AllowUserToAddRows = False
        Me.dgv申し送り.AllowUserToDeleteRows = False
        Me.dgv申し送り.AllowUserToResizeColumns = False
        Me.dgv申し送り.AllowUserToResizeRows = False
        Me.dgv申し送り.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv申し送り.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv申し送り.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv申し送り.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgv申し送り.Location = New System.Drawing.Point(0, 0)
        Me.dgv申し送り.Name = "dgv申し送り"
        Me.dgv申し送り.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv申し送り.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv申し送り.RowHeadersVisible = False
        Me.dgv申し送り.RowTemplate.Height = 21
        Me.dgv申し送り.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgv申し送り.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv申し送り.Size = New System.Drawing.Size(947, 417)
        Me.dgv申し送り.TabIndex = 337
        Me.dgv申し送り.TabStop = False
        '
        'dgvHeader
        '
        Me.dgvHeader.AllowUserToAddRows = False
        Me.dgvHeader.AllowUserToDeleteRows = False
        Me.dgvHeader.AllowUserToResizeColumns = False
        Me.dgvHeader.AllowUserToResizeRows = False
        Me.dgvHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvHeader.Location = New System.Drawing.Point(19, 189)
        Me.dgvHeader.Name = "dgvHeader"
        Me.dgvHeader.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHeader.RowHeadersVisible = False
        Me.dgvHeader.RowTemplate.Height = 21
        Me.dgvHeader.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgvHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHeader.Size = New System.Drawing.Size(947, 26)
        Me.dgvHeader.TabIndex = 657
        Me.dgvHeader.TabStop = False
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = 施設版.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2014, 7, 17, 14, 44, 55, 719)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = 施設版.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日_時分秒
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 650
        '
        'fレポート一覧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.dgvHeader)
        Me.Controls.Add(Me.pnlGrid)
        Me.Controls.Add(Me.btn発行)
        Me.Controls.Add(Me.btn設定)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnクリア)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.btn検索条件設定)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.lbl表示件数)
        Me.Controls.Add(Me.LinkLbl最後へ)
        Me.Controls.Add(Me.LinkLbl最初へ)
        Me.Controls.Add(Me.LinkLbl次へ)
        Me.Controls.Add(Me.LinkLbl前へ)
        Me.Controls.Add(Me.LinkLblページ遷移5)
        Me.Controls.Add(Me.LinkLblページ遷移4)
        Me.Controls.Add(Me.LinkLblページ遷移3)
        Me.Controls.Add(Me.LinkLblページ遷移2)
        Me.Controls.Add(Me.LinkLblページ遷移1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fレポート一覧"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlGrid.ResumeLayout(False)
        CType(Me.dgv申し送り, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLblページ遷移1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl前へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl次へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl最初へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl最後へ As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn検索条件設定 As System.Windows.Forms.Button
    Friend WithEvents btnクリア As System.Windows.Forms.Button
    Friend WithEvents dgv申し送り As MyReportDataGridView
    Friend WithEvents My日付表示パネル1 As 施設版.My日付表示パネル
    Friend WithEvents lbl期限 As System.Windows.Forms.Label
    Friend WithEvents lbl時間帯 As System.Windows.Forms.Label
    Friend WithEvents myTimer As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn発行 As System.Windows.Forms.Button
    Friend WithEvents btn設定 As System.Windows.Forms.Button
    Friend WithEvents pnlGrid As MyReportPanel
    Friend WithEvents dgvHeader As MyReportDataGridView
End Class
