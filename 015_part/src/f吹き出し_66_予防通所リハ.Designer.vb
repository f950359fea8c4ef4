<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_66_予防通所リハ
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
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton()
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radio減算_なし = New System.Windows.Forms.RadioButton()
        Me.line_gray = New System.Windows.Forms.PictureBox()
        Me.chk口腔機能向上加算 = New System.Windows.Forms.CheckBox()
        Me.chk栄養改善加算 = New System.Windows.Forms.CheckBox()
        Me.chk運動器機能向上加算 = New System.Windows.Forms.CheckBox()
        Me.baseサービス種類 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.radio単位3_提供時間 = New System.Windows.Forms.RadioButton()
        Me.radio単位2_提供時間 = New System.Windows.Forms.RadioButton()
        Me.radio単位1_提供時間 = New System.Windows.Forms.RadioButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.time開始時間 = New 施設版.MyTime()
        Me.time終了時間 = New 施設版.MyTime()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox()
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox()
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox()
        Me.lbl日割り期間 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.radio給付単位_日割り = New System.Windows.Forms.RadioButton()
        Me.radio給付単位_１ヶ月 = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.dateカレンダー = New 施設版.MyCalendar()
        Me.picタイトル = New System.Windows.Forms.PictureBox()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.lbl単位数 = New System.Windows.Forms.Label()
        Me.line = New System.Windows.Forms.Panel()
        Me.line_white = New System.Windows.Forms.PictureBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.base背景 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel172 = New System.Windows.Forms.Panel()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.RadioButton393 = New System.Windows.Forms.RadioButton()
        Me.RadioButton394 = New System.Windows.Forms.RadioButton()
        Me.RadioButton395 = New System.Windows.Forms.RadioButton()
        Me.chk事業所評価加算 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl事業所名称 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.baseサービス種類.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.line.SuspendLayout()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'radio減算_職員欠員
        '
        Me.radio減算_職員欠員.AutoSize = True
        Me.radio減算_職員欠員.Location = New System.Drawing.Point(124, 3)
        Me.radio減算_職員欠員.Name = "radio減算_職員欠員"
        Me.radio減算_職員欠員.Size = New System.Drawing.Size(71, 16)
        Me.radio減算_職員欠員.TabIndex = 2
        Me.radio減算_職員欠員.TabStop = True
        Me.radio減算_職員欠員.Text = "職員欠員"
        Me.radio減算_職員欠員.UseVisualStyleBackColor = True
        '
        'radio減算_定員超過
        '
        Me.radio減算_定員超過.AutoSize = True
        Me.radio減算_定員超過.Location = New System.Drawing.Point(51, 3)
        Me.radio減算_定員超過.Name = "radio減算_定員超過"
        Me.radio減算_定員超過.Size = New System.Drawing.Size(71, 16)
        Me.radio減算_定員超過.TabIndex = 1
        Me.radio減算_定員超過.TabStop = True
        Me.radio減算_定員超過.Text = "定員超過"
        Me.radio減算_定員超過.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Gainsboro
        Me.Label30.Location = New System.Drawing.Point(15, 41)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 347
        Me.Label30.Text = "減算指定"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.radio減算_職員欠員)
        Me.Panel2.Controls.Add(Me.radio減算_定員超過)
        Me.Panel2.Controls.Add(Me.radio減算_なし)
        Me.Panel2.Location = New System.Drawing.Point(74, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(198, 20)
        Me.Panel2.TabIndex = 346
        '
        'radio減算_なし
        '
        Me.radio減算_なし.AutoSize = True
        Me.radio減算_なし.Location = New System.Drawing.Point(4, 3)
        Me.radio減算_なし.Name = "radio減算_なし"
        Me.radio減算_なし.Size = New System.Drawing.Size(42, 16)
        Me.radio減算_なし.TabIndex = 0
        Me.radio減算_なし.TabStop = True
        Me.radio減算_なし.Text = "なし"
        Me.radio減算_なし.UseVisualStyleBackColor = True
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, 0)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'chk口腔機能向上加算
        '
        Me.chk口腔機能向上加算.AutoSize = True
        Me.chk口腔機能向上加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk口腔機能向上加算.ForeColor = System.Drawing.Color.Black
        Me.chk口腔機能向上加算.Location = New System.Drawing.Point(12, 86)
        Me.chk口腔機能向上加算.Name = "chk口腔機能向上加算"
        Me.chk口腔機能向上加算.Size = New System.Drawing.Size(120, 16)
        Me.chk口腔機能向上加算.TabIndex = 373
        Me.chk口腔機能向上加算.Text = "口腔機能向上加算"
        Me.chk口腔機能向上加算.UseVisualStyleBackColor = False
        '
        'chk栄養改善加算
        '
        Me.chk栄養改善加算.AutoSize = True
        Me.chk栄養改善加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk栄養改善加算.ForeColor = System.Drawing.Color.Black
        Me.chk栄養改善加算.Location = New System.Drawing.Point(12, 66)
        Me.chk栄養改善加算.Name = "chk栄養改善加算"
        Me.chk栄養改善加算.Size = New System.Drawing.Size(96, 16)
        Me.chk栄養改善加算.TabIndex = 372
        Me.chk栄養改善加算.Text = "栄養改善加算"
        Me.chk栄養改善加算.UseVisualStyleBackColor = False
        '
        'chk運動器機能向上加算
        '
        Me.chk運動器機能向上加算.AutoSize = True
        Me.chk運動器機能向上加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk運動器機能向上加算.ForeColor = System.Drawing.Color.Black
        Me.chk運動器機能向上加算.Location = New System.Drawing.Point(12, 46)
        Me.chk運動器機能向上加算.Name = "chk運動器機能向上加算"
        Me.chk運動器機能向上加算.Size = New System.Drawing.Size(132, 16)
        Me.chk運動器機能向上加算.TabIndex = 371
        Me.chk運動器機能向上加算.Text = "運動器機能向上加算"
        Me.chk運動器機能向上加算.UseVisualStyleBackColor = False
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.GroupBox2)
        Me.baseサービス種類.Controls.Add(Me.Panel3)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.btn削除)
        Me.baseサービス種類.Controls.Add(Me.dateカレンダー)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.lblMsg)
        Me.baseサービス種類.Controls.Add(Me.lbl単位数)
        Me.baseサービス種類.Controls.Add(Me.line)
        Me.baseサービス種類.Controls.Add(Me.btnOK)
        Me.baseサービス種類.Controls.Add(Me.btnCancel)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 0)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(505, 343)
        Me.baseサービス種類.TabIndex = 330
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.lblFrom)
        Me.GroupBox2.Controls.Add(Me.lblDuration)
        Me.GroupBox2.Controls.Add(Me.time開始時間)
        Me.GroupBox2.Controls.Add(Me.time終了時間)
        Me.GroupBox2.Location = New System.Drawing.Point(163, 166)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(337, 104)
        Me.GroupBox2.TabIndex = 409
        Me.GroupBox2.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel7.Controls.Add(Me.radio単位3_提供時間)
        Me.Panel7.Controls.Add(Me.radio単位2_提供時間)
        Me.Panel7.Controls.Add(Me.radio単位1_提供時間)
        Me.Panel7.Location = New System.Drawing.Point(20, 35)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(289, 60)
        Me.Panel7.TabIndex = 407
        '
        'radio単位3_提供時間
        '
        Me.radio単位3_提供時間.AutoSize = True
        Me.radio単位3_提供時間.Location = New System.Drawing.Point(4, 39)
        Me.radio単位3_提供時間.Name = "radio単位3_提供時間"
        Me.radio単位3_提供時間.Size = New System.Drawing.Size(243, 16)
        Me.radio単位3_提供時間.TabIndex = 2
        Me.radio単位3_提供時間.TabStop = True
        Me.radio単位3_提供時間.Text = "単位3提供時間　13:00 ～ 15:35(155分未満)"
        Me.radio単位3_提供時間.UseVisualStyleBackColor = True
        '
        'radio単位2_提供時間
        '
        Me.radio単位2_提供時間.AutoSize = True
        Me.radio単位2_提供時間.Location = New System.Drawing.Point(4, 21)
        Me.radio単位2_提供時間.Name = "radio単位2_提供時間"
        Me.radio単位2_提供時間.Size = New System.Drawing.Size(243, 16)
        Me.radio単位2_提供時間.TabIndex = 1
        Me.radio単位2_提供時間.TabStop = True
        Me.radio単位2_提供時間.Text = "単位2提供時間　09:30 ～ 12:35(180分未満)"
        Me.radio単位2_提供時間.UseVisualStyleBackColor = True
        '
        'radio単位1_提供時間
        '
        Me.radio単位1_提供時間.AutoSize = True
        Me.radio単位1_提供時間.Location = New System.Drawing.Point(4, 3)
        Me.radio単位1_提供時間.Name = "radio単位1_提供時間"
        Me.radio単位1_提供時間.Size = New System.Drawing.Size(243, 16)
        Me.radio単位1_提供時間.TabIndex = 0
        Me.radio単位1_提供時間.TabStop = True
        Me.radio単位1_提供時間.Text = "単位1提供時間　09:30 ～ 15:35(365分未満)"
        Me.radio単位1_提供時間.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Location = New System.Drawing.Point(7, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "提供時間"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.BackColor = System.Drawing.Color.Gainsboro
        Me.lblFrom.Location = New System.Drawing.Point(123, 15)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(17, 12)
        Me.lblFrom.TabIndex = 17
        Me.lblFrom.Text = "～"
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDuration.Location = New System.Drawing.Point(199, 16)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(77, 12)
        Me.lblDuration.TabIndex = 18
        Me.lblDuration.Text = "【　　　分未満】"
        '
        'time開始時間
        '
        Me.time開始時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time開始時間.Location = New System.Drawing.Point(78, 12)
        Me.time開始時間.Name = "time開始時間"
        Me.time開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time開始時間.TabIndex = 2
        '
        'time終了時間
        '
        Me.time終了時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time終了時間.Location = New System.Drawing.Point(144, 12)
        Me.time終了時間.Name = "time終了時間"
        Me.time終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time終了時間.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.Panel3.Controls.Add(Me.chk口腔機能向上加算)
        Me.Panel3.Controls.Add(Me.cmb日割_終了日)
        Me.Panel3.Controls.Add(Me.chk栄養改善加算)
        Me.Panel3.Controls.Add(Me.cmb日割_開始日)
        Me.Panel3.Controls.Add(Me.chk運動器機能向上加算)
        Me.Panel3.Controls.Add(Me.lbl日割り期間)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Panel11)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Location = New System.Drawing.Point(171, 31)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(329, 128)
        Me.Panel3.TabIndex = 358
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(12, 106)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.Size = New System.Drawing.Size(180, 16)
        Me.chk若年性認知症ケア加算.TabIndex = 386
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        Me.chk若年性認知症ケア加算.UseVisualStyleBackColor = False
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb日割_終了日.FormattingEnabled = True
        Me.cmb日割_終了日.Location = New System.Drawing.Point(156, 20)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(35, 20)
        Me.cmb日割_終了日.TabIndex = 366
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb日割_開始日.FormattingEnabled = True
        Me.cmb日割_開始日.Location = New System.Drawing.Point(92, 20)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(35, 20)
        Me.cmb日割_開始日.TabIndex = 365
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.AutoSize = True
        Me.lbl日割り期間.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl日割り期間.Location = New System.Drawing.Point(204, 24)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.Size = New System.Drawing.Size(65, 12)
        Me.lbl日割り期間.TabIndex = 364
        Me.lbl日割り期間.Text = "【　　　日間】"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Location = New System.Drawing.Point(190, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 363
        Me.Label27.Text = "日"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Gainsboro
        Me.Label32.Location = New System.Drawing.Point(126, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 362
        Me.Label32.Text = "日～"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.Label21.ForeColor = System.Drawing.Color.Green
        Me.Label21.Location = New System.Drawing.Point(245, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 12)
        Me.Label21.TabIndex = 355
        Me.Label21.Text = "【月単位情報】"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.radio給付単位_日割り)
        Me.Panel11.Controls.Add(Me.radio給付単位_１ヶ月)
        Me.Panel11.Location = New System.Drawing.Point(73, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(133, 22)
        Me.Panel11.TabIndex = 354
        '
        'radio給付単位_日割り
        '
        Me.radio給付単位_日割り.AutoSize = True
        Me.radio給付単位_日割り.BackColor = System.Drawing.Color.Gainsboro
        Me.radio給付単位_日割り.Location = New System.Drawing.Point(73, 3)
        Me.radio給付単位_日割り.Name = "radio給付単位_日割り"
        Me.radio給付単位_日割り.Size = New System.Drawing.Size(55, 16)
        Me.radio給付単位_日割り.TabIndex = 3
        Me.radio給付単位_日割り.TabStop = True
        Me.radio給付単位_日割り.Text = "日割り"
        Me.radio給付単位_日割り.UseVisualStyleBackColor = False
        '
        'radio給付単位_１ヶ月
        '
        Me.radio給付単位_１ヶ月.AutoSize = True
        Me.radio給付単位_１ヶ月.BackColor = System.Drawing.Color.Gainsboro
        Me.radio給付単位_１ヶ月.Location = New System.Drawing.Point(1, 3)
        Me.radio給付単位_１ヶ月.Name = "radio給付単位_１ヶ月"
        Me.radio給付単位_１ヶ月.Size = New System.Drawing.Size(63, 16)
        Me.radio給付単位_１ヶ月.TabIndex = 2
        Me.radio給付単位_１ヶ月.TabStop = True
        Me.radio給付単位_１ヶ月.Text = "１ヶ月間"
        Me.radio給付単位_１ヶ月.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Location = New System.Drawing.Point(26, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 12)
        Me.Label24.TabIndex = 349
        Me.Label24.Text = "（日割り期間"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Gainsboro
        Me.Label23.Location = New System.Drawing.Point(10, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 348
        Me.Label23.Text = "給付単位"
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(160, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "介護予防通所リハビリサービス"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(258, 312)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 19)
        Me.btn削除.TabIndex = 342
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'dateカレンダー
        '
        Me.dateカレンダー._MyIsExtraデータ表示 = False
        Me.dateカレンダー._MyIsクローズボタン = False
        Me.dateカレンダー._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー._MyIs日付複数選択可 = False
        Me.dateカレンダー._MyIs月固定 = True
        Me.dateカレンダー._MyIs月移動時にクリックイベントを発生させる = False
        Me.dateカレンダー._MyIs次月_翌年ボタン表示 = True
        Me.dateカレンダー._Myデフォルト年月 = New Date(2007, 8, 19, 0, 0, 0, 0)
        Me.dateカレンダー._Myデフォルト日付 = 0
        Me.dateカレンダー._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.dateカレンダー._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dateカレンダー._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.dateカレンダー._My文字フォント = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.dateカレンダー._My無効_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dateカレンダー._My無効_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効日付リスト = Nothing
        Me.dateカレンダー._My通常_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._My通常_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.dateカレンダー._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.dateカレンダー._My選択中_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.dateカレンダー._My選択日リスト = New Boolean() {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.dateカレンダー.Is選択済みの日付の再クリックを無視 = False
        Me.dateカレンダー.Location = New System.Drawing.Point(5, 47)
        Me.dateカレンダー.Name = "dateカレンダー"
        Me.dateカレンダー.Size = New System.Drawing.Size(150, 150)
        Me.dateカレンダー.TabIndex = 340
        Me.dateカレンダー.Visible = False
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(497, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(10, 293)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(197, 12)
        Me.lblMsg.TabIndex = 337
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'lbl単位数
        '
        Me.lbl単位数.AutoSize = True
        Me.lbl単位数.Location = New System.Drawing.Point(10, 320)
        Me.lbl単位数.Name = "lbl単位数"
        Me.lbl単位数.Size = New System.Drawing.Size(217, 12)
        Me.lbl単位数.TabIndex = 334
        Me.lbl単位数.Text = "基本単位数 1,234単位×　2日= 2,468単位"
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 281)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(338, 312)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(422, 312)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 19)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(505, 343)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel172)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.chk事業所評価加算)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Location = New System.Drawing.Point(158, 349)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 134)
        Me.GroupBox1.TabIndex = 331
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "提供事業所"
        Me.GroupBox1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(9, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 21)
        Me.Label4.TabIndex = 409
        Me.Label4.Text = "非表示中！"
        Me.Label4.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(287, 13)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(45, 19)
        Me.Panel5.TabIndex = 405
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "地域内"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.CheckBox4)
        Me.Panel4.Location = New System.Drawing.Point(126, 109)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(206, 20)
        Me.Panel4.TabIndex = 404
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "中山間地域等："
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox4.Location = New System.Drawing.Point(86, 1)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(121, 16)
        Me.CheckBox4.TabIndex = 396
        Me.CheckBox4.Text = "居住者サービス加算"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'Panel172
        '
        Me.Panel172.Controls.Add(Me.Label267)
        Me.Panel172.Controls.Add(Me.RadioButton393)
        Me.Panel172.Controls.Add(Me.RadioButton394)
        Me.Panel172.Controls.Add(Me.RadioButton395)
        Me.Panel172.Location = New System.Drawing.Point(16, 84)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(303, 20)
        Me.Panel172.TabIndex = 403
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(2, 5)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(138, 12)
        Me.Label267.TabIndex = 390
        Me.Label267.Text = "サービス提供体制強化加算"
        '
        'RadioButton393
        '
        Me.RadioButton393.AutoSize = True
        Me.RadioButton393.Location = New System.Drawing.Point(223, 3)
        Me.RadioButton393.Name = "RadioButton393"
        Me.RadioButton393.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton393.TabIndex = 2
        Me.RadioButton393.TabStop = True
        Me.RadioButton393.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton393.Text = "Ⅱ"
        Me.RadioButton393.UseVisualStyleBackColor = True
        '
        'RadioButton394
        '
        Me.RadioButton394.AutoSize = True
        Me.RadioButton394.Location = New System.Drawing.Point(186, 3)
        Me.RadioButton394.Name = "RadioButton394"
        Me.RadioButton394.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton394.TabIndex = 1
        Me.RadioButton394.TabStop = True
        Me.RadioButton394.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton394.Text = "Ⅰ"
        Me.RadioButton394.UseVisualStyleBackColor = True
        '
        'RadioButton395
        '
        Me.RadioButton395.AutoSize = True
        Me.RadioButton395.Location = New System.Drawing.Point(143, 3)
        Me.RadioButton395.Name = "RadioButton395"
        Me.RadioButton395.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton395.TabIndex = 0
        Me.RadioButton395.TabStop = True
        Me.RadioButton395.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton395.Text = "なし"
        Me.RadioButton395.UseVisualStyleBackColor = True
        '
        'chk事業所評価加算
        '
        Me.chk事業所評価加算.AutoSize = True
        Me.chk事業所評価加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk事業所評価加算.ForeColor = System.Drawing.Color.Black
        Me.chk事業所評価加算.Location = New System.Drawing.Point(16, 62)
        Me.chk事業所評価加算.Name = "chk事業所評価加算"
        Me.chk事業所評価加算.Size = New System.Drawing.Size(108, 16)
        Me.chk事業所評価加算.TabIndex = 343
        Me.chk事業所評価加算.Text = "事業所評価加算"
        Me.chk事業所評価加算.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl事業所名称)
        Me.Panel1.Location = New System.Drawing.Point(44, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(242, 19)
        Me.Panel1.TabIndex = 342
        '
        'lbl事業所名称
        '
        Me.lbl事業所名称.ForeColor = System.Drawing.Color.Blue
        Me.lbl事業所名称.Location = New System.Drawing.Point(2, 3)
        Me.lbl事業所名称.Name = "lbl事業所名称"
        Me.lbl事業所名称.Size = New System.Drawing.Size(235, 14)
        Me.lbl事業所名称.TabIndex = 0
        Me.lbl事業所名称.Text = "事業所一覧からお選び下さい"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Gainsboro
        Me.Label29.Location = New System.Drawing.Point(14, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "名称"
        '
        'f吹き出し_66_予防通所リハ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(505, 343)
        Me.Controls.Add(Me.baseサービス種類)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_66_予防通所リハ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_66_予防通所リハ"
        Me.TopMost = True
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.line.ResumeLayout(False)
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel172.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents radio減算_職員欠員 As RadioButton
    Friend WithEvents radio減算_定員超過 As RadioButton
    Friend WithEvents Label30 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents radio減算_なし As RadioButton
    Friend WithEvents line_gray As PictureBox
    Friend WithEvents chk口腔機能向上加算 As CheckBox
    Friend WithEvents chk栄養改善加算 As CheckBox
    Friend WithEvents chk運動器機能向上加算 As CheckBox
    Friend WithEvents baseサービス種類 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents Panel11 As Panel
    Friend WithEvents radio給付単位_日割り As RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As RadioButton
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents lblサービス種類タイトル As Label
    Friend WithEvents btn削除 As Button
    Friend WithEvents dateカレンダー As MyCalendar
    Friend WithEvents picタイトル As PictureBox
    Friend WithEvents lblMsg As Label
    Friend WithEvents lbl単位数 As Label
    Friend WithEvents line As Panel
    Friend WithEvents line_white As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents chk事業所評価加算 As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbl事業所名称 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents base背景 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmb日割_終了日 As ComboBox
    Friend WithEvents cmb日割_開始日 As ComboBox
    Friend WithEvents lbl日割り期間 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents chk若年性認知症ケア加算 As CheckBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents Panel172 As Panel
    Friend WithEvents Label267 As Label
    Friend WithEvents RadioButton393 As RadioButton
    Friend WithEvents RadioButton394 As RadioButton
    Friend WithEvents RadioButton395 As RadioButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents radio単位3_提供時間 As RadioButton
    Friend WithEvents radio単位2_提供時間 As RadioButton
    Friend WithEvents radio単位1_提供時間 As RadioButton
    Friend WithEvents Label35 As Label
    Friend WithEvents lblFrom As Label
    Friend WithEvents lblDuration As Label
    Friend WithEvents time開始時間 As MyTime
    Friend WithEvents time終了時間 As MyTime
    Friend WithEvents Label4 As Label
End Class
