<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_自社情報画面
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
        Me.Grp利用可能介護保険サービス = New System.Windows.Forms.GroupBox()
        Me.txtフォーカス逃すためのダミー = New System.Windows.Forms.TextBox()
        Me.cmbサービス提供票印刷用事業所名称 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmb事業所99 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmb事業所74 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所34 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所67 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所66 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所65 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所64 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所63 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所62 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所61 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所46 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所72 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所71 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所31 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所17 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所16 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所15 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所14 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所13 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所12 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所11 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所43 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl認知通所介護 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl予防訪問介護 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl訪問介護 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.住所 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt住所１_本人 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt住所2_本人 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chk自動引落しを行う = New System.Windows.Forms.CheckBox()
        Me.grp口座振替情報 = New System.Windows.Forms.GroupBox()
        Me.grp汎用_集金代行業者 = New System.Windows.Forms.GroupBox()
        Me.cmb集金代行業者_汎用_新規コード = New System.Windows.Forms.ComboBox()
        Me.cmb集金代行業者_汎用_コード区分 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt集金代行業者_汎用_顧客番号14桁 = New System.Windows.Forms.TextBox()
        Me.lbl集金代行業者_汎用_顧客番号14桁 = New System.Windows.Forms.Label()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.zBase振替日 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.RadioButton221 = New System.Windows.Forms.RadioButton()
        Me.RadioButton222 = New System.Windows.Forms.RadioButton()
        Me.cmb集金代行会社 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmb預金科目 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.MyNumeric1 = New 施設版.MyNumeric()
        Me.MyHistoryCombo4 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo3 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo2 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.MyTel3 = New 施設版.MyTel()
        Me.MyTel1 = New 施設版.MyTel()
        Me.hist市区町村_本人 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_本人 = New 施設版.MyHistoryCombo()
        Me.zip施設住所 = New 施設版.MyYubin()
        Me.Grp利用可能介護保険サービス.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.住所.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grp口座振替情報.SuspendLayout()
        Me.grp汎用_集金代行業者.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.zBase振替日.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grp利用可能介護保険サービス
        '
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.txtフォーカス逃すためのダミー)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmbサービス提供票印刷用事業所名称)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label27)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所99)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label26)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所74)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所34)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所67)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所66)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所65)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所64)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所63)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所62)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所61)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所46)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所72)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所71)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所31)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所17)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所16)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所15)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所14)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所13)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所12)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所11)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.cmb事業所43)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label12)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label14)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label15)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label16)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label18)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label10)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label11)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label9)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.lbl認知通所介護)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label7)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.lbl予防訪問介護)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label6)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label20)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label5)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label4)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label3)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label2)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label1)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label24)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.Label17)
        Me.Grp利用可能介護保険サービス.Controls.Add(Me.lbl訪問介護)
        Me.Grp利用可能介護保険サービス.Location = New System.Drawing.Point(11, 18)
        Me.Grp利用可能介護保険サービス.Name = "Grp利用可能介護保険サービス"
        Me.Grp利用可能介護保険サービス.Size = New System.Drawing.Size(927, 310)
        Me.Grp利用可能介護保険サービス.TabIndex = 0
        Me.Grp利用可能介護保険サービス.TabStop = False
        Me.Grp利用可能介護保険サービス.Text = "利用可能介護保険サービス"
        '
        'txtフォーカス逃すためのダミー
        '
        Me.txtフォーカス逃すためのダミー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtフォーカス逃すためのダミー.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtフォーカス逃すためのダミー.Location = New System.Drawing.Point(950, 18)
        Me.txtフォーカス逃すためのダミー.Name = "txtフォーカス逃すためのダミー"
        Me.txtフォーカス逃すためのダミー.Size = New System.Drawing.Size(20, 20)
        Me.txtフォーカス逃すためのダミー.TabIndex = 0
        Me.txtフォーカス逃すためのダミー.Tag = ""
        '
        'cmbサービス提供票印刷用事業所名称
        '
        Me.cmbサービス提供票印刷用事業所名称.DropDownWidth = 530
        Me.cmbサービス提供票印刷用事業所名称.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbサービス提供票印刷用事業所名称.FormattingEnabled = True
        Me.cmbサービス提供票印刷用事業所名称.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmbサービス提供票印刷用事業所名称.Location = New System.Drawing.Point(604, 287)
        Me.cmbサービス提供票印刷用事業所名称.MaxLength = 50
        Me.cmbサービス提供票印刷用事業所名称.Name = "cmbサービス提供票印刷用事業所名称"
        Me.cmbサービス提供票印刷用事業所名称.Size = New System.Drawing.Size(277, 20)
        Me.cmbサービス提供票印刷用事業所名称.TabIndex = 268
        Me.cmbサービス提供票印刷用事業所名称.Tag = "サービス提供票用名称,varchar,100"
        Me.cmbサービス提供票印刷用事業所名称.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(445, 290)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(148, 12)
        Me.Label27.TabIndex = 267
        Me.Label27.Text = "サービス提供票印刷時の名称"
        Me.Label27.Visible = False
        '
        'cmb事業所99
        '
        Me.cmb事業所99.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所99.DropDownWidth = 530
        Me.cmb事業所99.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所99.FormattingEnabled = True
        Me.cmb事業所99.Location = New System.Drawing.Point(136, 282)
        Me.cmb事業所99.Name = "cmb事業所99"
        Me.cmb事業所99.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所99.TabIndex = 266
        Me.cmb事業所99.Tag = "自己_PK_事業所_99,varchar,16"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 285)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(78, 12)
        Me.Label26.TabIndex = 265
        Me.Label26.Text = "保険外サービス"
        '
        'cmb事業所74
        '
        Me.cmb事業所74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所74.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所74.FormattingEnabled = True
        Me.cmb事業所74.Location = New System.Drawing.Point(604, 253)
        Me.cmb事業所74.Name = "cmb事業所74"
        Me.cmb事業所74.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所74.TabIndex = 264
        Me.cmb事業所74.Tag = "自己_PK_事業所_74,varchar,16"
        '
        'cmb事業所34
        '
        Me.cmb事業所34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所34.FormattingEnabled = True
        Me.cmb事業所34.Location = New System.Drawing.Point(604, 209)
        Me.cmb事業所34.Name = "cmb事業所34"
        Me.cmb事業所34.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所34.TabIndex = 263
        Me.cmb事業所34.Tag = "自己_PK_事業所_34,varchar,16"
        '
        'cmb事業所67
        '
        Me.cmb事業所67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所67.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所67.FormattingEnabled = True
        Me.cmb事業所67.Location = New System.Drawing.Point(604, 187)
        Me.cmb事業所67.Name = "cmb事業所67"
        Me.cmb事業所67.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所67.TabIndex = 262
        Me.cmb事業所67.Tag = "自己_PK_事業所_67,varchar,16"
        '
        'cmb事業所66
        '
        Me.cmb事業所66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所66.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所66.FormattingEnabled = True
        Me.cmb事業所66.Location = New System.Drawing.Point(604, 165)
        Me.cmb事業所66.Name = "cmb事業所66"
        Me.cmb事業所66.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所66.TabIndex = 261
        Me.cmb事業所66.Tag = "自己_PK_事業所_66,varchar,16"
        '
        'cmb事業所65
        '
        Me.cmb事業所65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所65.FormattingEnabled = True
        Me.cmb事業所65.Location = New System.Drawing.Point(604, 143)
        Me.cmb事業所65.Name = "cmb事業所65"
        Me.cmb事業所65.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所65.TabIndex = 260
        Me.cmb事業所65.Tag = "自己_PK_事業所_65,varchar,16"
        '
        'cmb事業所64
        '
        Me.cmb事業所64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所64.FormattingEnabled = True
        Me.cmb事業所64.Location = New System.Drawing.Point(604, 121)
        Me.cmb事業所64.Name = "cmb事業所64"
        Me.cmb事業所64.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所64.TabIndex = 259
        Me.cmb事業所64.Tag = "自己_PK_事業所_64,varchar,16"
        '
        'cmb事業所63
        '
        Me.cmb事業所63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所63.FormattingEnabled = True
        Me.cmb事業所63.Location = New System.Drawing.Point(604, 99)
        Me.cmb事業所63.Name = "cmb事業所63"
        Me.cmb事業所63.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所63.TabIndex = 258
        Me.cmb事業所63.Tag = "自己_PK_事業所_63,varchar,16"
        '
        'cmb事業所62
        '
        Me.cmb事業所62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所62.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所62.FormattingEnabled = True
        Me.cmb事業所62.Location = New System.Drawing.Point(604, 77)
        Me.cmb事業所62.Name = "cmb事業所62"
        Me.cmb事業所62.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所62.TabIndex = 257
        Me.cmb事業所62.Tag = "自己_PK_事業所_62,varchar,16"
        '
        'cmb事業所61
        '
        Me.cmb事業所61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所61.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所61.FormattingEnabled = True
        Me.cmb事業所61.Location = New System.Drawing.Point(604, 55)
        Me.cmb事業所61.Name = "cmb事業所61"
        Me.cmb事業所61.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所61.TabIndex = 256
        Me.cmb事業所61.Tag = "自己_PK_事業所_61,varchar,16"
        '
        'cmb事業所46
        '
        Me.cmb事業所46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所46.FormattingEnabled = True
        Me.cmb事業所46.Location = New System.Drawing.Point(604, 33)
        Me.cmb事業所46.Name = "cmb事業所46"
        Me.cmb事業所46.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所46.TabIndex = 255
        Me.cmb事業所46.Tag = "自己_PK_事業所_46,varchar,16"
        '
        'cmb事業所72
        '
        Me.cmb事業所72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所72.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所72.FormattingEnabled = True
        Me.cmb事業所72.Location = New System.Drawing.Point(136, 253)
        Me.cmb事業所72.Name = "cmb事業所72"
        Me.cmb事業所72.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所72.TabIndex = 254
        Me.cmb事業所72.Tag = "自己_PK_事業所_72,varchar,16"
        '
        'cmb事業所71
        '
        Me.cmb事業所71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所71.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所71.FormattingEnabled = True
        Me.cmb事業所71.Location = New System.Drawing.Point(136, 231)
        Me.cmb事業所71.Name = "cmb事業所71"
        Me.cmb事業所71.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所71.TabIndex = 253
        Me.cmb事業所71.Tag = "自己_PK_事業所_71,varchar,16"
        '
        'cmb事業所31
        '
        Me.cmb事業所31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所31.FormattingEnabled = True
        Me.cmb事業所31.Location = New System.Drawing.Point(136, 209)
        Me.cmb事業所31.Name = "cmb事業所31"
        Me.cmb事業所31.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所31.TabIndex = 252
        Me.cmb事業所31.Tag = "自己_PK_事業所_31,varchar,16"
        '
        'cmb事業所17
        '
        Me.cmb事業所17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所17.FormattingEnabled = True
        Me.cmb事業所17.Location = New System.Drawing.Point(136, 187)
        Me.cmb事業所17.Name = "cmb事業所17"
        Me.cmb事業所17.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所17.TabIndex = 251
        Me.cmb事業所17.Tag = "自己_PK_事業所_17,varchar,16"
        '
        'cmb事業所16
        '
        Me.cmb事業所16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所16.FormattingEnabled = True
        Me.cmb事業所16.Location = New System.Drawing.Point(136, 165)
        Me.cmb事業所16.Name = "cmb事業所16"
        Me.cmb事業所16.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所16.TabIndex = 250
        Me.cmb事業所16.Tag = "自己_PK_事業所_16,varchar,16"
        '
        'cmb事業所15
        '
        Me.cmb事業所15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所15.FormattingEnabled = True
        Me.cmb事業所15.Location = New System.Drawing.Point(136, 143)
        Me.cmb事業所15.Name = "cmb事業所15"
        Me.cmb事業所15.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所15.TabIndex = 249
        Me.cmb事業所15.Tag = "自己_PK_事業所_15,varchar,16"
        '
        'cmb事業所14
        '
        Me.cmb事業所14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所14.FormattingEnabled = True
        Me.cmb事業所14.Location = New System.Drawing.Point(136, 121)
        Me.cmb事業所14.Name = "cmb事業所14"
        Me.cmb事業所14.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所14.TabIndex = 248
        Me.cmb事業所14.Tag = "自己_PK_事業所_14,varchar,16"
        '
        'cmb事業所13
        '
        Me.cmb事業所13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所13.FormattingEnabled = True
        Me.cmb事業所13.Location = New System.Drawing.Point(136, 99)
        Me.cmb事業所13.Name = "cmb事業所13"
        Me.cmb事業所13.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所13.TabIndex = 247
        Me.cmb事業所13.Tag = "自己_PK_事業所_13,varchar,16"
        '
        'cmb事業所12
        '
        Me.cmb事業所12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所12.FormattingEnabled = True
        Me.cmb事業所12.Location = New System.Drawing.Point(136, 77)
        Me.cmb事業所12.Name = "cmb事業所12"
        Me.cmb事業所12.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所12.TabIndex = 246
        Me.cmb事業所12.Tag = "自己_PK_事業所_12,varchar,16"
        '
        'cmb事業所11
        '
        Me.cmb事業所11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所11.FormattingEnabled = True
        Me.cmb事業所11.Location = New System.Drawing.Point(136, 55)
        Me.cmb事業所11.Name = "cmb事業所11"
        Me.cmb事業所11.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所11.TabIndex = 245
        Me.cmb事業所11.Tag = "自己_PK_事業所_11,varchar,16"
        '
        'cmb事業所43
        '
        Me.cmb事業所43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所43.FormattingEnabled = True
        Me.cmb事業所43.Location = New System.Drawing.Point(136, 33)
        Me.cmb事業所43.Name = "cmb事業所43"
        Me.cmb事業所43.Size = New System.Drawing.Size(277, 20)
        Me.cmb事業所43.TabIndex = 244
        Me.cmb事業所43.Tag = "自己_PK_事業所_43,varchar,16"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(445, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(139, 12)
        Me.Label12.TabIndex = 231
        Me.Label12.Text = "74.介護予防認知通所介護"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(445, 212)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(139, 12)
        Me.Label14.TabIndex = 229
        Me.Label14.Text = "34.介護予防居宅療養指導"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(445, 190)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(139, 12)
        Me.Label15.TabIndex = 228
        Me.Label15.Text = "67.介護予防福祉用具貸与"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(445, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(123, 12)
        Me.Label16.TabIndex = 227
        Me.Label16.Text = "66.介護予防通所リハビリ"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(445, 146)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 12)
        Me.Label18.TabIndex = 226
        Me.Label18.Text = "65.介護予防通所介護"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(445, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 12)
        Me.Label10.TabIndex = 225
        Me.Label10.Text = "64.介護予防訪問リハビリ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(445, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 12)
        Me.Label11.TabIndex = 224
        Me.Label11.Text = "63.介護予防訪問看護"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(445, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 12)
        Me.Label9.TabIndex = 223
        Me.Label9.Text = "62.介護予防訪問入浴介護"
        '
        'lbl認知通所介護
        '
        Me.lbl認知通所介護.AutoSize = True
        Me.lbl認知通所介護.Location = New System.Drawing.Point(6, 256)
        Me.lbl認知通所介護.Name = "lbl認知通所介護"
        Me.lbl認知通所介護.Size = New System.Drawing.Size(91, 12)
        Me.lbl認知通所介護.TabIndex = 222
        Me.lbl認知通所介護.Text = "72.認知通所介護"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 12)
        Me.Label7.TabIndex = 221
        Me.Label7.Text = "71.夜間訪問介護"
        '
        'lbl予防訪問介護
        '
        Me.lbl予防訪問介護.AutoSize = True
        Me.lbl予防訪問介護.Location = New System.Drawing.Point(445, 58)
        Me.lbl予防訪問介護.Name = "lbl予防訪問介護"
        Me.lbl予防訪問介護.Size = New System.Drawing.Size(115, 12)
        Me.lbl予防訪問介護.TabIndex = 202
        Me.lbl予防訪問介護.Text = "61.介護予防訪問介護"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 12)
        Me.Label6.TabIndex = 220
        Me.Label6.Text = "31.居宅療養指導"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(445, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 12)
        Me.Label20.TabIndex = 200
        Me.Label20.Text = "46.介護予防支援"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 12)
        Me.Label5.TabIndex = 219
        Me.Label5.Text = "17.福祉用具貸与"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 12)
        Me.Label4.TabIndex = 218
        Me.Label4.Text = "16.通所リハビリ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 12)
        Me.Label3.TabIndex = 217
        Me.Label3.Text = "14.訪問リハビリ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 12)
        Me.Label2.TabIndex = 216
        Me.Label2.Text = "13.訪問看護"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 12)
        Me.Label1.TabIndex = 215
        Me.Label1.Text = "12.訪問入浴介護"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 146)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 12)
        Me.Label24.TabIndex = 204
        Me.Label24.Text = "15.通所介護"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "43.居宅介護支援"
        '
        'lbl訪問介護
        '
        Me.lbl訪問介護.AutoSize = True
        Me.lbl訪問介護.Location = New System.Drawing.Point(6, 58)
        Me.lbl訪問介護.Name = "lbl訪問介護"
        Me.lbl訪問介護.Size = New System.Drawing.Size(67, 12)
        Me.lbl訪問介護.TabIndex = 201
        Me.lbl訪問介護.Text = "11.訪問介護"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Grp利用可能介護保険サービス)
        Me.Panel1.Location = New System.Drawing.Point(29, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(945, 335)
        Me.Panel1.TabIndex = 205
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(909, 42)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 204
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_8_登録
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1018, 728)
        Me.PictureBox1.TabIndex = 202
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Location = New System.Drawing.Point(29, 510)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(652, 128)
        Me.GroupBox2.TabIndex = 219
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "請求書・領収書　備考"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(331, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 202
        Me.Label19.Text = "領収書備考"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(335, 40)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(304, 74)
        Me.TextBox1.TabIndex = 201
        Me.TextBox1.Tag = "請求_領収書備考,varchar,400"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(16, 40)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(304, 74)
        Me.TextBox2.TabIndex = 199
        Me.TextBox2.Tag = "請求_請求書備考,varchar,400"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(12, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 200
        Me.Label30.Text = "請求書備考"
        '
        '住所
        '
        Me.住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.住所.Controls.Add(Me.MyTel3)
        Me.住所.Controls.Add(Me.Label23)
        Me.住所.Controls.Add(Me.txt住所１_本人)
        Me.住所.Controls.Add(Me.MyTel1)
        Me.住所.Controls.Add(Me.TextBox3)
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        Me.住所.Controls.Add(Me.Label25)
        Me.住所.Controls.Add(Me.Label28)
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        Me.住所.Controls.Add(Me.zip施設住所)
        Me.住所.Controls.Add(Me.txt住所2_本人)
        Me.住所.Controls.Add(Me.Label29)
        Me.住所.Location = New System.Drawing.Point(360, 420)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(614, 90)
        Me.住所.TabIndex = 270
        Me.住所.TabStop = False
        Me.住所.Text = "施設住所"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(485, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(27, 12)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "FAX"
        '
        'txt住所１_本人
        '
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_本人.Location = New System.Drawing.Point(25, 62)
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所１_本人.TabIndex = 6
        Me.txt住所１_本人.Tag = "施設住所_その他,varchar,100"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(41, 15)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(300, 20)
        Me.TextBox3.TabIndex = 36
        Me.TextBox3.Tag = "施設_名称,varchar,100"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(363, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 12)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "TEL"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "名称"
        '
        'txt住所2_本人
        '
        Me.txt住所2_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_本人.Location = New System.Drawing.Point(345, 62)
        Me.txt住所2_本人.Name = "txt住所2_本人"
        Me.txt住所2_本人.Size = New System.Drawing.Size(255, 20)
        Me.txt住所2_本人.TabIndex = 7
        Me.txt住所2_本人.Tag = "施設住所_その他2,varchar,100"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(9, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 22
        Me.Label29.Text = "〒"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.Controls.Add(Me.chk自動引落しを行う)
        Me.Panel3.Controls.Add(Me.grp口座振替情報)
        Me.Panel3.Location = New System.Drawing.Point(687, 510)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(287, 137)
        Me.Panel3.TabIndex = 271
        '
        'chk自動引落しを行う
        '
        Me.chk自動引落しを行う.AutoSize = True
        Me.chk自動引落しを行う.Location = New System.Drawing.Point(12, 8)
        Me.chk自動引落しを行う.Name = "chk自動引落しを行う"
        Me.chk自動引落しを行う.Size = New System.Drawing.Size(109, 16)
        Me.chk自動引落しを行う.TabIndex = 0
        Me.chk自動引落しを行う.Tag = "自動引落しを行う,varchar,1"
        Me.chk自動引落しを行う.Text = "自動引落しを行う"
        Me.chk自動引落しを行う.UseVisualStyleBackColor = True
        '
        'grp口座振替情報
        '
        Me.grp口座振替情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp口座振替情報.Controls.Add(Me.grp汎用_集金代行業者)
        Me.grp口座振替情報.Controls.Add(Me.GroupBox51)
        Me.grp口座振替情報.Controls.Add(Me.cmb集金代行会社)
        Me.grp口座振替情報.Controls.Add(Me.Label45)
        Me.grp口座振替情報.Controls.Add(Me.TextBox8)
        Me.grp口座振替情報.Controls.Add(Me.Label34)
        Me.grp口座振替情報.Controls.Add(Me.TextBox7)
        Me.grp口座振替情報.Controls.Add(Me.Label35)
        Me.grp口座振替情報.Controls.Add(Me.TextBox6)
        Me.grp口座振替情報.Controls.Add(Me.Label41)
        Me.grp口座振替情報.Controls.Add(Me.cmb預金科目)
        Me.grp口座振替情報.Controls.Add(Me.Label40)
        Me.grp口座振替情報.Controls.Add(Me.Label39)
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo4)
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo3)
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo2)
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo1)
        Me.grp口座振替情報.Controls.Add(Me.Label38)
        Me.grp口座振替情報.Controls.Add(Me.Label37)
        Me.grp口座振替情報.Controls.Add(Me.Label36)
        Me.grp口座振替情報.Controls.Add(Me.TextBox5)
        Me.grp口座振替情報.Controls.Add(Me.Label43)
        Me.grp口座振替情報.Controls.Add(Me.TextBox4)
        Me.grp口座振替情報.Controls.Add(Me.Label44)
        Me.grp口座振替情報.Location = New System.Drawing.Point(3, 29)
        Me.grp口座振替情報.Name = "grp口座振替情報"
        Me.grp口座振替情報.Size = New System.Drawing.Size(261, 456)
        Me.grp口座振替情報.TabIndex = 1
        Me.grp口座振替情報.TabStop = False
        Me.grp口座振替情報.Text = "口座振替情報"
        '
        'grp汎用_集金代行業者
        '
        Me.grp汎用_集金代行業者.Controls.Add(Me.cmb集金代行業者_汎用_新規コード)
        Me.grp汎用_集金代行業者.Controls.Add(Me.cmb集金代行業者_汎用_コード区分)
        Me.grp汎用_集金代行業者.Controls.Add(Me.Label47)
        Me.grp汎用_集金代行業者.Controls.Add(Me.Label46)
        Me.grp汎用_集金代行業者.Controls.Add(Me.txt集金代行業者_汎用_顧客番号14桁)
        Me.grp汎用_集金代行業者.Controls.Add(Me.lbl集金代行業者_汎用_顧客番号14桁)
        Me.grp汎用_集金代行業者.Location = New System.Drawing.Point(10, 344)
        Me.grp汎用_集金代行業者.Name = "grp汎用_集金代行業者"
        Me.grp汎用_集金代行業者.Size = New System.Drawing.Size(229, 103)
        Me.grp汎用_集金代行業者.TabIndex = 272
        Me.grp汎用_集金代行業者.TabStop = False
        Me.grp汎用_集金代行業者.Text = "【汎用】を選択した時"
        '
        'cmb集金代行業者_汎用_新規コード
        '
        Me.cmb集金代行業者_汎用_新規コード.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb集金代行業者_汎用_新規コード.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb集金代行業者_汎用_新規コード.FormattingEnabled = True
        Me.cmb集金代行業者_汎用_新規コード.Location = New System.Drawing.Point(106, 50)
        Me.cmb集金代行業者_汎用_新規コード.Name = "cmb集金代行業者_汎用_新規コード"
        Me.cmb集金代行業者_汎用_新規コード.Size = New System.Drawing.Size(86, 20)
        Me.cmb集金代行業者_汎用_新規コード.TabIndex = 274
        Me.cmb集金代行業者_汎用_新規コード.Tag = "集金代行会社_汎用_新規コード,varchar,1"
        '
        'cmb集金代行業者_汎用_コード区分
        '
        Me.cmb集金代行業者_汎用_コード区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb集金代行業者_汎用_コード区分.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb集金代行業者_汎用_コード区分.FormattingEnabled = True
        Me.cmb集金代行業者_汎用_コード区分.Location = New System.Drawing.Point(106, 21)
        Me.cmb集金代行業者_汎用_コード区分.Name = "cmb集金代行業者_汎用_コード区分"
        Me.cmb集金代行業者_汎用_コード区分.Size = New System.Drawing.Size(86, 20)
        Me.cmb集金代行業者_汎用_コード区分.TabIndex = 273
        Me.cmb集金代行業者_汎用_コード区分.Tag = "集金代行会社_汎用_コード区分,varchar,1"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(11, 53)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(56, 12)
        Me.Label47.TabIndex = 272
        Me.Label47.Text = "新規コード"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(11, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(56, 12)
        Me.Label46.TabIndex = 271
        Me.Label46.Text = "コード区分"
        '
        'txt集金代行業者_汎用_顧客番号14桁
        '
        Me.txt集金代行業者_汎用_顧客番号14桁.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt集金代行業者_汎用_顧客番号14桁.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt集金代行業者_汎用_顧客番号14桁.Location = New System.Drawing.Point(106, 78)
        Me.txt集金代行業者_汎用_顧客番号14桁.Name = "txt集金代行業者_汎用_顧客番号14桁"
        Me.txt集金代行業者_汎用_顧客番号14桁.Size = New System.Drawing.Size(109, 20)
        Me.txt集金代行業者_汎用_顧客番号14桁.TabIndex = 269
        Me.txt集金代行業者_汎用_顧客番号14桁.Tag = "集金代行会社_汎用_顧客番号上14桁,varchar,14"
        Me.txt集金代行業者_汎用_顧客番号14桁.Text = "123456789A1234"
        '
        'lbl集金代行業者_汎用_顧客番号14桁
        '
        Me.lbl集金代行業者_汎用_顧客番号14桁.AutoSize = True
        Me.lbl集金代行業者_汎用_顧客番号14桁.Location = New System.Drawing.Point(11, 82)
        Me.lbl集金代行業者_汎用_顧客番号14桁.Name = "lbl集金代行業者_汎用_顧客番号14桁"
        Me.lbl集金代行業者_汎用_顧客番号14桁.Size = New System.Drawing.Size(89, 12)
        Me.lbl集金代行業者_汎用_顧客番号14桁.TabIndex = 270
        Me.lbl集金代行業者_汎用_顧客番号14桁.Text = "顧客番号上14桁"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.zBase振替日)
        Me.GroupBox51.Controls.Add(Me.RadioButton221)
        Me.GroupBox51.Controls.Add(Me.RadioButton222)
        Me.GroupBox51.Location = New System.Drawing.Point(6, 253)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(162, 54)
        Me.GroupBox51.TabIndex = 268
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "振替日"
        '
        'zBase振替日
        '
        Me.zBase振替日.Controls.Add(Me.MyNumeric1)
        Me.zBase振替日.Controls.Add(Me.Label42)
        Me.zBase振替日.Location = New System.Drawing.Point(90, 14)
        Me.zBase振替日.Name = "zBase振替日"
        Me.zBase振替日.Size = New System.Drawing.Size(57, 20)
        Me.zBase振替日.TabIndex = 269
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(36, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 12)
        Me.Label42.TabIndex = 261
        Me.Label42.Text = "日"
        '
        'RadioButton221
        '
        Me.RadioButton221.AutoSize = True
        Me.RadioButton221.Location = New System.Drawing.Point(19, 15)
        Me.RadioButton221.Name = "RadioButton221"
        Me.RadioButton221.Size = New System.Drawing.Size(57, 16)
        Me.RadioButton221.TabIndex = 1
        Me.RadioButton221.TabStop = True
        Me.RadioButton221.Tag = "振替月_区分,varchar,20,0.翌月"
        Me.RadioButton221.Text = "翌月の"
        Me.RadioButton221.UseVisualStyleBackColor = True
        '
        'RadioButton222
        '
        Me.RadioButton222.AutoSize = True
        Me.RadioButton222.Location = New System.Drawing.Point(19, 35)
        Me.RadioButton222.Name = "RadioButton222"
        Me.RadioButton222.Size = New System.Drawing.Size(69, 16)
        Me.RadioButton222.TabIndex = 0
        Me.RadioButton222.TabStop = True
        Me.RadioButton222.Tag = "振替月_区分,varchar,20,1.翌々月"
        Me.RadioButton222.Text = "翌々月の"
        Me.RadioButton222.UseVisualStyleBackColor = True
        '
        'cmb集金代行会社
        '
        Me.cmb集金代行会社.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb集金代行会社.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb集金代行会社.FormattingEnabled = True
        Me.cmb集金代行会社.Location = New System.Drawing.Point(97, 16)
        Me.cmb集金代行会社.Name = "cmb集金代行会社"
        Me.cmb集金代行会社.Size = New System.Drawing.Size(151, 20)
        Me.cmb集金代行会社.TabIndex = 266
        Me.cmb集金代行会社.Tag = "集金代行会社,varchar,100"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 19)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 12)
        Me.Label45.TabIndex = 267
        Me.Label45.Text = "集金代行会社"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox8.Location = New System.Drawing.Point(93, 314)
        Me.TextBox8.MaxLength = 50
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(162, 20)
        Me.TextBox8.TabIndex = 12
        Me.TextBox8.Tag = "引落しファイル名,varchar,100"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 318)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 12)
        Me.Label34.TabIndex = 265
        Me.Label34.Text = "引落しファイル名"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox7.Location = New System.Drawing.Point(82, 93)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(173, 20)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.Tag = "委託者名下,varchar,20"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 97)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 263
        Me.Label35.Text = "委託者名下"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(82, 229)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(58, 20)
        Me.TextBox6.TabIndex = 8
        Me.TextBox6.Tag = "口座番号,varchar,7"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 233)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 258
        Me.Label41.Text = "口座番号"
        '
        'cmb預金科目
        '
        Me.cmb預金科目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb預金科目.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb預金科目.FormattingEnabled = True
        Me.cmb預金科目.Location = New System.Drawing.Point(82, 207)
        Me.cmb預金科目.Name = "cmb預金科目"
        Me.cmb預金科目.Size = New System.Drawing.Size(86, 20)
        Me.cmb預金科目.TabIndex = 7
        Me.cmb預金科目.Tag = "預金科目,varchar,50"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 210)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 12)
        Me.Label40.TabIndex = 55
        Me.Label40.Text = "預金科目"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 188)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 12)
        Me.Label39.TabIndex = 53
        Me.Label39.Text = "支店名"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 144)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 48
        Me.Label38.Text = "銀行名"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 165)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 12)
        Me.Label37.TabIndex = 46
        Me.Label37.Text = "支店コード"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 122)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 12)
        Me.Label36.TabIndex = 43
        Me.Label36.Text = "銀行コード"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox5.Location = New System.Drawing.Point(82, 67)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(173, 20)
        Me.TextBox5.TabIndex = 1
        Me.TextBox5.Tag = "委託者名上,varchar,20"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(8, 71)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 41
        Me.Label43.Text = "委託者名上"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(82, 43)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(90, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "委託者コード,varchar,10"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 47)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(68, 12)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "委託者コード"
        '
        'MyNumeric1
        '
        Me.MyNumeric1._MyToolTip = ""
        Me.MyNumeric1.BackColor = System.Drawing.Color.White
        Me.MyNumeric1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric1.Isピリオドを許可する = False
        Me.MyNumeric1.Isマイナスを許可する = False
        Me.MyNumeric1.Location = New System.Drawing.Point(4, 0)
        Me.MyNumeric1.Name = "MyNumeric1"
        Me.MyNumeric1.Size = New System.Drawing.Size(29, 17)
        Me.MyNumeric1.TabIndex = 11
        Me.MyNumeric1.Tag = "振替日,int"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 15
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = True
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "取引支店名"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(82, 184)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(173, 20)
        Me.MyHistoryCombo4.TabIndex = 6
        Me.MyHistoryCombo4.Tag = "取引支店名,varchar,15"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 3
        Me.MyHistoryCombo3._Myかな漢字モード = False
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "取引支店番号"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(82, 162)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(44, 20)
        Me.MyHistoryCombo3.TabIndex = 5
        Me.MyHistoryCombo3.Tag = "取引支店番号,varchar,3"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 15
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = True
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "取引銀行名"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(82, 140)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(173, 20)
        Me.MyHistoryCombo2.TabIndex = 4
        Me.MyHistoryCombo2.Tag = "取引銀行名,varchar,15"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 4
        Me.MyHistoryCombo1._Myかな漢字モード = False
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "取引銀行番号"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(82, 118)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(59, 20)
        Me.MyHistoryCombo1.TabIndex = 3
        Me.MyHistoryCombo1.Tag = "取引銀行番号,varchar,4"
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(515, 15)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(85, 20)
        Me.MyTel3.TabIndex = 33
        Me.MyTel3.Tag = "施設_FAX,varchar,18"
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(390, 15)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 20)
        Me.MyTel1.TabIndex = 32
        Me.MyTel1.Tag = "施設_TEL,varchar,18"
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人._MyMax漢字文字数 = 0
        Me.hist市区町村_本人._Myかな漢字モード = True
        Me.hist市区町村_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_本人._Myツールチップ = Nothing
        Me.hist市区町村_本人._Myデータ取得または設定 = ""
        Me.hist市区町村_本人._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_本人.BackColor = System.Drawing.Color.White
        Me.hist市区町村_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_本人.Location = New System.Drawing.Point(178, 39)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_本人.TabIndex = 5
        Me.hist市区町村_本人.Tag = "施設住所_市区町村,varchar,25"
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人._MyMax漢字文字数 = 0
        Me.hist都道府県_本人._Myかな漢字モード = True
        Me.hist都道府県_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_本人._Myツールチップ = Nothing
        Me.hist都道府県_本人._Myデータ取得または設定 = ""
        Me.hist都道府県_本人._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_本人.BackColor = System.Drawing.Color.White
        Me.hist都道府県_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_本人.Location = New System.Drawing.Point(90, 39)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_本人.TabIndex = 4
        Me.hist都道府県_本人.Tag = "施設住所_都道府県,varchar,25"
        '
        'zip施設住所
        '
        Me.zip施設住所._My郵便番号 = ""
        Me.zip施設住所.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip施設住所.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip施設住所.Location = New System.Drawing.Point(25, 39)
        Me.zip施設住所.Name = "zip施設住所"
        Me.zip施設住所.Size = New System.Drawing.Size(63, 20)
        Me.zip施設住所.TabIndex = 3
        Me.zip施設住所.Tag = "施設住所_郵便番号,varchar,8"
        '
        'f登録_自社情報画面
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1018, 728)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.住所)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f登録_自社情報画面"
        Me.ShowInTaskbar = False
        Me.Text = "登録_自社情報画面"
        Me.Grp利用可能介護保険サービス.ResumeLayout(False)
        Me.Grp利用可能介護保険サービス.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grp口座振替情報.ResumeLayout(False)
        Me.grp口座振替情報.PerformLayout()
        Me.grp汎用_集金代行業者.ResumeLayout(False)
        Me.grp汎用_集金代行業者.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.zBase振替日.ResumeLayout(False)
        Me.zBase振替日.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grp利用可能介護保険サービス As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl予防訪問介護 As System.Windows.Forms.Label
    Friend WithEvents lbl訪問介護 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl認知通所介護 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmb事業所16 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所15 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所14 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所13 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所12 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所43 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所74 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所34 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所67 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所66 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所65 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所64 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所63 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所62 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所61 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所46 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所72 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所71 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所31 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所17 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所99 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbサービス提供票印刷用事業所名称 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents 住所 As System.Windows.Forms.GroupBox
    Friend WithEvents MyTel3 As 施設版.MyTel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt住所１_本人 As System.Windows.Forms.TextBox
    Friend WithEvents MyTel1 As 施設版.MyTel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents hist市区町村_本人 As 施設版.MyHistoryCombo
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents hist都道府県_本人 As 施設版.MyHistoryCombo
    Friend WithEvents zip施設住所 As 施設版.MyYubin
    Friend WithEvents txt住所2_本人 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chk自動引落しを行う As System.Windows.Forms.CheckBox
    Friend WithEvents grp口座振替情報 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox
    Friend WithEvents zBase振替日 As System.Windows.Forms.Panel
    Friend WithEvents MyNumeric1 As 施設版.MyNumeric
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents RadioButton221 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton222 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb集金代行会社 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cmb預金科目 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo4 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo2 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo1 As 施設版.MyHistoryCombo
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtフォーカス逃すためのダミー As System.Windows.Forms.TextBox
    Friend WithEvents grp汎用_集金代行業者 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb集金代行業者_汎用_新規コード As System.Windows.Forms.ComboBox
    Friend WithEvents cmb集金代行業者_汎用_コード区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txt集金代行業者_汎用_顧客番号14桁 As System.Windows.Forms.TextBox
    Friend WithEvents lbl集金代行業者_汎用_顧客番号14桁 As System.Windows.Forms.Label
End Class
