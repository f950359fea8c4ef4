<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f部屋吹き出し_加減算パーツ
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
        Me.zBase特養版_加減算 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb排せつ支援開始月_特養 = New System.Windows.Forms.ComboBox()
        Me.chk療養食加算_特養 = New System.Windows.Forms.CheckBox()
        Me.cmb療養食加算回数_特養 = New System.Windows.Forms.ComboBox()
        Me.lbl療養食加算回数_特養 = New System.Windows.Forms.Label()
        Me.chk排せつ支援加算_特養 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.lbl利用者の状態2 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.lbl利用者の状態1 = New System.Windows.Forms.Label()
        Me.chk短期21_長期利用減算 = New System.Windows.Forms.CheckBox()
        Me.cmb短期21_利用者の状態 = New System.Windows.Forms.ComboBox()
        Me.chk21短期_医療連携強化加算 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.chk栄養マネジメント加算51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chk特養_個別機能訓練加算 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.radio送迎_送迎51 = New System.Windows.Forms.RadioButton()
        Me.radio送迎_なし51 = New System.Windows.Forms.RadioButton()
        Me.radio送迎_送りのみ51 = New System.Windows.Forms.RadioButton()
        Me.radio送迎_迎えのみ51 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.date初期加算_開始日51 = New 施設版.MyDate()
        Me.chk初期加算51 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmb認知症専門ケア加算51 = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.zBase生活介護特定施設版_加減算 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.date初期加算_開始日33 = New 施設版.MyDate()
        Me.chk退院退所時連携加算33 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.cmb認知症専門ケア加算33 = New System.Windows.Forms.ComboBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.zBase生活介護GH版_加減算 = New System.Windows.Forms.Panel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.date初期加算_開始日32 = New 施設版.MyDate()
        Me.chk初期加算32 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmb認知症専門ケア加算32 = New System.Windows.Forms.ComboBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chk口腔衛生管理加算51 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.zBase生活介護_短期GH版_加減算 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.zBase介護医療院版_加減算 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chk療養食加算_介護医療院 = New System.Windows.Forms.CheckBox()
        Me.cmb療養食加算回数_介護医療院 = New System.Windows.Forms.ComboBox()
        Me.lbl療養食加算回数_介護医療院 = New System.Windows.Forms.Label()
        Me.chk排せつ支援加算55 = New System.Windows.Forms.CheckBox()
        Me.chk低栄養リスク改善加算55 = New System.Windows.Forms.CheckBox()
        Me.chk栄養マネジメント加算55 = New System.Windows.Forms.CheckBox()
        Me.chk認知症緊急対応加算55 = New System.Windows.Forms.CheckBox()
        Me.chk緊急短期入所加算55 = New System.Windows.Forms.CheckBox()
        Me.grp送迎加算 = New System.Windows.Forms.GroupBox()
        Me.radio送迎_送迎55 = New System.Windows.Forms.RadioButton()
        Me.radio送迎_なし55 = New System.Windows.Forms.RadioButton()
        Me.radio送迎_送りのみ55 = New System.Windows.Forms.RadioButton()
        Me.radio送迎_迎えのみ55 = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmb認知症専門ケア加算55 = New System.Windows.Forms.ComboBox()
        Me.chk若年性認知症受入加算55 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.date初期加算_開始日55 = New 施設版.MyDate()
        Me.chk初期加算55 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb排せつ支援開始月_介護医療院 = New System.Windows.Forms.ComboBox()
        Me.zBase特養版_加減算.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.zBase生活介護特定施設版_加減算.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.zBase生活介護GH版_加減算.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.zBase生活介護_短期GH版_加減算.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.zBase介護医療院版_加減算.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grp送迎加算.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'zBase特養版_加減算
        '
        Me.zBase特養版_加減算.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase特養版_加減算.Controls.Add(Me.GroupBox2)
        Me.zBase特養版_加減算.Location = New System.Drawing.Point(0, 0)
        Me.zBase特養版_加減算.Name = "zBase特養版_加減算"
        Me.zBase特養版_加減算.Size = New System.Drawing.Size(411, 299)
        Me.zBase特養版_加減算.TabIndex = 417
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmb排せつ支援開始月_特養)
        Me.GroupBox2.Controls.Add(Me.chk療養食加算_特養)
        Me.GroupBox2.Controls.Add(Me.cmb療養食加算回数_特養)
        Me.GroupBox2.Controls.Add(Me.lbl療養食加算回数_特養)
        Me.GroupBox2.Controls.Add(Me.chk排せつ支援加算_特養)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.lbl利用者の状態2)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.lbl利用者の状態1)
        Me.GroupBox2.Controls.Add(Me.chk短期21_長期利用減算)
        Me.GroupBox2.Controls.Add(Me.cmb短期21_利用者の状態)
        Me.GroupBox2.Controls.Add(Me.chk21短期_医療連携強化加算)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.chk栄養マネジメント加算51)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.chk特養_個別機能訓練加算)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.cmb認知症専門ケア加算51)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(401, 287)
        Me.GroupBox2.TabIndex = 441
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "利用者個別加算"
        '
        'cmb排せつ支援開始月_特養
        '
        Me.cmb排せつ支援開始月_特養.BackColor = System.Drawing.SystemColors.Window
        Me.cmb排せつ支援開始月_特養.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb排せつ支援開始月_特養.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb排せつ支援開始月_特養.FormattingEnabled = True
        Me.cmb排せつ支援開始月_特養.Location = New System.Drawing.Point(303, 167)
        Me.cmb排せつ支援開始月_特養.Name = "cmb排せつ支援開始月_特養"
        Me.cmb排せつ支援開始月_特養.Size = New System.Drawing.Size(94, 20)
        Me.cmb排せつ支援開始月_特養.TabIndex = 441
        Me.cmb排せつ支援開始月_特養.Tag = ""
        '
        'chk療養食加算_特養
        '
        Me.chk療養食加算_特養.AutoSize = True
        Me.chk療養食加算_特養.Location = New System.Drawing.Point(204, 218)
        Me.chk療養食加算_特養.Name = "chk療養食加算_特養"
        Me.chk療養食加算_特養.Size = New System.Drawing.Size(84, 16)
        Me.chk療養食加算_特養.TabIndex = 437
        Me.chk療養食加算_特養.Text = "療養食加算"
        Me.chk療養食加算_特養.UseVisualStyleBackColor = True
        '
        'cmb療養食加算回数_特養
        '
        Me.cmb療養食加算回数_特養.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb療養食加算回数_特養.FormattingEnabled = True
        Me.cmb療養食加算回数_特養.Location = New System.Drawing.Point(337, 216)
        Me.cmb療養食加算回数_特養.Name = "cmb療養食加算回数_特養"
        Me.cmb療養食加算回数_特養.Size = New System.Drawing.Size(43, 20)
        Me.cmb療養食加算回数_特養.TabIndex = 436
        Me.cmb療養食加算回数_特養.Tag = ""
        '
        'lbl療養食加算回数_特養
        '
        Me.lbl療養食加算回数_特養.AutoSize = True
        Me.lbl療養食加算回数_特養.Location = New System.Drawing.Point(301, 220)
        Me.lbl療養食加算回数_特養.Name = "lbl療養食加算回数_特養"
        Me.lbl療養食加算回数_特養.Size = New System.Drawing.Size(35, 12)
        Me.lbl療養食加算回数_特養.TabIndex = 435
        Me.lbl療養食加算回数_特養.Text = "回数："
        '
        'chk排せつ支援加算_特養
        '
        Me.chk排せつ支援加算_特養.AutoSize = True
        Me.chk排せつ支援加算_特養.Location = New System.Drawing.Point(204, 170)
        Me.chk排せつ支援加算_特養.Name = "chk排せつ支援加算_特養"
        Me.chk排せつ支援加算_特養.Size = New System.Drawing.Size(103, 16)
        Me.chk排せつ支援加算_特養.TabIndex = 434
        Me.chk排せつ支援加算_特養.Text = "排せつ支援加算"
        Me.chk排せつ支援加算_特養.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(204, 148)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox13.TabIndex = 433
        Me.CheckBox13.Text = "低栄養リスク改善加算"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(204, 126)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox9.TabIndex = 432
        Me.CheckBox9.Text = "生活機能向上連携加算"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'lbl利用者の状態2
        '
        Me.lbl利用者の状態2.AutoSize = True
        Me.lbl利用者の状態2.Location = New System.Drawing.Point(380, 192)
        Me.lbl利用者の状態2.Name = "lbl利用者の状態2"
        Me.lbl利用者の状態2.Size = New System.Drawing.Size(11, 12)
        Me.lbl利用者の状態2.TabIndex = 431
        Me.lbl利用者の状態2.Text = "）"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(18, 148)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox4.TabIndex = 34
        Me.CheckBox4.Text = "緊急短期入所受入加算"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'lbl利用者の状態1
        '
        Me.lbl利用者の状態1.AutoSize = True
        Me.lbl利用者の状態1.Location = New System.Drawing.Point(135, 193)
        Me.lbl利用者の状態1.Name = "lbl利用者の状態1"
        Me.lbl利用者の状態1.Size = New System.Drawing.Size(81, 12)
        Me.lbl利用者の状態1.TabIndex = 430
        Me.lbl利用者の状態1.Text = "（利用者の状態"
        '
        'chk短期21_長期利用減算
        '
        Me.chk短期21_長期利用減算.AutoSize = True
        Me.chk短期21_長期利用減算.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chk短期21_長期利用減算.Location = New System.Drawing.Point(18, 216)
        Me.chk短期21_長期利用減算.Name = "chk短期21_長期利用減算"
        Me.chk短期21_長期利用減算.Size = New System.Drawing.Size(96, 16)
        Me.chk短期21_長期利用減算.TabIndex = 33
        Me.chk短期21_長期利用減算.Text = "長期利用減算"
        Me.chk短期21_長期利用減算.UseVisualStyleBackColor = True
        '
        'cmb短期21_利用者の状態
        '
        Me.cmb短期21_利用者の状態.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb短期21_利用者の状態.FormattingEnabled = True
        Me.cmb短期21_利用者の状態.Location = New System.Drawing.Point(217, 188)
        Me.cmb短期21_利用者の状態.Name = "cmb短期21_利用者の状態"
        Me.cmb短期21_利用者の状態.Size = New System.Drawing.Size(160, 20)
        Me.cmb短期21_利用者の状態.TabIndex = 429
        '
        'chk21短期_医療連携強化加算
        '
        Me.chk21短期_医療連携強化加算.AutoSize = True
        Me.chk21短期_医療連携強化加算.Location = New System.Drawing.Point(18, 192)
        Me.chk21短期_医療連携強化加算.Name = "chk21短期_医療連携強化加算"
        Me.chk21短期_医療連携強化加算.Size = New System.Drawing.Size(120, 16)
        Me.chk21短期_医療連携強化加算.TabIndex = 32
        Me.chk21短期_医療連携強化加算.Text = "医療連携強化加算"
        Me.chk21短期_医療連携強化加算.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(204, 79)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox2.TabIndex = 31
        Me.CheckBox2.Text = "在宅入所相互利用加算"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'chk栄養マネジメント加算51
        '
        Me.chk栄養マネジメント加算51.AutoSize = True
        Me.chk栄養マネジメント加算51.Location = New System.Drawing.Point(204, 57)
        Me.chk栄養マネジメント加算51.Name = "chk栄養マネジメント加算51"
        Me.chk栄養マネジメント加算51.Size = New System.Drawing.Size(126, 16)
        Me.chk栄養マネジメント加算51.TabIndex = 30
        Me.chk栄養マネジメント加算51.Text = "栄養マネジメント加算"
        Me.chk栄養マネジメント加算51.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(18, 126)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox1.TabIndex = 29
        Me.CheckBox1.Text = "認知症緊急対応加算"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'chk特養_個別機能訓練加算
        '
        Me.chk特養_個別機能訓練加算.AutoSize = True
        Me.chk特養_個別機能訓練加算.Location = New System.Drawing.Point(18, 78)
        Me.chk特養_個別機能訓練加算.Name = "chk特養_個別機能訓練加算"
        Me.chk特養_個別機能訓練加算.Size = New System.Drawing.Size(120, 16)
        Me.chk特養_個別機能訓練加算.TabIndex = 28
        Me.chk特養_個別機能訓練加算.Text = "個別機能訓練加算"
        Me.chk特養_個別機能訓練加算.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox8.Location = New System.Drawing.Point(18, 170)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox8.TabIndex = 27
        Me.CheckBox8.Text = "在宅中重度者受入加算"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.radio送迎_送迎51)
        Me.GroupBox9.Controls.Add(Me.radio送迎_なし51)
        Me.GroupBox9.Controls.Add(Me.radio送迎_送りのみ51)
        Me.GroupBox9.Controls.Add(Me.radio送迎_迎えのみ51)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(18, 241)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(279, 36)
        Me.GroupBox9.TabIndex = 23
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "送迎加算"
        '
        'radio送迎_送迎51
        '
        Me.radio送迎_送迎51.AutoSize = True
        Me.radio送迎_送迎51.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_送迎51.Location = New System.Drawing.Point(10, 15)
        Me.radio送迎_送迎51.Name = "radio送迎_送迎51"
        Me.radio送迎_送迎51.Size = New System.Drawing.Size(47, 16)
        Me.radio送迎_送迎51.TabIndex = 3
        Me.radio送迎_送迎51.TabStop = True
        Me.radio送迎_送迎51.Tag = ""
        Me.radio送迎_送迎51.Text = "送迎"
        Me.radio送迎_送迎51.UseVisualStyleBackColor = True
        '
        'radio送迎_なし51
        '
        Me.radio送迎_なし51.AutoSize = True
        Me.radio送迎_なし51.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_なし51.Location = New System.Drawing.Point(216, 14)
        Me.radio送迎_なし51.Name = "radio送迎_なし51"
        Me.radio送迎_なし51.Size = New System.Drawing.Size(42, 16)
        Me.radio送迎_なし51.TabIndex = 0
        Me.radio送迎_なし51.TabStop = True
        Me.radio送迎_なし51.Tag = ""
        Me.radio送迎_なし51.Text = "なし"
        Me.radio送迎_なし51.UseVisualStyleBackColor = True
        '
        'radio送迎_送りのみ51
        '
        Me.radio送迎_送りのみ51.AutoSize = True
        Me.radio送迎_送りのみ51.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_送りのみ51.Location = New System.Drawing.Point(146, 15)
        Me.radio送迎_送りのみ51.Name = "radio送迎_送りのみ51"
        Me.radio送迎_送りのみ51.Size = New System.Drawing.Size(64, 16)
        Me.radio送迎_送りのみ51.TabIndex = 2
        Me.radio送迎_送りのみ51.TabStop = True
        Me.radio送迎_送りのみ51.Tag = ""
        Me.radio送迎_送りのみ51.Text = "送りのみ"
        Me.radio送迎_送りのみ51.UseVisualStyleBackColor = True
        '
        'radio送迎_迎えのみ51
        '
        Me.radio送迎_迎えのみ51.AutoSize = True
        Me.radio送迎_迎えのみ51.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_迎えのみ51.Location = New System.Drawing.Point(72, 15)
        Me.radio送迎_迎えのみ51.Name = "radio送迎_迎えのみ51"
        Me.radio送迎_迎えのみ51.Size = New System.Drawing.Size(65, 16)
        Me.radio送迎_迎えのみ51.TabIndex = 1
        Me.radio送迎_迎えのみ51.TabStop = True
        Me.radio送迎_迎えのみ51.Tag = ""
        Me.radio送迎_迎えのみ51.Text = "迎えのみ"
        Me.radio送迎_迎えのみ51.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.date初期加算_開始日51)
        Me.GroupBox8.Controls.Add(Me.chk初期加算51)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Location = New System.Drawing.Point(11, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(328, 35)
        Me.GroupBox8.TabIndex = 22
        Me.GroupBox8.TabStop = False
        '
        'date初期加算_開始日51
        '
        Me.date初期加算_開始日51._MyIsReadOnly = False
        Me.date初期加算_開始日51._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date初期加算_開始日51._MyIsボタン表示 = True
        Me.date初期加算_開始日51._My日付 = New Date(CType(0, Long))
        Me.date初期加算_開始日51.BackColor = System.Drawing.Color.White
        Me.date初期加算_開始日51.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date初期加算_開始日51.Location = New System.Drawing.Point(193, 11)
        Me.date初期加算_開始日51.Name = "date初期加算_開始日51"
        Me.date初期加算_開始日51.Size = New System.Drawing.Size(126, 19)
        Me.date初期加算_開始日51.TabIndex = 14
        '
        'chk初期加算51
        '
        Me.chk初期加算51.AutoSize = True
        Me.chk初期加算51.Location = New System.Drawing.Point(7, 14)
        Me.chk初期加算51.Name = "chk初期加算51"
        Me.chk初期加算51.Size = New System.Drawing.Size(72, 16)
        Me.chk初期加算51.TabIndex = 11
        Me.chk初期加算51.Tag = ""
        Me.chk初期加算51.Text = "初期加算"
        Me.chk初期加算51.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(146, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "開始日"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 103)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(107, 12)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "認知症専門ケア加算"
        '
        'cmb認知症専門ケア加算51
        '
        Me.cmb認知症専門ケア加算51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認知症専門ケア加算51.FormattingEnabled = True
        Me.cmb認知症専門ケア加算51.Location = New System.Drawing.Point(126, 100)
        Me.cmb認知症専門ケア加算51.Name = "cmb認知症専門ケア加算51"
        Me.cmb認知症専門ケア加算51.Size = New System.Drawing.Size(121, 20)
        Me.cmb認知症専門ケア加算51.TabIndex = 8
        Me.cmb認知症専門ケア加算51.Tag = ""
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(18, 56)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.Text = "若年性認知症受入加算"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'zBase生活介護特定施設版_加減算
        '
        Me.zBase生活介護特定施設版_加減算.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase生活介護特定施設版_加減算.Controls.Add(Me.GroupBox3)
        Me.zBase生活介護特定施設版_加減算.Location = New System.Drawing.Point(5, 433)
        Me.zBase生活介護特定施設版_加減算.Name = "zBase生活介護特定施設版_加減算"
        Me.zBase生活介護特定施設版_加減算.Size = New System.Drawing.Size(411, 170)
        Me.zBase生活介護特定施設版_加減算.TabIndex = 418
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox11)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.CheckBox33)
        Me.GroupBox3.Controls.Add(Me.cmb認知症専門ケア加算33)
        Me.GroupBox3.Controls.Add(Me.CheckBox21)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(401, 158)
        Me.GroupBox3.TabIndex = 441
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "利用者個別加算"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(159, 59)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox11.TabIndex = 446
        Me.CheckBox11.Text = "生活機能向上連携加算"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.date初期加算_開始日33)
        Me.GroupBox4.Controls.Add(Me.chk退院退所時連携加算33)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(375, 35)
        Me.GroupBox4.TabIndex = 445
        Me.GroupBox4.TabStop = False
        '
        'date初期加算_開始日33
        '
        Me.date初期加算_開始日33._MyIsReadOnly = False
        Me.date初期加算_開始日33._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date初期加算_開始日33._MyIsボタン表示 = True
        Me.date初期加算_開始日33._My日付 = New Date(CType(0, Long))
        Me.date初期加算_開始日33.BackColor = System.Drawing.Color.White
        Me.date初期加算_開始日33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date初期加算_開始日33.Location = New System.Drawing.Point(236, 11)
        Me.date初期加算_開始日33.Name = "date初期加算_開始日33"
        Me.date初期加算_開始日33.Size = New System.Drawing.Size(126, 19)
        Me.date初期加算_開始日33.TabIndex = 14
        '
        'chk退院退所時連携加算33
        '
        Me.chk退院退所時連携加算33.AutoSize = True
        Me.chk退院退所時連携加算33.Location = New System.Drawing.Point(7, 14)
        Me.chk退院退所時連携加算33.Name = "chk退院退所時連携加算33"
        Me.chk退院退所時連携加算33.Size = New System.Drawing.Size(138, 16)
        Me.chk退院退所時連携加算33.TabIndex = 11
        Me.chk退院退所時連携加算33.Tag = ""
        Me.chk退院退所時連携加算33.Text = "退院・退所時連携加算"
        Me.chk退院退所時連携加算33.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(189, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "開始日"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(18, 104)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox7.TabIndex = 444
        Me.CheckBox7.Text = "若年性認知症受入加算"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 12)
        Me.Label10.TabIndex = 443
        Me.Label10.Text = "認知症専門ケア加算"
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.ForeColor = System.Drawing.Color.Black
        Me.CheckBox33.Location = New System.Drawing.Point(18, 59)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox33.TabIndex = 27
        Me.CheckBox33.Text = "個別機能訓練加算"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'cmb認知症専門ケア加算33
        '
        Me.cmb認知症専門ケア加算33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認知症専門ケア加算33.FormattingEnabled = True
        Me.cmb認知症専門ケア加算33.Location = New System.Drawing.Point(127, 126)
        Me.cmb認知症専門ケア加算33.Name = "cmb認知症専門ケア加算33"
        Me.cmb認知症専門ケア加算33.Size = New System.Drawing.Size(121, 20)
        Me.cmb認知症専門ケア加算33.TabIndex = 442
        Me.cmb認知症専門ケア加算33.Tag = ""
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(18, 81)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox21.TabIndex = 2
        Me.CheckBox21.Text = "医療機関連携加算"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(450, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 12)
        Me.Label4.TabIndex = 419
        Me.Label4.Text = "特養版・小規模特養版"
        '
        'zBase生活介護GH版_加減算
        '
        Me.zBase生活介護GH版_加減算.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase生活介護GH版_加減算.Controls.Add(Me.GroupBox13)
        Me.zBase生活介護GH版_加減算.Location = New System.Drawing.Point(475, 433)
        Me.zBase生活介護GH版_加減算.Name = "zBase生活介護GH版_加減算"
        Me.zBase生活介護GH版_加減算.Size = New System.Drawing.Size(411, 123)
        Me.zBase生活介護GH版_加減算.TabIndex = 420
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBox10)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Controls.Add(Me.Label11)
        Me.GroupBox13.Controls.Add(Me.cmb認知症専門ケア加算32)
        Me.GroupBox13.Controls.Add(Me.CheckBox53)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(401, 114)
        Me.GroupBox13.TabIndex = 441
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "利用者個別加算"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(186, 57)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox10.TabIndex = 433
        Me.CheckBox10.Text = "生活機能向上連携加算"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.date初期加算_開始日32)
        Me.GroupBox15.Controls.Add(Me.chk初期加算32)
        Me.GroupBox15.Controls.Add(Me.Label7)
        Me.GroupBox15.Location = New System.Drawing.Point(11, 16)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(328, 35)
        Me.GroupBox15.TabIndex = 22
        Me.GroupBox15.TabStop = False
        '
        'date初期加算_開始日32
        '
        Me.date初期加算_開始日32._MyIsReadOnly = False
        Me.date初期加算_開始日32._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date初期加算_開始日32._MyIsボタン表示 = True
        Me.date初期加算_開始日32._My日付 = New Date(CType(0, Long))
        Me.date初期加算_開始日32.BackColor = System.Drawing.Color.White
        Me.date初期加算_開始日32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date初期加算_開始日32.Location = New System.Drawing.Point(193, 11)
        Me.date初期加算_開始日32.Name = "date初期加算_開始日32"
        Me.date初期加算_開始日32.Size = New System.Drawing.Size(126, 19)
        Me.date初期加算_開始日32.TabIndex = 14
        '
        'chk初期加算32
        '
        Me.chk初期加算32.AutoSize = True
        Me.chk初期加算32.Location = New System.Drawing.Point(7, 14)
        Me.chk初期加算32.Name = "chk初期加算32"
        Me.chk初期加算32.Size = New System.Drawing.Size(72, 16)
        Me.chk初期加算32.TabIndex = 11
        Me.chk初期加算32.Tag = ""
        Me.chk初期加算32.Text = "初期加算"
        Me.chk初期加算32.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(146, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "開始日"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 12)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "認知症専門ケア加算"
        '
        'cmb認知症専門ケア加算32
        '
        Me.cmb認知症専門ケア加算32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認知症専門ケア加算32.FormattingEnabled = True
        Me.cmb認知症専門ケア加算32.Location = New System.Drawing.Point(127, 80)
        Me.cmb認知症専門ケア加算32.Name = "cmb認知症専門ケア加算32"
        Me.cmb認知症専門ケア加算32.Size = New System.Drawing.Size(121, 20)
        Me.cmb認知症専門ケア加算32.TabIndex = 8
        Me.cmb認知症専門ケア加算32.Tag = ""
        '
        'CheckBox53
        '
        Me.CheckBox53.AutoSize = True
        Me.CheckBox53.Location = New System.Drawing.Point(18, 57)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox53.TabIndex = 4
        Me.CheckBox53.Text = "若年性認知症受入加算"
        Me.CheckBox53.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(18, 27)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox3.TabIndex = 30
        Me.CheckBox3.Text = "認知症緊急対応加算"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 411)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 421
        Me.Label1.Text = "生活介護特定施設版"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(473, 415)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 12)
        Me.Label2.TabIndex = 422
        Me.Label2.Text = "生活介護GH版"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(445, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(420, 74)
        Me.Label3.TabIndex = 423
        Me.Label3.Text = "コンボとラジオボタンは" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nameプロパティは必須指定"
        '
        'chk口腔衛生管理加算51
        '
        Me.chk口腔衛生管理加算51.AutoSize = True
        Me.chk口腔衛生管理加算51.Location = New System.Drawing.Point(474, 62)
        Me.chk口腔衛生管理加算51.Name = "chk口腔衛生管理加算51"
        Me.chk口腔衛生管理加算51.Size = New System.Drawing.Size(120, 16)
        Me.chk口腔衛生管理加算51.TabIndex = 31
        Me.chk口腔衛生管理加算51.Text = "口腔衛生管理加算"
        Me.chk口腔衛生管理加算51.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(624, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(316, 63)
        Me.Label5.TabIndex = 424
        Me.Label5.Text = "口腔衛生管理加算(個人加算)は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "月4回以上の要件で、毎日でなさそう" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "な" &
    "ので中に配置しない"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(519, 596)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(204, 21)
        Me.Label6.TabIndex = 425
        Me.Label6.Text = "GHの「ショートステイ用」"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(445, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(567, 111)
        Me.Label8.TabIndex = 426
        Me.Label8.Text = "チェックボックスはTextプロパティが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "c利用者_プロパティの加減算名と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "一部は「完全」一致(Not Found防止)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'zBase生活介護_短期GH版_加減算
        '
        Me.zBase生活介護_短期GH版_加減算.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase生活介護_短期GH版_加減算.Controls.Add(Me.GroupBox1)
        Me.zBase生活介護_短期GH版_加減算.Location = New System.Drawing.Point(474, 657)
        Me.zBase生活介護_短期GH版_加減算.Name = "zBase生活介護_短期GH版_加減算"
        Me.zBase生活介護_短期GH版_加減算.Size = New System.Drawing.Size(411, 123)
        Me.zBase生活介護_短期GH版_加減算.TabIndex = 427
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox12)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(401, 114)
        Me.GroupBox1.TabIndex = 441
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "利用者個別加算"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(18, 85)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox12.TabIndex = 447
        Me.CheckBox12.Text = "生活機能向上連携加算"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(18, 57)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox6.TabIndex = 4
        Me.CheckBox6.Text = "若年性認知症受入加算"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 662)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(372, 21)
        Me.Label9.TabIndex = 428
        Me.Label9.Text = "特定施設のショートステイは個人加算がない"
        '
        'zBase介護医療院版_加減算
        '
        Me.zBase介護医療院版_加減算.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase介護医療院版_加減算.Controls.Add(Me.GroupBox5)
        Me.zBase介護医療院版_加減算.Location = New System.Drawing.Point(16, 764)
        Me.zBase介護医療院版_加減算.Name = "zBase介護医療院版_加減算"
        Me.zBase介護医療院版_加減算.Size = New System.Drawing.Size(407, 223)
        Me.zBase介護医療院版_加減算.TabIndex = 429
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox5.Controls.Add(Me.cmb排せつ支援開始月_介護医療院)
        Me.GroupBox5.Controls.Add(Me.chk療養食加算_介護医療院)
        Me.GroupBox5.Controls.Add(Me.cmb療養食加算回数_介護医療院)
        Me.GroupBox5.Controls.Add(Me.lbl療養食加算回数_介護医療院)
        Me.GroupBox5.Controls.Add(Me.chk排せつ支援加算55)
        Me.GroupBox5.Controls.Add(Me.chk低栄養リスク改善加算55)
        Me.GroupBox5.Controls.Add(Me.chk栄養マネジメント加算55)
        Me.GroupBox5.Controls.Add(Me.chk認知症緊急対応加算55)
        Me.GroupBox5.Controls.Add(Me.chk緊急短期入所加算55)
        Me.GroupBox5.Controls.Add(Me.grp送迎加算)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.cmb認知症専門ケア加算55)
        Me.GroupBox5.Controls.Add(Me.chk若年性認知症受入加算55)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(397, 207)
        Me.GroupBox5.TabIndex = 441
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "利用者個別加算"
        '
        'chk療養食加算_介護医療院
        '
        Me.chk療養食加算_介護医療院.AutoSize = True
        Me.chk療養食加算_介護医療院.Location = New System.Drawing.Point(18, 145)
        Me.chk療養食加算_介護医療院.Name = "chk療養食加算_介護医療院"
        Me.chk療養食加算_介護医療院.Size = New System.Drawing.Size(84, 16)
        Me.chk療養食加算_介護医療院.TabIndex = 9
        Me.chk療養食加算_介護医療院.Text = "療養食加算"
        Me.chk療養食加算_介護医療院.UseVisualStyleBackColor = True
        '
        'cmb療養食加算回数_介護医療院
        '
        Me.cmb療養食加算回数_介護医療院.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb療養食加算回数_介護医療院.FormattingEnabled = True
        Me.cmb療養食加算回数_介護医療院.Location = New System.Drawing.Point(151, 142)
        Me.cmb療養食加算回数_介護医療院.Name = "cmb療養食加算回数_介護医療院"
        Me.cmb療養食加算回数_介護医療院.Size = New System.Drawing.Size(43, 20)
        Me.cmb療養食加算回数_介護医療院.TabIndex = 11
        Me.cmb療養食加算回数_介護医療院.Tag = ""
        '
        'lbl療養食加算回数_介護医療院
        '
        Me.lbl療養食加算回数_介護医療院.AutoSize = True
        Me.lbl療養食加算回数_介護医療院.Location = New System.Drawing.Point(115, 146)
        Me.lbl療養食加算回数_介護医療院.Name = "lbl療養食加算回数_介護医療院"
        Me.lbl療養食加算回数_介護医療院.Size = New System.Drawing.Size(35, 12)
        Me.lbl療養食加算回数_介護医療院.TabIndex = 10
        Me.lbl療養食加算回数_介護医療院.Text = "回数："
        '
        'chk排せつ支援加算55
        '
        Me.chk排せつ支援加算55.AutoSize = True
        Me.chk排せつ支援加算55.Location = New System.Drawing.Point(204, 100)
        Me.chk排せつ支援加算55.Name = "chk排せつ支援加算55"
        Me.chk排せつ支援加算55.Size = New System.Drawing.Size(103, 16)
        Me.chk排せつ支援加算55.TabIndex = 6
        Me.chk排せつ支援加算55.Text = "排せつ支援加算"
        Me.chk排せつ支援加算55.UseVisualStyleBackColor = True
        '
        'chk低栄養リスク改善加算55
        '
        Me.chk低栄養リスク改善加算55.AutoSize = True
        Me.chk低栄養リスク改善加算55.Location = New System.Drawing.Point(204, 60)
        Me.chk低栄養リスク改善加算55.Name = "chk低栄養リスク改善加算55"
        Me.chk低栄養リスク改善加算55.Size = New System.Drawing.Size(132, 16)
        Me.chk低栄養リスク改善加算55.TabIndex = 2
        Me.chk低栄養リスク改善加算55.Text = "低栄養リスク改善加算"
        Me.chk低栄養リスク改善加算55.UseVisualStyleBackColor = True
        '
        'chk栄養マネジメント加算55
        '
        Me.chk栄養マネジメント加算55.AutoSize = True
        Me.chk栄養マネジメント加算55.Location = New System.Drawing.Point(18, 60)
        Me.chk栄養マネジメント加算55.Name = "chk栄養マネジメント加算55"
        Me.chk栄養マネジメント加算55.Size = New System.Drawing.Size(126, 16)
        Me.chk栄養マネジメント加算55.TabIndex = 1
        Me.chk栄養マネジメント加算55.Text = "栄養マネジメント加算"
        Me.chk栄養マネジメント加算55.UseVisualStyleBackColor = True
        '
        'chk認知症緊急対応加算55
        '
        Me.chk認知症緊急対応加算55.AutoSize = True
        Me.chk認知症緊急対応加算55.ForeColor = System.Drawing.Color.Black
        Me.chk認知症緊急対応加算55.Location = New System.Drawing.Point(18, 100)
        Me.chk認知症緊急対応加算55.Name = "chk認知症緊急対応加算55"
        Me.chk認知症緊急対応加算55.Size = New System.Drawing.Size(132, 16)
        Me.chk認知症緊急対応加算55.TabIndex = 5
        Me.chk認知症緊急対応加算55.Text = "認知症緊急対応加算"
        Me.chk認知症緊急対応加算55.UseVisualStyleBackColor = True
        '
        'chk緊急短期入所加算55
        '
        Me.chk緊急短期入所加算55.AutoSize = True
        Me.chk緊急短期入所加算55.ForeColor = System.Drawing.Color.Blue
        Me.chk緊急短期入所加算55.Location = New System.Drawing.Point(204, 80)
        Me.chk緊急短期入所加算55.Name = "chk緊急短期入所加算55"
        Me.chk緊急短期入所加算55.Size = New System.Drawing.Size(144, 16)
        Me.chk緊急短期入所加算55.TabIndex = 4
        Me.chk緊急短期入所加算55.Text = "緊急短期入所受入加算"
        Me.chk緊急短期入所加算55.UseVisualStyleBackColor = True
        '
        'grp送迎加算
        '
        Me.grp送迎加算.Controls.Add(Me.radio送迎_送迎55)
        Me.grp送迎加算.Controls.Add(Me.radio送迎_なし55)
        Me.grp送迎加算.Controls.Add(Me.radio送迎_送りのみ55)
        Me.grp送迎加算.Controls.Add(Me.radio送迎_迎えのみ55)
        Me.grp送迎加算.ForeColor = System.Drawing.Color.Blue
        Me.grp送迎加算.Location = New System.Drawing.Point(11, 167)
        Me.grp送迎加算.Name = "grp送迎加算"
        Me.grp送迎加算.Size = New System.Drawing.Size(279, 36)
        Me.grp送迎加算.TabIndex = 12
        Me.grp送迎加算.TabStop = False
        Me.grp送迎加算.Text = "送迎加算"
        '
        'radio送迎_送迎55
        '
        Me.radio送迎_送迎55.AutoSize = True
        Me.radio送迎_送迎55.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_送迎55.Location = New System.Drawing.Point(9, 15)
        Me.radio送迎_送迎55.Name = "radio送迎_送迎55"
        Me.radio送迎_送迎55.Size = New System.Drawing.Size(47, 16)
        Me.radio送迎_送迎55.TabIndex = 0
        Me.radio送迎_送迎55.TabStop = True
        Me.radio送迎_送迎55.Tag = ""
        Me.radio送迎_送迎55.Text = "送迎"
        Me.radio送迎_送迎55.UseVisualStyleBackColor = True
        '
        'radio送迎_なし55
        '
        Me.radio送迎_なし55.AutoSize = True
        Me.radio送迎_なし55.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_なし55.Location = New System.Drawing.Point(215, 14)
        Me.radio送迎_なし55.Name = "radio送迎_なし55"
        Me.radio送迎_なし55.Size = New System.Drawing.Size(42, 16)
        Me.radio送迎_なし55.TabIndex = 3
        Me.radio送迎_なし55.TabStop = True
        Me.radio送迎_なし55.Tag = ""
        Me.radio送迎_なし55.Text = "なし"
        Me.radio送迎_なし55.UseVisualStyleBackColor = True
        '
        'radio送迎_送りのみ55
        '
        Me.radio送迎_送りのみ55.AutoSize = True
        Me.radio送迎_送りのみ55.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_送りのみ55.Location = New System.Drawing.Point(145, 15)
        Me.radio送迎_送りのみ55.Name = "radio送迎_送りのみ55"
        Me.radio送迎_送りのみ55.Size = New System.Drawing.Size(64, 16)
        Me.radio送迎_送りのみ55.TabIndex = 2
        Me.radio送迎_送りのみ55.TabStop = True
        Me.radio送迎_送りのみ55.Tag = ""
        Me.radio送迎_送りのみ55.Text = "送りのみ"
        Me.radio送迎_送りのみ55.UseVisualStyleBackColor = True
        '
        'radio送迎_迎えのみ55
        '
        Me.radio送迎_迎えのみ55.AutoSize = True
        Me.radio送迎_迎えのみ55.ForeColor = System.Drawing.Color.Black
        Me.radio送迎_迎えのみ55.Location = New System.Drawing.Point(71, 15)
        Me.radio送迎_迎えのみ55.Name = "radio送迎_迎えのみ55"
        Me.radio送迎_迎えのみ55.Size = New System.Drawing.Size(65, 16)
        Me.radio送迎_迎えのみ55.TabIndex = 1
        Me.radio送迎_迎えのみ55.TabStop = True
        Me.radio送迎_迎えのみ55.Tag = ""
        Me.radio送迎_迎えのみ55.Text = "迎えのみ"
        Me.radio送迎_迎えのみ55.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 122)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 12)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "認知症専門ケア加算"
        '
        'cmb認知症専門ケア加算55
        '
        Me.cmb認知症専門ケア加算55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認知症専門ケア加算55.FormattingEnabled = True
        Me.cmb認知症専門ケア加算55.Location = New System.Drawing.Point(127, 119)
        Me.cmb認知症専門ケア加算55.Name = "cmb認知症専門ケア加算55"
        Me.cmb認知症専門ケア加算55.Size = New System.Drawing.Size(121, 20)
        Me.cmb認知症専門ケア加算55.TabIndex = 8
        Me.cmb認知症専門ケア加算55.Tag = ""
        '
        'chk若年性認知症受入加算55
        '
        Me.chk若年性認知症受入加算55.AutoSize = True
        Me.chk若年性認知症受入加算55.Location = New System.Drawing.Point(18, 80)
        Me.chk若年性認知症受入加算55.Name = "chk若年性認知症受入加算55"
        Me.chk若年性認知症受入加算55.Size = New System.Drawing.Size(144, 16)
        Me.chk若年性認知症受入加算55.TabIndex = 3
        Me.chk若年性認知症受入加算55.Text = "若年性認知症受入加算"
        Me.chk若年性認知症受入加算55.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.date初期加算_開始日55)
        Me.GroupBox7.Controls.Add(Me.chk初期加算55)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 11)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(328, 35)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'date初期加算_開始日55
        '
        Me.date初期加算_開始日55._MyIsReadOnly = False
        Me.date初期加算_開始日55._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date初期加算_開始日55._MyIsボタン表示 = True
        Me.date初期加算_開始日55._My日付 = New Date(CType(0, Long))
        Me.date初期加算_開始日55.BackColor = System.Drawing.Color.White
        Me.date初期加算_開始日55.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date初期加算_開始日55.Location = New System.Drawing.Point(193, 11)
        Me.date初期加算_開始日55.Name = "date初期加算_開始日55"
        Me.date初期加算_開始日55.Size = New System.Drawing.Size(126, 19)
        Me.date初期加算_開始日55.TabIndex = 2
        '
        'chk初期加算55
        '
        Me.chk初期加算55.AutoSize = True
        Me.chk初期加算55.Location = New System.Drawing.Point(7, 14)
        Me.chk初期加算55.Name = "chk初期加算55"
        Me.chk初期加算55.Size = New System.Drawing.Size(72, 16)
        Me.chk初期加算55.TabIndex = 0
        Me.chk初期加算55.Tag = ""
        Me.chk初期加算55.Text = "初期加算"
        Me.chk初期加算55.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(146, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "開始日"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 748)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 430
        Me.Label18.Text = "介護医療院版"
        '
        'cmb排せつ支援開始月_介護医療院
        '
        Me.cmb排せつ支援開始月_介護医療院.BackColor = System.Drawing.SystemColors.Window
        Me.cmb排せつ支援開始月_介護医療院.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb排せつ支援開始月_介護医療院.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb排せつ支援開始月_介護医療院.FormattingEnabled = True
        Me.cmb排せつ支援開始月_介護医療院.Location = New System.Drawing.Point(303, 96)
        Me.cmb排せつ支援開始月_介護医療院.Name = "cmb排せつ支援開始月_介護医療院"
        Me.cmb排せつ支援開始月_介護医療院.Size = New System.Drawing.Size(94, 20)
        Me.cmb排せつ支援開始月_介護医療院.TabIndex = 442
        Me.cmb排せつ支援開始月_介護医療院.Tag = ""
        '
        'f部屋吹き出し_加減算パーツ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(960, 1061)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.zBase介護医療院版_加減算)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.zBase生活介護_短期GH版_加減算)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chk口腔衛生管理加算51)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.zBase生活介護GH版_加減算)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.zBase生活介護特定施設版_加減算)
        Me.Controls.Add(Me.zBase特養版_加減算)
        Me.Name = "f部屋吹き出し_加減算パーツ"
        Me.Text = "f部屋吹き出し_加減算パーツ"
        Me.zBase特養版_加減算.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.zBase生活介護特定施設版_加減算.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.zBase生活介護GH版_加減算.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.zBase生活介護_短期GH版_加減算.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.zBase介護医療院版_加減算.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grp送迎加算.ResumeLayout(False)
        Me.grp送迎加算.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents zBase特養版_加減算 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents radio送迎_送迎51 As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_なし51 As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_送りのみ51 As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_迎えのみ51 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents date初期加算_開始日51 As 施設版.MyDate
    Friend WithEvents chk初期加算51 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmb認知症専門ケア加算51 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents zBase生活介護特定施設版_加減算 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents zBase生活介護GH版_加減算 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents date初期加算_開始日32 As 施設版.MyDate
    Friend WithEvents chk初期加算32 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmb認知症専門ケア加算32 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox53 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk特養_個別機能訓練加算 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk栄養マネジメント加算51 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔衛生管理加算51 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents zBase生活介護_短期GH版_加減算 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb認知症専門ケア加算33 As System.Windows.Forms.ComboBox
    Friend WithEvents chk短期21_長期利用減算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk21短期_医療連携強化加算 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl利用者の状態2 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者の状態1 As System.Windows.Forms.Label
    Friend WithEvents cmb短期21_利用者の状態 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents date初期加算_開始日33 As 施設版.MyDate
    Friend WithEvents chk退院退所時連携加算33 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk排せつ支援加算_特養 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb療養食加算回数_特養 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl療養食加算回数_特養 As System.Windows.Forms.Label
    Friend WithEvents chk療養食加算_特養 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb排せつ支援開始月_特養 As System.Windows.Forms.ComboBox
    Friend WithEvents zBase介護医療院版_加減算 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chk排せつ支援加算55 As System.Windows.Forms.CheckBox
    Friend WithEvents chk低栄養リスク改善加算55 As System.Windows.Forms.CheckBox
    Friend WithEvents chk栄養マネジメント加算55 As System.Windows.Forms.CheckBox
    Friend WithEvents chk認知症緊急対応加算55 As System.Windows.Forms.CheckBox
    Friend WithEvents chk緊急短期入所加算55 As System.Windows.Forms.CheckBox
    Friend WithEvents grp送迎加算 As System.Windows.Forms.GroupBox
    Friend WithEvents radio送迎_送迎55 As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_なし55 As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_送りのみ55 As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_迎えのみ55 As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmb認知症専門ケア加算55 As System.Windows.Forms.ComboBox
    Friend WithEvents chk若年性認知症受入加算55 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents date初期加算_開始日55 As 施設版.MyDate
    Friend WithEvents chk初期加算55 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chk療養食加算_介護医療院 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb療養食加算回数_介護医療院 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl療養食加算回数_介護医療院 As System.Windows.Forms.Label
    Friend WithEvents cmb排せつ支援開始月_介護医療院 As System.Windows.Forms.ComboBox
End Class
