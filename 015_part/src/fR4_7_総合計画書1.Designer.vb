<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_7_総合計画書1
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
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gb12_援助方針 = New System.Windows.Forms.GroupBox()
        Me.txt11_援助方針 = New 施設版.TransTextbox()
        Me.gb11_意向 = New System.Windows.Forms.GroupBox()
        Me.txt10_意向 = New 施設版.TransTextbox()
        Me.gb10_支援相談員 = New System.Windows.Forms.GroupBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt9_支援相談員 = New 施設版.TransTextbox()
        Me.gb9_栄養 = New System.Windows.Forms.GroupBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt8_栄養 = New 施設版.TransTextbox()
        Me.gb8_看護 = New System.Windows.Forms.GroupBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt7_看護 = New 施設版.TransTextbox()
        Me.gb7_医師 = New System.Windows.Forms.GroupBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt6_医師 = New 施設版.TransTextbox()
        Me.gb6_リハビリ = New System.Windows.Forms.GroupBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt5_リハビリ = New 施設版.TransTextbox()
        Me.gb5_介護 = New System.Windows.Forms.GroupBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt4_介護 = New 施設版.TransTextbox()
        Me.lblアセスメント = New System.Windows.Forms.Label()
        Me.gb3_発症及び経過 = New System.Windows.Forms.GroupBox()
        Me.txt2_発症及び経過 = New 施設版.TransTextbox()
        Me.gb2_原因疾患 = New System.Windows.Forms.GroupBox()
        Me.txt1_原因疾患 = New 施設版.TransTextbox()
        Me.gb1_基本情報 = New System.Windows.Forms.GroupBox()
        Me.lbl要介護度 = New System.Windows.Forms.Label()
        Me.lbl認知症自立度 = New System.Windows.Forms.Label()
        Me.lbl障害自立度 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MyDate2 = New 施設版.MyDate()
        Me.MyDate1 = New 施設版.MyDate()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gb12_援助方針.SuspendLayout()
        Me.gb11_意向.SuspendLayout()
        Me.gb10_支援相談員.SuspendLayout()
        Me.gb9_栄養.SuspendLayout()
        Me.gb8_看護.SuspendLayout()
        Me.gb7_医師.SuspendLayout()
        Me.gb6_リハビリ.SuspendLayout()
        Me.gb5_介護.SuspendLayout()
        Me.gb3_発症及び経過.SuspendLayout()
        Me.gb2_原因疾患.SuspendLayout()
        Me.gb1_基本情報.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        Me.btn新規.Visible = False
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Items.AddRange(New Object() {"ID000001"})
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(766, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(218, 20)
        Me.cmbアセスメント作成日.TabIndex = 5
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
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
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(214, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 526)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.gb12_援助方針)
        Me.Panel2.Controls.Add(Me.gb11_意向)
        Me.Panel2.Controls.Add(Me.gb10_支援相談員)
        Me.Panel2.Controls.Add(Me.gb9_栄養)
        Me.Panel2.Controls.Add(Me.gb8_看護)
        Me.Panel2.Controls.Add(Me.gb7_医師)
        Me.Panel2.Controls.Add(Me.gb6_リハビリ)
        Me.Panel2.Controls.Add(Me.gb5_介護)
        Me.Panel2.Controls.Add(Me.lblアセスメント)
        Me.Panel2.Controls.Add(Me.gb3_発症及び経過)
        Me.Panel2.Controls.Add(Me.gb2_原因疾患)
        Me.Panel2.Controls.Add(Me.gb1_基本情報)
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(737, 978)
        Me.Panel2.TabIndex = 0
        '
        'gb12_援助方針
        '
        Me.gb12_援助方針.Controls.Add(Me.txt11_援助方針)
        Me.gb12_援助方針.Location = New System.Drawing.Point(8, 858)
        Me.gb12_援助方針.Name = "gb12_援助方針"
        Me.gb12_援助方針.Size = New System.Drawing.Size(648, 52)
        Me.gb12_援助方針.TabIndex = 12
        Me.gb12_援助方針.TabStop = False
        Me.gb12_援助方針.Text = "総合的な援助方針"
        '
        'txt11_援助方針
        '
        Me.txt11_援助方針._BackColor = System.Drawing.SystemColors.Window
        Me.txt11_援助方針._MyText = ""
        Me.txt11_援助方針._ReadOnly = False
        Me.txt11_援助方針.Location = New System.Drawing.Point(6, 19)
        Me.txt11_援助方針.MaxLength = 32767
        Me.txt11_援助方針.Name = "txt11_援助方針"
        Me.txt11_援助方針.Size = New System.Drawing.Size(633, 24)
        Me.txt11_援助方針.TabIndex = 0
        Me.txt11_援助方針.Tag = "総合的な援助の方針,varchar"
        Me.txt11_援助方針.入力行数 = 2
        Me.txt11_援助方針.行数 = 1
        '
        'gb11_意向
        '
        Me.gb11_意向.Controls.Add(Me.txt10_意向)
        Me.gb11_意向.Location = New System.Drawing.Point(8, 800)
        Me.gb11_意向.Name = "gb11_意向"
        Me.gb11_意向.Size = New System.Drawing.Size(648, 52)
        Me.gb11_意向.TabIndex = 11
        Me.gb11_意向.TabStop = False
        Me.gb11_意向.Text = "利用者及び家族の意向"
        '
        'txt10_意向
        '
        Me.txt10_意向._BackColor = System.Drawing.SystemColors.Window
        Me.txt10_意向._MyText = ""
        Me.txt10_意向._ReadOnly = False
        Me.txt10_意向.Location = New System.Drawing.Point(6, 19)
        Me.txt10_意向.MaxLength = 32767
        Me.txt10_意向.Name = "txt10_意向"
        Me.txt10_意向.Size = New System.Drawing.Size(633, 24)
        Me.txt10_意向.TabIndex = 0
        Me.txt10_意向.Tag = "利用者及び家族の意向,varchar"
        Me.txt10_意向.入力行数 = 2
        Me.txt10_意向.行数 = 1
        '
        'gb10_支援相談員
        '
        Me.gb10_支援相談員.Controls.Add(Me.ComboBox10)
        Me.gb10_支援相談員.Controls.Add(Me.Label13)
        Me.gb10_支援相談員.Controls.Add(Me.txt9_支援相談員)
        Me.gb10_支援相談員.Location = New System.Drawing.Point(8, 714)
        Me.gb10_支援相談員.Name = "gb10_支援相談員"
        Me.gb10_支援相談員.Size = New System.Drawing.Size(648, 77)
        Me.gb10_支援相談員.TabIndex = 10
        Me.gb10_支援相談員.TabStop = False
        Me.gb10_支援相談員.Text = "支援相談員"
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(63, 18)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox10.TabIndex = 15
        Me.ComboBox10.Tag = "チームアセスメント_支援相談員_担当キー,varchar,50"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "担当："
        '
        'txt9_支援相談員
        '
        Me.txt9_支援相談員._BackColor = System.Drawing.SystemColors.Window
        Me.txt9_支援相談員._MyText = ""
        Me.txt9_支援相談員._ReadOnly = False
        Me.txt9_支援相談員.Location = New System.Drawing.Point(6, 45)
        Me.txt9_支援相談員.MaxLength = 32767
        Me.txt9_支援相談員.Name = "txt9_支援相談員"
        Me.txt9_支援相談員.Size = New System.Drawing.Size(633, 24)
        Me.txt9_支援相談員.TabIndex = 0
        Me.txt9_支援相談員.Tag = "チームアセスメント_支援相談員,varchar"
        Me.txt9_支援相談員.入力行数 = 2
        Me.txt9_支援相談員.行数 = 1
        '
        'gb9_栄養
        '
        Me.gb9_栄養.Controls.Add(Me.ComboBox11)
        Me.gb9_栄養.Controls.Add(Me.Label14)
        Me.gb9_栄養.Controls.Add(Me.txt8_栄養)
        Me.gb9_栄養.Location = New System.Drawing.Point(8, 624)
        Me.gb9_栄養.Name = "gb9_栄養"
        Me.gb9_栄養.Size = New System.Drawing.Size(648, 77)
        Me.gb9_栄養.TabIndex = 9
        Me.gb9_栄養.TabStop = False
        Me.gb9_栄養.Text = "栄養　　栄養ケア･マネジメントの要点"
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(63, 18)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox11.TabIndex = 15
        Me.ComboBox11.Tag = "チームアセスメント_栄養_担当キー,varchar,50"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "担当："
        '
        'txt8_栄養
        '
        Me.txt8_栄養._BackColor = System.Drawing.SystemColors.Window
        Me.txt8_栄養._MyText = ""
        Me.txt8_栄養._ReadOnly = False
        Me.txt8_栄養.Location = New System.Drawing.Point(6, 45)
        Me.txt8_栄養.MaxLength = 32767
        Me.txt8_栄養.Name = "txt8_栄養"
        Me.txt8_栄養.Size = New System.Drawing.Size(633, 24)
        Me.txt8_栄養.TabIndex = 0
        Me.txt8_栄養.Tag = "チームアセスメント_栄養,varchar"
        Me.txt8_栄養.入力行数 = 2
        Me.txt8_栄養.行数 = 1
        '
        'gb8_看護
        '
        Me.gb8_看護.Controls.Add(Me.ComboBox8)
        Me.gb8_看護.Controls.Add(Me.Label11)
        Me.gb8_看護.Controls.Add(Me.txt7_看護)
        Me.gb8_看護.Location = New System.Drawing.Point(8, 541)
        Me.gb8_看護.Name = "gb8_看護"
        Me.gb8_看護.Size = New System.Drawing.Size(648, 77)
        Me.gb8_看護.TabIndex = 8
        Me.gb8_看護.TabStop = False
        Me.gb8_看護.Text = "看護"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(63, 18)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox8.TabIndex = 15
        Me.ComboBox8.Tag = "チームアセスメント_看護_担当キー,varchar,50"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "担当："
        '
        'txt7_看護
        '
        Me.txt7_看護._BackColor = System.Drawing.SystemColors.Window
        Me.txt7_看護._MyText = ""
        Me.txt7_看護._ReadOnly = False
        Me.txt7_看護.Location = New System.Drawing.Point(6, 45)
        Me.txt7_看護.MaxLength = 32767
        Me.txt7_看護.Name = "txt7_看護"
        Me.txt7_看護.Size = New System.Drawing.Size(633, 24)
        Me.txt7_看護.TabIndex = 0
        Me.txt7_看護.Tag = "チームアセスメント_看護,varchar"
        Me.txt7_看護.入力行数 = 2
        Me.txt7_看護.行数 = 1
        '
        'gb7_医師
        '
        Me.gb7_医師.Controls.Add(Me.ComboBox9)
        Me.gb7_医師.Controls.Add(Me.Label12)
        Me.gb7_医師.Controls.Add(Me.txt6_医師)
        Me.gb7_医師.Location = New System.Drawing.Point(8, 451)
        Me.gb7_医師.Name = "gb7_医師"
        Me.gb7_医師.Size = New System.Drawing.Size(648, 77)
        Me.gb7_医師.TabIndex = 7
        Me.gb7_医師.TabStop = False
        Me.gb7_医師.Text = "医師"
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(63, 18)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox9.TabIndex = 15
        Me.ComboBox9.Tag = "チームアセスメント_医師_担当キー,varchar,50"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "担当："
        '
        'txt6_医師
        '
        Me.txt6_医師._BackColor = System.Drawing.SystemColors.Window
        Me.txt6_医師._MyText = ""
        Me.txt6_医師._ReadOnly = False
        Me.txt6_医師.Location = New System.Drawing.Point(6, 45)
        Me.txt6_医師.MaxLength = 32767
        Me.txt6_医師.Name = "txt6_医師"
        Me.txt6_医師.Size = New System.Drawing.Size(633, 24)
        Me.txt6_医師.TabIndex = 0
        Me.txt6_医師.Tag = "チームアセスメント_医師,varchar"
        Me.txt6_医師.入力行数 = 2
        Me.txt6_医師.行数 = 1
        '
        'gb6_リハビリ
        '
        Me.gb6_リハビリ.Controls.Add(Me.ComboBox7)
        Me.gb6_リハビリ.Controls.Add(Me.Label10)
        Me.gb6_リハビリ.Controls.Add(Me.txt5_リハビリ)
        Me.gb6_リハビリ.Location = New System.Drawing.Point(8, 368)
        Me.gb6_リハビリ.Name = "gb6_リハビリ"
        Me.gb6_リハビリ.Size = New System.Drawing.Size(648, 77)
        Me.gb6_リハビリ.TabIndex = 6
        Me.gb6_リハビリ.TabStop = False
        Me.gb6_リハビリ.Text = "リハビリ　　リハビリ実施計画書の要点"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(63, 18)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox7.TabIndex = 15
        Me.ComboBox7.Tag = "チームアセスメント_リハビリ_担当キー,varchar,50"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "担当："
        '
        'txt5_リハビリ
        '
        Me.txt5_リハビリ._BackColor = System.Drawing.SystemColors.Window
        Me.txt5_リハビリ._MyText = ""
        Me.txt5_リハビリ._ReadOnly = False
        Me.txt5_リハビリ.Location = New System.Drawing.Point(6, 45)
        Me.txt5_リハビリ.MaxLength = 32767
        Me.txt5_リハビリ.Name = "txt5_リハビリ"
        Me.txt5_リハビリ.Size = New System.Drawing.Size(633, 24)
        Me.txt5_リハビリ.TabIndex = 0
        Me.txt5_リハビリ.Tag = "チームアセスメント_リハビリ,varchar"
        Me.txt5_リハビリ.入力行数 = 2
        Me.txt5_リハビリ.行数 = 1
        '
        'gb5_介護
        '
        Me.gb5_介護.Controls.Add(Me.ComboBox6)
        Me.gb5_介護.Controls.Add(Me.Label9)
        Me.gb5_介護.Controls.Add(Me.txt4_介護)
        Me.gb5_介護.Location = New System.Drawing.Point(8, 278)
        Me.gb5_介護.Name = "gb5_介護"
        Me.gb5_介護.Size = New System.Drawing.Size(648, 77)
        Me.gb5_介護.TabIndex = 5
        Me.gb5_介護.TabStop = False
        Me.gb5_介護.Text = "介護"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(63, 18)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox6.TabIndex = 15
        Me.ComboBox6.Tag = "チームアセスメント_介護_担当キー,varchar,50"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "担当："
        '
        'txt4_介護
        '
        Me.txt4_介護._BackColor = System.Drawing.SystemColors.Window
        Me.txt4_介護._MyText = ""
        Me.txt4_介護._ReadOnly = False
        Me.txt4_介護.Location = New System.Drawing.Point(6, 45)
        Me.txt4_介護.MaxLength = 32767
        Me.txt4_介護.Name = "txt4_介護"
        Me.txt4_介護.Size = New System.Drawing.Size(633, 24)
        Me.txt4_介護.TabIndex = 0
        Me.txt4_介護.Tag = "チームアセスメント_介護,varchar"
        Me.txt4_介護.入力行数 = 2
        Me.txt4_介護.行数 = 1
        '
        'lblアセスメント
        '
        Me.lblアセスメント.AutoSize = True
        Me.lblアセスメント.Location = New System.Drawing.Point(14, 255)
        Me.lblアセスメント.Name = "lblアセスメント"
        Me.lblアセスメント.Size = New System.Drawing.Size(353, 12)
        Me.lblアセスメント.TabIndex = 4
        Me.lblアセスメント.Text = "■専門職（チーム）アセスメント　及び　実施計画内容等の要点"
        '
        'gb3_発症及び経過
        '
        Me.gb3_発症及び経過.Controls.Add(Me.txt2_発症及び経過)
        Me.gb3_発症及び経過.Location = New System.Drawing.Point(10, 188)
        Me.gb3_発症及び経過.Name = "gb3_発症及び経過"
        Me.gb3_発症及び経過.Size = New System.Drawing.Size(648, 52)
        Me.gb3_発症及び経過.TabIndex = 2
        Me.gb3_発症及び経過.TabStop = False
        Me.gb3_発症及び経過.Text = "発症及び経過"
        '
        'txt2_発症及び経過
        '
        Me.txt2_発症及び経過._BackColor = System.Drawing.SystemColors.Window
        Me.txt2_発症及び経過._MyText = ""
        Me.txt2_発症及び経過._ReadOnly = False
        Me.txt2_発症及び経過.Location = New System.Drawing.Point(6, 19)
        Me.txt2_発症及び経過.MaxLength = 32767
        Me.txt2_発症及び経過.Name = "txt2_発症及び経過"
        Me.txt2_発症及び経過.Size = New System.Drawing.Size(633, 24)
        Me.txt2_発症及び経過.TabIndex = 0
        Me.txt2_発症及び経過.Tag = "発症及び経過,varchar"
        Me.txt2_発症及び経過.入力行数 = 2
        Me.txt2_発症及び経過.行数 = 1
        '
        'gb2_原因疾患
        '
        Me.gb2_原因疾患.Controls.Add(Me.txt1_原因疾患)
        Me.gb2_原因疾患.Location = New System.Drawing.Point(10, 130)
        Me.gb2_原因疾患.Name = "gb2_原因疾患"
        Me.gb2_原因疾患.Size = New System.Drawing.Size(648, 52)
        Me.gb2_原因疾患.TabIndex = 1
        Me.gb2_原因疾患.TabStop = False
        Me.gb2_原因疾患.Text = "原因疾患"
        '
        'txt1_原因疾患
        '
        Me.txt1_原因疾患._BackColor = System.Drawing.SystemColors.Window
        Me.txt1_原因疾患._MyText = ""
        Me.txt1_原因疾患._ReadOnly = False
        Me.txt1_原因疾患.Location = New System.Drawing.Point(6, 19)
        Me.txt1_原因疾患.MaxLength = 32767
        Me.txt1_原因疾患.Name = "txt1_原因疾患"
        Me.txt1_原因疾患.Size = New System.Drawing.Size(633, 24)
        Me.txt1_原因疾患.TabIndex = 0
        Me.txt1_原因疾患.Tag = "原因疾患,varchar,"
        Me.txt1_原因疾患.入力行数 = 2
        Me.txt1_原因疾患.行数 = 1
        '
        'gb1_基本情報
        '
        Me.gb1_基本情報.Controls.Add(Me.lbl要介護度)
        Me.gb1_基本情報.Controls.Add(Me.lbl認知症自立度)
        Me.gb1_基本情報.Controls.Add(Me.lbl障害自立度)
        Me.gb1_基本情報.Controls.Add(Me.ComboBox5)
        Me.gb1_基本情報.Controls.Add(Me.Label7)
        Me.gb1_基本情報.Controls.Add(Me.ComboBox4)
        Me.gb1_基本情報.Controls.Add(Me.Label6)
        Me.gb1_基本情報.Controls.Add(Me.Label5)
        Me.gb1_基本情報.Controls.Add(Me.Label4)
        Me.gb1_基本情報.Controls.Add(Me.MyDate2)
        Me.gb1_基本情報.Controls.Add(Me.MyDate1)
        Me.gb1_基本情報.Controls.Add(Me.Label3)
        Me.gb1_基本情報.Controls.Add(Me.Label2)
        Me.gb1_基本情報.Controls.Add(Me.Label1)
        Me.gb1_基本情報.Location = New System.Drawing.Point(10, 5)
        Me.gb1_基本情報.Name = "gb1_基本情報"
        Me.gb1_基本情報.Size = New System.Drawing.Size(648, 119)
        Me.gb1_基本情報.TabIndex = 0
        Me.gb1_基本情報.TabStop = False
        '
        'lbl要介護度
        '
        Me.lbl要介護度.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl要介護度.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl要介護度.Location = New System.Drawing.Point(114, 18)
        Me.lbl要介護度.Name = "lbl要介護度"
        Me.lbl要介護度.Size = New System.Drawing.Size(73, 18)
        Me.lbl要介護度.TabIndex = 16
        Me.lbl要介護度.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl認知症自立度
        '
        Me.lbl認知症自立度.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl認知症自立度.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl認知症自立度.Location = New System.Drawing.Point(526, 18)
        Me.lbl認知症自立度.Name = "lbl認知症自立度"
        Me.lbl認知症自立度.Size = New System.Drawing.Size(73, 18)
        Me.lbl認知症自立度.TabIndex = 15
        Me.lbl認知症自立度.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl障害自立度
        '
        Me.lbl障害自立度.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl障害自立度.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl障害自立度.Location = New System.Drawing.Point(326, 18)
        Me.lbl障害自立度.Name = "lbl障害自立度"
        Me.lbl障害自立度.Size = New System.Drawing.Size(73, 18)
        Me.lbl障害自立度.TabIndex = 14
        Me.lbl障害自立度.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(314, 86)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(117, 20)
        Me.ComboBox5.TabIndex = 13
        Me.ComboBox5.Tag = "担当CW_キー,varchar,50"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(253, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "担当ＣＷ"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(112, 86)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(114, 20)
        Me.ComboBox4.TabIndex = 11
        Me.ComboBox4.Tag = "ケアマネージャー_キー,varchar,50"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "ケアマネージャー"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(54, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "要介護度"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(245, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "～"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.Location = New System.Drawing.Point(266, 52)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 4
        Me.MyDate2.Tag = "認定有効期間終了,datetime"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(111, 52)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 3
        Me.MyDate1.Tag = "認定有効期間開始,datetime"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "認定有効期間"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(442, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "認知症自立度"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(230, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "障害老人自立度"
        '
        'MyR4_verticalPageButtion1
        '
        Me.MyR4_verticalPageButtion1._ボタン状態 = 施設版.MyR4_verticalPageButtion.enIsボタン状態.インテーク
        Me.MyR4_verticalPageButtion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyR4_verticalPageButtion1.Location = New System.Drawing.Point(24, 114)
        Me.MyR4_verticalPageButtion1.Name = "MyR4_verticalPageButtion1"
        Me.MyR4_verticalPageButtion1.Size = New System.Drawing.Size(180, 527)
        Me.MyR4_verticalPageButtion1.TabIndex = 0
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.アセスメント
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
        Me.My利用者パネル1.TabIndex = 10
        '
        'fR4_7_総合計画書1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.MyR4_verticalPageButtion1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fR4_7_総合計画書1"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gb12_援助方針.ResumeLayout(False)
        Me.gb11_意向.ResumeLayout(False)
        Me.gb10_支援相談員.ResumeLayout(False)
        Me.gb10_支援相談員.PerformLayout()
        Me.gb9_栄養.ResumeLayout(False)
        Me.gb9_栄養.PerformLayout()
        Me.gb8_看護.ResumeLayout(False)
        Me.gb8_看護.PerformLayout()
        Me.gb7_医師.ResumeLayout(False)
        Me.gb7_医師.PerformLayout()
        Me.gb6_リハビリ.ResumeLayout(False)
        Me.gb6_リハビリ.PerformLayout()
        Me.gb5_介護.ResumeLayout(False)
        Me.gb5_介護.PerformLayout()
        Me.gb3_発症及び経過.ResumeLayout(False)
        Me.gb2_原因疾患.ResumeLayout(False)
        Me.gb1_基本情報.ResumeLayout(False)
        Me.gb1_基本情報.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As 施設版.My利用者パネル
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyR4_verticalPageButtion1 As 施設版.MyR4_verticalPageButtion
    Friend WithEvents gb1_基本情報 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate2 As 施設版.MyDate
    Friend WithEvents MyDate1 As 施設版.MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gb2_原因疾患 As System.Windows.Forms.GroupBox
    Friend WithEvents txt1_原因疾患 As 施設版.TransTextbox
    Friend WithEvents gb10_支援相談員 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt9_支援相談員 As 施設版.TransTextbox
    Friend WithEvents gb9_栄養 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt8_栄養 As 施設版.TransTextbox
    Friend WithEvents gb8_看護 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt7_看護 As 施設版.TransTextbox
    Friend WithEvents gb7_医師 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt6_医師 As 施設版.TransTextbox
    Friend WithEvents gb6_リハビリ As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt5_リハビリ As 施設版.TransTextbox
    Friend WithEvents gb5_介護 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt4_介護 As 施設版.TransTextbox
    Friend WithEvents lblアセスメント As System.Windows.Forms.Label
    Friend WithEvents gb3_発症及び経過 As System.Windows.Forms.GroupBox
    Friend WithEvents txt2_発症及び経過 As 施設版.TransTextbox
    Friend WithEvents gb12_援助方針 As System.Windows.Forms.GroupBox
    Friend WithEvents txt11_援助方針 As 施設版.TransTextbox
    Friend WithEvents gb11_意向 As System.Windows.Forms.GroupBox
    Friend WithEvents txt10_意向 As 施設版.TransTextbox
    Friend WithEvents lbl要介護度 As System.Windows.Forms.Label
    Friend WithEvents lbl認知症自立度 As System.Windows.Forms.Label
    Friend WithEvents lbl障害自立度 As System.Windows.Forms.Label
End Class
