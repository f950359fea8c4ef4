<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常業務_食事予定_設定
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl対象年月日 = New System.Windows.Forms.Label()
        Me.btn食事一括設定 = New System.Windows.Forms.Button()
        Me.view食事予定 = New System.Windows.Forms.DataGridView()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn表示設定 = New System.Windows.Forms.Button()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.rdoSyokujiJikanAsa = New System.Windows.Forms.RadioButton()
        Me.rdoSyokujiJikanHiru = New System.Windows.Forms.RadioButton()
        Me.rdoSyokujiJikanYu = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.date対象年月日 = New 施設版.MyDate()
        Me.My日付表示パネル1 = New 施設版.My日付表示パネル()
        Me.btnExcel = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.view食事予定, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(899, 46)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 541
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'lbl対象年月日
        '
        Me.lbl対象年月日.AutoSize = True
        Me.lbl対象年月日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl対象年月日.Location = New System.Drawing.Point(796, 105)
        Me.lbl対象年月日.Name = "lbl対象年月日"
        Me.lbl対象年月日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象年月日.TabIndex = 580
        Me.lbl対象年月日.Text = "対象日"
        '
        'btn食事一括設定
        '
        Me.btn食事一括設定.Location = New System.Drawing.Point(750, 46)
        Me.btn食事一括設定.Name = "btn食事一括設定"
        Me.btn食事一括設定.Size = New System.Drawing.Size(143, 22)
        Me.btn食事一括設定.TabIndex = 636
        Me.btn食事一括設定.Tag = ""
        Me.btn食事一括設定.Text = "ケア情報から一括作成"
        Me.btn食事一括設定.UseVisualStyleBackColor = True
        '
        'view食事予定
        '
        Me.view食事予定.AllowUserToAddRows = False
        Me.view食事予定.AllowUserToDeleteRows = False
        Me.view食事予定.AllowUserToResizeColumns = False
        Me.view食事予定.AllowUserToResizeRows = False
        Me.view食事予定.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(140, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.view食事予定.DefaultCellStyle = DataGridViewCellStyle1
        Me.view食事予定.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.view食事予定.Location = New System.Drawing.Point(39, 174)
        Me.view食事予定.MultiSelect = False
        Me.view食事予定.Name = "view食事予定"
        Me.view食事予定.RowHeadersVisible = False
        Me.view食事予定.RowTemplate.Height = 21
        Me.view食事予定.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.view食事予定.Size = New System.Drawing.Size(934, 446)
        Me.view食事予定.TabIndex = 645
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(919, 74)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(54, 22)
        Me.btn印刷.TabIndex = 652
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn表示設定
        '
        Me.btn表示設定.Location = New System.Drawing.Point(39, 145)
        Me.btn表示設定.Name = "btn表示設定"
        Me.btn表示設定.Size = New System.Drawing.Size(75, 23)
        Me.btn表示設定.TabIndex = 653
        Me.btn表示設定.Text = "表示設定"
        Me.btn表示設定.UseVisualStyleBackColor = True
        '
        'lblSearch
        '
        Me.lblSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblSearch.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblSearch.Location = New System.Drawing.Point(120, 131)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(672, 32)
        Me.lblSearch.TabIndex = 655
        Me.lblSearch.Text = "抽出条件　フロア：XX階　ユニット：ＮＮＮＮ　入所区分：ＮＮＮＮ　利用者氏名（カナ）：XXXXXX"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rdoSyokujiJikanAsa
        '
        Me.rdoSyokujiJikanAsa.AutoSize = True
        Me.rdoSyokujiJikanAsa.Checked = True
        Me.rdoSyokujiJikanAsa.Location = New System.Drawing.Point(6, 15)
        Me.rdoSyokujiJikanAsa.Name = "rdoSyokujiJikanAsa"
        Me.rdoSyokujiJikanAsa.Size = New System.Drawing.Size(47, 16)
        Me.rdoSyokujiJikanAsa.TabIndex = 0
        Me.rdoSyokujiJikanAsa.TabStop = True
        Me.rdoSyokujiJikanAsa.Text = "朝食"
        Me.rdoSyokujiJikanAsa.UseVisualStyleBackColor = True
        '
        'rdoSyokujiJikanHiru
        '
        Me.rdoSyokujiJikanHiru.AutoSize = True
        Me.rdoSyokujiJikanHiru.Location = New System.Drawing.Point(59, 15)
        Me.rdoSyokujiJikanHiru.Name = "rdoSyokujiJikanHiru"
        Me.rdoSyokujiJikanHiru.Size = New System.Drawing.Size(47, 16)
        Me.rdoSyokujiJikanHiru.TabIndex = 1
        Me.rdoSyokujiJikanHiru.Text = "昼食"
        Me.rdoSyokujiJikanHiru.UseVisualStyleBackColor = True
        '
        'rdoSyokujiJikanYu
        '
        Me.rdoSyokujiJikanYu.AutoSize = True
        Me.rdoSyokujiJikanYu.Location = New System.Drawing.Point(112, 15)
        Me.rdoSyokujiJikanYu.Name = "rdoSyokujiJikanYu"
        Me.rdoSyokujiJikanYu.Size = New System.Drawing.Size(47, 16)
        Me.rdoSyokujiJikanYu.TabIndex = 2
        Me.rdoSyokujiJikanYu.Text = "夕食"
        Me.rdoSyokujiJikanYu.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.rdoSyokujiJikanYu)
        Me.GroupBox1.Controls.Add(Me.rdoSyokujiJikanAsa)
        Me.GroupBox1.Controls.Add(Me.rdoSyokujiJikanHiru)
        Me.GroupBox1.Location = New System.Drawing.Point(798, 131)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 37)
        Me.GroupBox1.TabIndex = 657
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "食事時間"
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsReadOnly = False
        Me.date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(0L)
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date対象年月日.Location = New System.Drawing.Point(848, 102)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.TabIndex = 581
        Me.date対象年月日.Tag = ""
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = 施設版.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2016, 5, 6, 10, 27, 47, 752)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = 施設版.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 638
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(825, 74)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(88, 22)
        Me.btnExcel.TabIndex = 658
        Me.btnExcel.Tag = ""
        Me.btnExcel.Text = "エクセル出力"
        Me.btnExcel.UseVisualStyleBackColor = True
        Me.btnExcel.Visible = False
        '
        'f日常業務_食事予定_設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.btn表示設定)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.view食事予定)
        Me.Controls.Add(Me.btn食事一括設定)
        Me.Controls.Add(Me.lbl対象年月日)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常業務_食事予定_設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.view食事予定, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn保存 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents date対象年月日 As MyDate
    Friend WithEvents lbl対象年月日 As Label
    Friend WithEvents btn食事一括設定 As Button
    Friend WithEvents My日付表示パネル1 As My日付表示パネル
    Friend WithEvents view食事予定 As DataGridView
    Friend WithEvents btn印刷 As Button
    Friend WithEvents btn表示設定 As Button
    Friend WithEvents lblSearch As Label
    Friend WithEvents rdoSyokujiJikanYu As RadioButton
    Friend WithEvents rdoSyokujiJikanHiru As RadioButton
    Friend WithEvents rdoSyokujiJikanAsa As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnExcel As Button
End Class
