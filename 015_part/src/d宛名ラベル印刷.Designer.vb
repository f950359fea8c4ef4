<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d宛名ラベル印刷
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbKijunNengetsu = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbTantosha = New System.Windows.Forms.ComboBox()
        Me.ChkMukoPrint = New System.Windows.Forms.CheckBox()
        Me.GrpAtena = New System.Windows.Forms.GroupBox()
        Me.RbtnRenrakusaki3 = New System.Windows.Forms.RadioButton()
        Me.RbtnRenrakusaki2 = New System.Windows.Forms.RadioButton()
        Me.RbtnRenrakusaki1 = New System.Windows.Forms.RadioButton()
        Me.RbtnRiyosha = New System.Windows.Forms.RadioButton()
        Me.RbtnSeikyusaki = New System.Windows.Forms.RadioButton()
        Me.GrpRiyosha = New System.Windows.Forms.GroupBox()
        Me.LblKensu = New System.Windows.Forms.Label()
        Me.ChkJogai = New System.Windows.Forms.CheckBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.DgvRiyosha = New System.Windows.Forms.DataGridView()
        Me.ClmSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GrpPrintOption = New System.Windows.Forms.GroupBox()
        Me.ChkShotai = New System.Windows.Forms.CheckBox()
        Me.ChkAtena2 = New System.Windows.Forms.CheckBox()
        Me.ChkAtena1 = New System.Windows.Forms.CheckBox()
        Me.ChkTodofuken = New System.Windows.Forms.CheckBox()
        Me.GrpStartPosition = New System.Windows.Forms.GroupBox()
        Me.LblPrint12 = New System.Windows.Forms.Label()
        Me.LblPrint11 = New System.Windows.Forms.Label()
        Me.LblPrint10 = New System.Windows.Forms.Label()
        Me.LblPrint9 = New System.Windows.Forms.Label()
        Me.LblPrint8 = New System.Windows.Forms.Label()
        Me.LblPrint7 = New System.Windows.Forms.Label()
        Me.LblPrint6 = New System.Windows.Forms.Label()
        Me.LblPrint5 = New System.Windows.Forms.Label()
        Me.LblPrint4 = New System.Windows.Forms.Label()
        Me.LblPrint3 = New System.Windows.Forms.Label()
        Me.LblPrint2 = New System.Windows.Forms.Label()
        Me.LblPrint1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GrpTaishoKikan = New System.Windows.Forms.GroupBox()
        Me.CmbKikan = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbKijunbi = New System.Windows.Forms.ComboBox()
        Me.RbtnKikan = New System.Windows.Forms.RadioButton()
        Me.RbtnNengetsu = New System.Windows.Forms.RadioButton()
        Me.GrpTantosha = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmKana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmAtena_Seikyusaki = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmYubinBango_Seikyusaki = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmJusho_Seikyusaki = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmAtena_Riyosha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmYubinBango_Riyosha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmJusho_Riyosha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmAtena_Renrakusaki1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmYubinBango_Renrakusaki1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmJusho_Renrakusaki1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmAtena_Renrakusaki2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmYubinBango_Renrakusaki2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmJusho_Renrakusaki2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmAtena_Renrakusaki3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmYubinBango_Renrakusaki3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClmJusho_Renrakusaki3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Uctrl条件設定 = New 施設版.My転室_条件設定()
        Me.GrpAtena.SuspendLayout()
        Me.GrpRiyosha.SuspendLayout()
        CType(Me.DgvRiyosha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPrintOption.SuspendLayout()
        Me.GrpStartPosition.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpTaishoKikan.SuspendLayout()
        Me.GrpTantosha.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "宛名ラベル印刷条件を指定します。（条件により中段のリストに印刷内容を表示します。）"
        '
        'CmbKijunNengetsu
        '
        Me.CmbKijunNengetsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKijunNengetsu.FormattingEnabled = True
        Me.CmbKijunNengetsu.Location = New System.Drawing.Point(97, 17)
        Me.CmbKijunNengetsu.Name = "CmbKijunNengetsu"
        Me.CmbKijunNengetsu.Size = New System.Drawing.Size(95, 20)
        Me.CmbKijunNengetsu.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "担当者"
        '
        'CmbTantosha
        '
        Me.CmbTantosha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTantosha.FormattingEnabled = True
        Me.CmbTantosha.Location = New System.Drawing.Point(71, 20)
        Me.CmbTantosha.Name = "CmbTantosha"
        Me.CmbTantosha.Size = New System.Drawing.Size(159, 20)
        Me.CmbTantosha.TabIndex = 1
        '
        'ChkMukoPrint
        '
        Me.ChkMukoPrint.AutoSize = True
        Me.ChkMukoPrint.Location = New System.Drawing.Point(36, 81)
        Me.ChkMukoPrint.Name = "ChkMukoPrint"
        Me.ChkMukoPrint.Size = New System.Drawing.Size(146, 16)
        Me.ChkMukoPrint.TabIndex = 6
        Me.ChkMukoPrint.Text = "無効の利用者も出力する"
        Me.ChkMukoPrint.UseVisualStyleBackColor = True
        '
        'GrpAtena
        '
        Me.GrpAtena.Controls.Add(Me.RbtnRenrakusaki3)
        Me.GrpAtena.Controls.Add(Me.RbtnRenrakusaki2)
        Me.GrpAtena.Controls.Add(Me.RbtnRenrakusaki1)
        Me.GrpAtena.Controls.Add(Me.RbtnRiyosha)
        Me.GrpAtena.Controls.Add(Me.RbtnSeikyusaki)
        Me.GrpAtena.Location = New System.Drawing.Point(14, 151)
        Me.GrpAtena.Name = "GrpAtena"
        Me.GrpAtena.Size = New System.Drawing.Size(643, 42)
        Me.GrpAtena.TabIndex = 3
        Me.GrpAtena.TabStop = False
        Me.GrpAtena.Text = "宛名を指定する"
        '
        'RbtnRenrakusaki3
        '
        Me.RbtnRenrakusaki3.AutoSize = True
        Me.RbtnRenrakusaki3.Location = New System.Drawing.Point(320, 18)
        Me.RbtnRenrakusaki3.Name = "RbtnRenrakusaki3"
        Me.RbtnRenrakusaki3.Size = New System.Drawing.Size(67, 16)
        Me.RbtnRenrakusaki3.TabIndex = 4
        Me.RbtnRenrakusaki3.TabStop = True
        Me.RbtnRenrakusaki3.Text = "連絡先３"
        Me.RbtnRenrakusaki3.UseVisualStyleBackColor = True
        '
        'RbtnRenrakusaki2
        '
        Me.RbtnRenrakusaki2.AutoSize = True
        Me.RbtnRenrakusaki2.Location = New System.Drawing.Point(247, 18)
        Me.RbtnRenrakusaki2.Name = "RbtnRenrakusaki2"
        Me.RbtnRenrakusaki2.Size = New System.Drawing.Size(67, 16)
        Me.RbtnRenrakusaki2.TabIndex = 3
        Me.RbtnRenrakusaki2.TabStop = True
        Me.RbtnRenrakusaki2.Text = "連絡先２"
        Me.RbtnRenrakusaki2.UseVisualStyleBackColor = True
        '
        'RbtnRenrakusaki1
        '
        Me.RbtnRenrakusaki1.AutoSize = True
        Me.RbtnRenrakusaki1.Location = New System.Drawing.Point(174, 18)
        Me.RbtnRenrakusaki1.Name = "RbtnRenrakusaki1"
        Me.RbtnRenrakusaki1.Size = New System.Drawing.Size(67, 16)
        Me.RbtnRenrakusaki1.TabIndex = 2
        Me.RbtnRenrakusaki1.TabStop = True
        Me.RbtnRenrakusaki1.Text = "連絡先１"
        Me.RbtnRenrakusaki1.UseVisualStyleBackColor = True
        '
        'RbtnRiyosha
        '
        Me.RbtnRiyosha.AutoSize = True
        Me.RbtnRiyosha.Location = New System.Drawing.Point(85, 18)
        Me.RbtnRiyosha.Name = "RbtnRiyosha"
        Me.RbtnRiyosha.Size = New System.Drawing.Size(83, 16)
        Me.RbtnRiyosha.TabIndex = 1
        Me.RbtnRiyosha.TabStop = True
        Me.RbtnRiyosha.Text = "利用者本人"
        Me.RbtnRiyosha.UseVisualStyleBackColor = True
        '
        'RbtnSeikyusaki
        '
        Me.RbtnSeikyusaki.AutoSize = True
        Me.RbtnSeikyusaki.Location = New System.Drawing.Point(20, 18)
        Me.RbtnSeikyusaki.Name = "RbtnSeikyusaki"
        Me.RbtnSeikyusaki.Size = New System.Drawing.Size(59, 16)
        Me.RbtnSeikyusaki.TabIndex = 0
        Me.RbtnSeikyusaki.TabStop = True
        Me.RbtnSeikyusaki.Text = "請求先"
        Me.RbtnSeikyusaki.UseVisualStyleBackColor = True
        '
        'GrpRiyosha
        '
        Me.GrpRiyosha.Controls.Add(Me.LblKensu)
        Me.GrpRiyosha.Controls.Add(Me.ChkJogai)
        Me.GrpRiyosha.Controls.Add(Me.btnSelect)
        Me.GrpRiyosha.Controls.Add(Me.DgvRiyosha)
        Me.GrpRiyosha.Controls.Add(Me.Uctrl条件設定)
        Me.GrpRiyosha.Location = New System.Drawing.Point(14, 199)
        Me.GrpRiyosha.Name = "GrpRiyosha"
        Me.GrpRiyosha.Size = New System.Drawing.Size(643, 323)
        Me.GrpRiyosha.TabIndex = 4
        Me.GrpRiyosha.TabStop = False
        Me.GrpRiyosha.Text = "印刷する利用者を選択する"
        '
        'LblKensu
        '
        Me.LblKensu.Location = New System.Drawing.Point(414, 299)
        Me.LblKensu.Name = "LblKensu"
        Me.LblKensu.Size = New System.Drawing.Size(212, 14)
        Me.LblKensu.TabIndex = 4
        Me.LblKensu.Text = "選択済み999件　未選択999件　/全999件"
        Me.LblKensu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkJogai
        '
        Me.ChkJogai.AutoSize = True
        Me.ChkJogai.Location = New System.Drawing.Point(160, 298)
        Me.ChkJogai.Name = "ChkJogai"
        Me.ChkJogai.Size = New System.Drawing.Size(230, 16)
        Me.ChkJogai.TabIndex = 3
        Me.ChkJogai.Text = "宛名未設定は除外する(連絡先１～３のみ)"
        Me.ChkJogai.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Location = New System.Drawing.Point(20, 294)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(123, 23)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "全員のチェックをはずす"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'DgvRiyosha
        '
        Me.DgvRiyosha.AllowUserToAddRows = False
        Me.DgvRiyosha.AllowUserToDeleteRows = False
        Me.DgvRiyosha.AllowUserToResizeRows = False
        Me.DgvRiyosha.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvRiyosha.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRiyosha.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClmSelect, Me.ClmName, Me.ClmKana, Me.ClmAtena_Seikyusaki, Me.ClmYubinBango_Seikyusaki, Me.ClmJusho_Seikyusaki, Me.ClmAtena_Riyosha, Me.ClmYubinBango_Riyosha, Me.ClmJusho_Riyosha, Me.ClmAtena_Renrakusaki1, Me.ClmYubinBango_Renrakusaki1, Me.ClmJusho_Renrakusaki1, Me.ClmAtena_Renrakusaki2, Me.ClmYubinBango_Renrakusaki2, Me.ClmJusho_Renrakusaki2, Me.ClmAtena_Renrakusaki3, Me.ClmYubinBango_Renrakusaki3, Me.ClmJusho_Renrakusaki3})
        Me.DgvRiyosha.Location = New System.Drawing.Point(20, 90)
        Me.DgvRiyosha.MultiSelect = False
        Me.DgvRiyosha.Name = "DgvRiyosha"
        Me.DgvRiyosha.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.DgvRiyosha.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvRiyosha.RowTemplate.Height = 18
        Me.DgvRiyosha.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvRiyosha.Size = New System.Drawing.Size(606, 198)
        Me.DgvRiyosha.TabIndex = 1
        '
        'ClmSelect
        '
        Me.ClmSelect.Frozen = True
        Me.ClmSelect.HeaderText = ""
        Me.ClmSelect.Name = "ClmSelect"
        Me.ClmSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClmSelect.Width = 20
        '
        'GrpPrintOption
        '
        Me.GrpPrintOption.Controls.Add(Me.ChkShotai)
        Me.GrpPrintOption.Controls.Add(Me.ChkAtena2)
        Me.GrpPrintOption.Controls.Add(Me.ChkAtena1)
        Me.GrpPrintOption.Controls.Add(Me.ChkTodofuken)
        Me.GrpPrintOption.Location = New System.Drawing.Point(14, 528)
        Me.GrpPrintOption.Name = "GrpPrintOption"
        Me.GrpPrintOption.Size = New System.Drawing.Size(487, 122)
        Me.GrpPrintOption.TabIndex = 5
        Me.GrpPrintOption.TabStop = False
        Me.GrpPrintOption.Text = "印刷設定"
        '
        'ChkShotai
        '
        Me.ChkShotai.AutoSize = True
        Me.ChkShotai.Location = New System.Drawing.Point(20, 84)
        Me.ChkShotai.Name = "ChkShotai"
        Me.ChkShotai.Size = New System.Drawing.Size(277, 16)
        Me.ChkShotai.TabIndex = 3
        Me.ChkShotai.Text = "明朝系書体で印刷する（初期設定はゴシック系書体）"
        Me.ChkShotai.UseVisualStyleBackColor = True
        '
        'ChkAtena2
        '
        Me.ChkAtena2.AutoSize = True
        Me.ChkAtena2.Enabled = False
        Me.ChkAtena2.Location = New System.Drawing.Point(36, 62)
        Me.ChkAtena2.Name = "ChkAtena2"
        Me.ChkAtena2.Size = New System.Drawing.Size(255, 16)
        Me.ChkAtena2.TabIndex = 2
        Me.ChkAtena2.Text = "項目名「ご利用者：」は不要　例：（○○○○様）"
        Me.ChkAtena2.UseVisualStyleBackColor = True
        '
        'ChkAtena1
        '
        Me.ChkAtena1.AutoSize = True
        Me.ChkAtena1.Location = New System.Drawing.Point(20, 40)
        Me.ChkAtena1.Name = "ChkAtena1"
        Me.ChkAtena1.Size = New System.Drawing.Size(334, 16)
        Me.ChkAtena1.TabIndex = 1
        Me.ChkAtena1.Text = "宛名＋ご利用者名を印刷する　　　例：（ご利用者：○○○○様）"
        Me.ChkAtena1.UseVisualStyleBackColor = True
        '
        'ChkTodofuken
        '
        Me.ChkTodofuken.AutoSize = True
        Me.ChkTodofuken.Location = New System.Drawing.Point(20, 18)
        Me.ChkTodofuken.Name = "ChkTodofuken"
        Me.ChkTodofuken.Size = New System.Drawing.Size(124, 16)
        Me.ChkTodofuken.TabIndex = 0
        Me.ChkTodofuken.Text = "都道府県を省略する"
        Me.ChkTodofuken.UseVisualStyleBackColor = True
        '
        'GrpStartPosition
        '
        Me.GrpStartPosition.Controls.Add(Me.LblPrint12)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint11)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint10)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint9)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint8)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint7)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint6)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint5)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint4)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint3)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint2)
        Me.GrpStartPosition.Controls.Add(Me.LblPrint1)
        Me.GrpStartPosition.Location = New System.Drawing.Point(507, 528)
        Me.GrpStartPosition.Name = "GrpStartPosition"
        Me.GrpStartPosition.Size = New System.Drawing.Size(150, 122)
        Me.GrpStartPosition.TabIndex = 6
        Me.GrpStartPosition.TabStop = False
        Me.GrpStartPosition.Text = "1ページ目の印刷開始位置"
        '
        'LblPrint12
        '
        Me.LblPrint12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint12.Location = New System.Drawing.Point(74, 93)
        Me.LblPrint12.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint12.Name = "LblPrint12"
        Me.LblPrint12.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint12.TabIndex = 11
        Me.LblPrint12.Text = "１２"
        Me.LblPrint12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint11
        '
        Me.LblPrint11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint11.Location = New System.Drawing.Point(10, 93)
        Me.LblPrint11.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint11.Name = "LblPrint11"
        Me.LblPrint11.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint11.TabIndex = 10
        Me.LblPrint11.Text = "１１"
        Me.LblPrint11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint10
        '
        Me.LblPrint10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint10.Location = New System.Drawing.Point(74, 78)
        Me.LblPrint10.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint10.Name = "LblPrint10"
        Me.LblPrint10.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint10.TabIndex = 9
        Me.LblPrint10.Text = "１０"
        Me.LblPrint10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint9
        '
        Me.LblPrint9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint9.Location = New System.Drawing.Point(10, 78)
        Me.LblPrint9.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint9.Name = "LblPrint9"
        Me.LblPrint9.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint9.TabIndex = 8
        Me.LblPrint9.Text = "９"
        Me.LblPrint9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint8
        '
        Me.LblPrint8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint8.Location = New System.Drawing.Point(74, 63)
        Me.LblPrint8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint8.Name = "LblPrint8"
        Me.LblPrint8.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint8.TabIndex = 7
        Me.LblPrint8.Text = "８"
        Me.LblPrint8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint7
        '
        Me.LblPrint7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint7.Location = New System.Drawing.Point(10, 63)
        Me.LblPrint7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint7.Name = "LblPrint7"
        Me.LblPrint7.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint7.TabIndex = 6
        Me.LblPrint7.Text = "７"
        Me.LblPrint7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint6
        '
        Me.LblPrint6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint6.Location = New System.Drawing.Point(74, 48)
        Me.LblPrint6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint6.Name = "LblPrint6"
        Me.LblPrint6.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint6.TabIndex = 5
        Me.LblPrint6.Text = "６"
        Me.LblPrint6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint5
        '
        Me.LblPrint5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint5.Location = New System.Drawing.Point(10, 48)
        Me.LblPrint5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint5.Name = "LblPrint5"
        Me.LblPrint5.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint5.TabIndex = 4
        Me.LblPrint5.Text = "５"
        Me.LblPrint5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint4
        '
        Me.LblPrint4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint4.Location = New System.Drawing.Point(74, 33)
        Me.LblPrint4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint4.Name = "LblPrint4"
        Me.LblPrint4.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint4.TabIndex = 3
        Me.LblPrint4.Text = "４"
        Me.LblPrint4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint3
        '
        Me.LblPrint3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint3.Location = New System.Drawing.Point(10, 33)
        Me.LblPrint3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint3.Name = "LblPrint3"
        Me.LblPrint3.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint3.TabIndex = 2
        Me.LblPrint3.Text = "３"
        Me.LblPrint3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint2
        '
        Me.LblPrint2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint2.Location = New System.Drawing.Point(74, 18)
        Me.LblPrint2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint2.Name = "LblPrint2"
        Me.LblPrint2.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint2.TabIndex = 1
        Me.LblPrint2.Text = "２"
        Me.LblPrint2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrint1
        '
        Me.LblPrint1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrint1.Location = New System.Drawing.Point(10, 18)
        Me.LblPrint1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPrint1.Name = "LblPrint1"
        Me.LblPrint1.Size = New System.Drawing.Size(65, 16)
        Me.LblPrint1.TabIndex = 0
        Me.LblPrint1.Text = "１"
        Me.LblPrint1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(448, 662)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(98, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ(プレビュー)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(108, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(97, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GrpTaishoKikan
        '
        Me.GrpTaishoKikan.Controls.Add(Me.CmbKikan)
        Me.GrpTaishoKikan.Controls.Add(Me.Label4)
        Me.GrpTaishoKikan.Controls.Add(Me.CmbKijunbi)
        Me.GrpTaishoKikan.Controls.Add(Me.RbtnKikan)
        Me.GrpTaishoKikan.Controls.Add(Me.RbtnNengetsu)
        Me.GrpTaishoKikan.Controls.Add(Me.ChkMukoPrint)
        Me.GrpTaishoKikan.Controls.Add(Me.CmbKijunNengetsu)
        Me.GrpTaishoKikan.Location = New System.Drawing.Point(14, 40)
        Me.GrpTaishoKikan.Name = "GrpTaishoKikan"
        Me.GrpTaishoKikan.Size = New System.Drawing.Size(338, 105)
        Me.GrpTaishoKikan.TabIndex = 1
        Me.GrpTaishoKikan.TabStop = False
        Me.GrpTaishoKikan.Text = "対象期間"
        '
        'CmbKikan
        '
        Me.CmbKikan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKikan.Enabled = False
        Me.CmbKikan.FormattingEnabled = True
        Me.CmbKikan.Items.AddRange(New Object() {"1ヶ月", "2ヶ月", "3ヶ月", "4ヶ月", "5ヶ月", "6ヶ月", "7ヶ月", "8ヶ月", "9ヶ月", "10ヶ月", "11ヶ月", "12ヶ月"})
        Me.CmbKikan.Location = New System.Drawing.Point(227, 49)
        Me.CmbKikan.Name = "CmbKikan"
        Me.CmbKikan.Size = New System.Drawing.Size(77, 20)
        Me.CmbKikan.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(198, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "から"
        '
        'CmbKijunbi
        '
        Me.CmbKijunbi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKijunbi.Enabled = False
        Me.CmbKijunbi.FormattingEnabled = True
        Me.CmbKijunbi.Location = New System.Drawing.Point(97, 49)
        Me.CmbKijunbi.Name = "CmbKijunbi"
        Me.CmbKijunbi.Size = New System.Drawing.Size(95, 20)
        Me.CmbKijunbi.TabIndex = 3
        '
        'RbtnKikan
        '
        Me.RbtnKikan.AutoSize = True
        Me.RbtnKikan.Location = New System.Drawing.Point(20, 50)
        Me.RbtnKikan.Name = "RbtnKikan"
        Me.RbtnKikan.Size = New System.Drawing.Size(71, 16)
        Me.RbtnKikan.TabIndex = 2
        Me.RbtnKikan.Text = "期間指定"
        Me.RbtnKikan.UseVisualStyleBackColor = True
        '
        'RbtnNengetsu
        '
        Me.RbtnNengetsu.AutoSize = True
        Me.RbtnNengetsu.Checked = True
        Me.RbtnNengetsu.Location = New System.Drawing.Point(20, 19)
        Me.RbtnNengetsu.Name = "RbtnNengetsu"
        Me.RbtnNengetsu.Size = New System.Drawing.Size(71, 16)
        Me.RbtnNengetsu.TabIndex = 0
        Me.RbtnNengetsu.TabStop = True
        Me.RbtnNengetsu.Text = "年月指定"
        Me.RbtnNengetsu.UseVisualStyleBackColor = True
        '
        'GrpTantosha
        '
        Me.GrpTantosha.Controls.Add(Me.Label3)
        Me.GrpTantosha.Controls.Add(Me.CmbTantosha)
        Me.GrpTantosha.Location = New System.Drawing.Point(358, 40)
        Me.GrpTantosha.Name = "GrpTantosha"
        Me.GrpTantosha.Size = New System.Drawing.Size(299, 105)
        Me.GrpTantosha.TabIndex = 2
        Me.GrpTantosha.TabStop = False
        Me.GrpTantosha.Text = "担当者で絞り込む"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "利用者名５６７８９０"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 110
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "カナ名"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 110
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "宛名"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 110
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "〒"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 65
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "住所"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 300
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "宛名"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 110
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "〒"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 65
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "住所"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 300
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "宛名"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 110
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "〒"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 65
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "住所"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 300
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "宛名"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 110
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "〒"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 65
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "住所"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 300
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "宛名"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 110
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "〒"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 65
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "住所"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 300
        '
        'ClmName
        '
        Me.ClmName.Frozen = True
        Me.ClmName.HeaderText = "利用者名"
        Me.ClmName.Name = "ClmName"
        Me.ClmName.ReadOnly = True
        Me.ClmName.Width = 110
        '
        'ClmKana
        '
        Me.ClmKana.HeaderText = "カナ名"
        Me.ClmKana.Name = "ClmKana"
        Me.ClmKana.ReadOnly = True
        Me.ClmKana.Width = 110
        '
        'ClmAtena_Seikyusaki
        '
        Me.ClmAtena_Seikyusaki.HeaderText = "宛名"
        Me.ClmAtena_Seikyusaki.Name = "ClmAtena_Seikyusaki"
        Me.ClmAtena_Seikyusaki.ReadOnly = True
        Me.ClmAtena_Seikyusaki.Width = 110
        '
        'ClmYubinBango_Seikyusaki
        '
        Me.ClmYubinBango_Seikyusaki.HeaderText = "〒"
        Me.ClmYubinBango_Seikyusaki.Name = "ClmYubinBango_Seikyusaki"
        Me.ClmYubinBango_Seikyusaki.ReadOnly = True
        Me.ClmYubinBango_Seikyusaki.Width = 65
        '
        'ClmJusho_Seikyusaki
        '
        Me.ClmJusho_Seikyusaki.HeaderText = "住所"
        Me.ClmJusho_Seikyusaki.Name = "ClmJusho_Seikyusaki"
        Me.ClmJusho_Seikyusaki.ReadOnly = True
        Me.ClmJusho_Seikyusaki.Width = 300
        '
        'ClmAtena_Riyosha
        '
        Me.ClmAtena_Riyosha.HeaderText = "宛名"
        Me.ClmAtena_Riyosha.Name = "ClmAtena_Riyosha"
        Me.ClmAtena_Riyosha.ReadOnly = True
        Me.ClmAtena_Riyosha.Visible = False
        Me.ClmAtena_Riyosha.Width = 110
        '
        'ClmYubinBango_Riyosha
        '
        Me.ClmYubinBango_Riyosha.HeaderText = "〒"
        Me.ClmYubinBango_Riyosha.Name = "ClmYubinBango_Riyosha"
        Me.ClmYubinBango_Riyosha.ReadOnly = True
        Me.ClmYubinBango_Riyosha.Visible = False
        Me.ClmYubinBango_Riyosha.Width = 65
        '
        'ClmJusho_Riyosha
        '
        Me.ClmJusho_Riyosha.HeaderText = "住所"
        Me.ClmJusho_Riyosha.Name = "ClmJusho_Riyosha"
        Me.ClmJusho_Riyosha.ReadOnly = True
        Me.ClmJusho_Riyosha.Visible = False
        Me.ClmJusho_Riyosha.Width = 300
        '
        'ClmAtena_Renrakusaki1
        '
        Me.ClmAtena_Renrakusaki1.HeaderText = "宛名"
        Me.ClmAtena_Renrakusaki1.Name = "ClmAtena_Renrakusaki1"
        Me.ClmAtena_Renrakusaki1.ReadOnly = True
        Me.ClmAtena_Renrakusaki1.Visible = False
        Me.ClmAtena_Renrakusaki1.Width = 110
        '
        'ClmYubinBango_Renrakusaki1
        '
        Me.ClmYubinBango_Renrakusaki1.HeaderText = "〒"
        Me.ClmYubinBango_Renrakusaki1.Name = "ClmYubinBango_Renrakusaki1"
        Me.ClmYubinBango_Renrakusaki1.ReadOnly = True
        Me.ClmYubinBango_Renrakusaki1.Visible = False
        Me.ClmYubinBango_Renrakusaki1.Width = 65
        '
        'ClmJusho_Renrakusaki1
        '
        Me.ClmJusho_Renrakusaki1.HeaderText = "住所"
        Me.ClmJusho_Renrakusaki1.Name = "ClmJusho_Renrakusaki1"
        Me.ClmJusho_Renrakusaki1.ReadOnly = True
        Me.ClmJusho_Renrakusaki1.Visible = False
        Me.ClmJusho_Renrakusaki1.Width = 300
        '
        'ClmAtena_Renrakusaki2
        '
        Me.ClmAtena_Renrakusaki2.HeaderText = "宛名"
        Me.ClmAtena_Renrakusaki2.Name = "ClmAtena_Renrakusaki2"
        Me.ClmAtena_Renrakusaki2.ReadOnly = True
        Me.ClmAtena_Renrakusaki2.Visible = False
        Me.ClmAtena_Renrakusaki2.Width = 110
        '
        'ClmYubinBango_Renrakusaki2
        '
        Me.ClmYubinBango_Renrakusaki2.HeaderText = "〒"
        Me.ClmYubinBango_Renrakusaki2.Name = "ClmYubinBango_Renrakusaki2"
        Me.ClmYubinBango_Renrakusaki2.ReadOnly = True
        Me.ClmYubinBango_Renrakusaki2.Visible = False
        Me.ClmYubinBango_Renrakusaki2.Width = 65
        '
        'ClmJusho_Renrakusaki2
        '
        Me.ClmJusho_Renrakusaki2.HeaderText = "住所"
        Me.ClmJusho_Renrakusaki2.Name = "ClmJusho_Renrakusaki2"
        Me.ClmJusho_Renrakusaki2.ReadOnly = True
        Me.ClmJusho_Renrakusaki2.Visible = False
        Me.ClmJusho_Renrakusaki2.Width = 300
        '
        'ClmAtena_Renrakusaki3
        '
        Me.ClmAtena_Renrakusaki3.HeaderText = "宛名"
        Me.ClmAtena_Renrakusaki3.Name = "ClmAtena_Renrakusaki3"
        Me.ClmAtena_Renrakusaki3.ReadOnly = True
        Me.ClmAtena_Renrakusaki3.Visible = False
        Me.ClmAtena_Renrakusaki3.Width = 110
        '
        'ClmYubinBango_Renrakusaki3
        '
        Me.ClmYubinBango_Renrakusaki3.HeaderText = "〒"
        Me.ClmYubinBango_Renrakusaki3.Name = "ClmYubinBango_Renrakusaki3"
        Me.ClmYubinBango_Renrakusaki3.ReadOnly = True
        Me.ClmYubinBango_Renrakusaki3.Visible = False
        Me.ClmYubinBango_Renrakusaki3.Width = 65
        '
        'ClmJusho_Renrakusaki3
        '
        Me.ClmJusho_Renrakusaki3.HeaderText = "住所"
        Me.ClmJusho_Renrakusaki3.Name = "ClmJusho_Renrakusaki3"
        Me.ClmJusho_Renrakusaki3.ReadOnly = True
        Me.ClmJusho_Renrakusaki3.Visible = False
        Me.ClmJusho_Renrakusaki3.Width = 300
        '
        'Uctrl条件設定
        '
        Me.Uctrl条件設定.Location = New System.Drawing.Point(20, 18)
        Me.Uctrl条件設定.Name = "Uctrl条件設定"
        Me.Uctrl条件設定.Size = New System.Drawing.Size(524, 66)
        Me.Uctrl条件設定.TabIndex = 0
        '
        'd宛名ラベル印刷
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpTantosha)
        Me.Controls.Add(Me.GrpTaishoKikan)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GrpStartPosition)
        Me.Controls.Add(Me.GrpPrintOption)
        Me.Controls.Add(Me.GrpRiyosha)
        Me.Controls.Add(Me.GrpAtena)
        Me.Controls.Add(Me.Label1)
        Me.Text = "宛名ラベル印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d宛名ラベル印刷"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GrpAtena.ResumeLayout(False)
        Me.GrpAtena.PerformLayout()
        Me.GrpRiyosha.ResumeLayout(False)
        Me.GrpRiyosha.PerformLayout()
        CType(Me.DgvRiyosha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPrintOption.ResumeLayout(False)
        Me.GrpPrintOption.PerformLayout()
        Me.GrpStartPosition.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GrpTaishoKikan.ResumeLayout(False)
        Me.GrpTaishoKikan.PerformLayout()
        Me.GrpTantosha.ResumeLayout(False)
        Me.GrpTantosha.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbKijunNengetsu As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbTantosha As System.Windows.Forms.ComboBox
    Friend WithEvents ChkMukoPrint As System.Windows.Forms.CheckBox
    Friend WithEvents GrpAtena As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnRenrakusaki3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnRenrakusaki2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnRenrakusaki1 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnRiyosha As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnSeikyusaki As System.Windows.Forms.RadioButton
    Friend WithEvents Uctrl条件設定 As 施設版.My転室_条件設定
    Friend WithEvents GrpRiyosha As System.Windows.Forms.GroupBox
    Friend WithEvents DgvRiyosha As System.Windows.Forms.DataGridView
    Friend WithEvents LblKensu As System.Windows.Forms.Label
    Friend WithEvents ChkJogai As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents GrpPrintOption As System.Windows.Forms.GroupBox
    Friend WithEvents ChkShotai As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAtena2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAtena1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTodofuken As System.Windows.Forms.CheckBox
    Friend WithEvents GrpStartPosition As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ClmName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmKana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmAtena_Seikyusaki As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmYubinBango_Seikyusaki As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmJusho_Seikyusaki As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmAtena_Riyosha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmYubinBango_Riyosha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmJusho_Riyosha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmAtena_Renrakusaki1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmYubinBango_Renrakusaki1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmJusho_Renrakusaki1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmAtena_Renrakusaki2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmYubinBango_Renrakusaki2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmJusho_Renrakusaki2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmAtena_Renrakusaki3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmYubinBango_Renrakusaki3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClmJusho_Renrakusaki3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblPrint1 As System.Windows.Forms.Label
    Friend WithEvents LblPrint12 As System.Windows.Forms.Label
    Friend WithEvents LblPrint11 As System.Windows.Forms.Label
    Friend WithEvents LblPrint10 As System.Windows.Forms.Label
    Friend WithEvents LblPrint9 As System.Windows.Forms.Label
    Friend WithEvents LblPrint8 As System.Windows.Forms.Label
    Friend WithEvents LblPrint7 As System.Windows.Forms.Label
    Friend WithEvents LblPrint6 As System.Windows.Forms.Label
    Friend WithEvents LblPrint5 As System.Windows.Forms.Label
    Friend WithEvents LblPrint4 As System.Windows.Forms.Label
    Friend WithEvents LblPrint3 As System.Windows.Forms.Label
    Friend WithEvents LblPrint2 As System.Windows.Forms.Label
    Friend WithEvents GrpTaishoKikan As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnKikan As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnNengetsu As System.Windows.Forms.RadioButton
    Friend WithEvents CmbKikan As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbKijunbi As System.Windows.Forms.ComboBox
    Friend WithEvents GrpTantosha As System.Windows.Forms.GroupBox
End Class
