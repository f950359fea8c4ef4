<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常生活_食事摂取_利用者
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
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.zBase合計 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.zBase一括設定 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.lbl基準年月 = New System.Windows.Forms.Label()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.lst食事一覧 = New MyGradSelectList()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtメモ = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btn水分摂取の追加 = New System.Windows.Forms.Button()
        Me.btn食事_その他水分摂取 = New MyButton()
        Me.btn食事_夕食 = New MyButton()
        Me.btn食事_pmおやつ = New MyButton()
        Me.btn食事_昼食 = New MyButton()
        Me.btn食事_amおやつ = New MyButton()
        Me.btn食事_朝食 = New MyButton()
        Me.MyDate1 = New MyDate()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl介護保険サービス名称 = New System.Windows.Forms.Label()
        Me.lbl開始時間 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MyComboButton4 = New MyComboButton()
        Me.MyComboButton3 = New MyComboButton()
        Me.MyComboButton2 = New MyComboButton()
        Me.MyComboButton1 = New MyComboButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MyComboButton6 = New MyComboButton()
        Me.MyComboButton5 = New MyComboButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MyComboButton7 = New MyComboButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.histその他水分摂取_内容 = New MySentakuCombo()
        Me.MyTime2 = New MyTime()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.zBase食事箋_連絡票情報 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn一覧設定 = New MyButton()
        Me.btn利用者別設定 = New MyButton()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.Panel3.SuspendLayout()
        Me.zBase合計.SuspendLayout()
        Me.zBase一括設定.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.zBase食事箋_連絡票情報.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(904, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 22)
        Me.Button3.TabIndex = 3
        Me.Button3.Tag = "削除"
        Me.Button3.Text = "削除"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(824, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 2
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.zBase合計)
        Me.Panel3.Controls.Add(Me.zBase一括設定)
        Me.Panel3.Controls.Add(Me.CheckBox6)
        Me.Panel3.Controls.Add(Me.CheckBox5)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.CheckBox4)
        Me.Panel3.Controls.Add(Me.lbl基準年月)
        Me.Panel3.Controls.Add(Me.cmb基準年月)
        Me.Panel3.Controls.Add(Me.lst食事一覧)
        Me.Panel3.Location = New System.Drawing.Point(26, 138)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(949, 282)
        Me.Panel3.TabIndex = 68
        '
        'zBase合計
        '
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.Label1)
        Me.zBase合計.Controls.Add(Me.Label21)
        Me.zBase合計.Controls.Add(Me.Label33)
        Me.zBase合計.Controls.Add(Me.Label32)
        Me.zBase合計.Controls.Add(Me.Label18)
        Me.zBase合計.Controls.Add(Me.Label8)
        Me.zBase合計.Controls.Add(Me.Label43)
        Me.zBase合計.Controls.Add(Me.Label9)
        Me.zBase合計.Controls.Add(Me.Label20)
        Me.zBase合計.Location = New System.Drawing.Point(15, 27)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(916, 23)
        Me.zBase合計.TabIndex = 656
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(43, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "日　　付"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(728, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 12)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "【メ　　　モ】"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(328, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(51, 12)
        Me.Label33.TabIndex = 621
        Me.Label33.Text = "【お茶類】"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(285, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 12)
        Me.Label32.TabIndex = 620
        Me.Label32.Text = "【汁物】"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(237, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 618
        Me.Label18.Text = "【副食】"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(189, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 619
        Me.Label8.Text = "【主食】"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(454, 5)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 12)
        Me.Label43.TabIndex = 626
        Me.Label43.Text = "【飲み物】"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(402, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 12)
        Me.Label9.TabIndex = 625
        Me.Label9.Text = "【おやつ】"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(512, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 12)
        Me.Label20.TabIndex = 630
        Me.Label20.Text = "【その他水分摂取】"
        '
        'zBase一括設定
        '
        Me.zBase一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase一括設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase一括設定.Controls.Add(Me.Label72)
        Me.zBase一括設定.Controls.Add(Me.Label70)
        Me.zBase一括設定.Controls.Add(Me.Label71)
        Me.zBase一括設定.Controls.Add(Me.Label41)
        Me.zBase一括設定.Controls.Add(Me.Label40)
        Me.zBase一括設定.Controls.Add(Me.Label39)
        Me.zBase一括設定.Controls.Add(Me.Label38)
        Me.zBase一括設定.Controls.Add(Me.Label37)
        Me.zBase一括設定.Controls.Add(Me.lbl表示件数)
        Me.zBase一括設定.Location = New System.Drawing.Point(14, 250)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(916, 23)
        Me.zBase一括設定.TabIndex = 618
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(524, 6)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(35, 12)
        Me.Label72.TabIndex = 592
        Me.Label72.Text = "85 ml"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(464, 6)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(35, 12)
        Me.Label70.TabIndex = 591
        Me.Label70.Text = "85 ml"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(406, 6)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(35, 12)
        Me.Label71.TabIndex = 590
        Me.Label71.Text = "100 %"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(338, 6)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(35, 12)
        Me.Label41.TabIndex = 589
        Me.Label41.Text = "90 ml"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(294, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 12)
        Me.Label40.TabIndex = 588
        Me.Label40.Text = "85 ml"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(240, 6)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 12)
        Me.Label39.TabIndex = 587
        Me.Label39.Text = "50 %"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(193, 6)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 586
        Me.Label38.Text = "90 %"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(107, 12)
        Me.Label37.TabIndex = 585
        Me.Label37.Text = "喫食率・平均喫飲量"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl表示件数.Location = New System.Drawing.Point(724, 5)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(156, 14)
        Me.lbl表示件数.TabIndex = 560
        Me.lbl表示件数.Text = "表示：xxx 件"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox6.Location = New System.Drawing.Point(496, 7)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(103, 16)
        Me.CheckBox6.TabIndex = 611
        Me.CheckBox6.Text = "その他水分摂取"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox5.Location = New System.Drawing.Point(401, 7)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(53, 16)
        Me.CheckBox5.TabIndex = 610
        Me.CheckBox5.Text = "おやつ"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox3.Location = New System.Drawing.Point(318, 7)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox3.TabIndex = 609
        Me.CheckBox3.Text = "夕食"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(264, 7)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2.TabIndex = 608
        Me.CheckBox2.Text = "昼食"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(210, 7)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 607
        Me.CheckBox1.Text = "朝食"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox4.Location = New System.Drawing.Point(678, 7)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox4.TabIndex = 604
        Me.CheckBox4.Text = "未入力のみ表示（中止を除く）"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl基準年月.Location = New System.Drawing.Point(25, 9)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(53, 12)
        Me.lbl基準年月.TabIndex = 522
        Me.lbl基準年月.Text = "基準年月"
        '
        'cmb基準年月
        '
        Me.cmb基準年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb基準年月.DropDownHeight = 92
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.DropDownWidth = 110
        Me.cmb基準年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.IntegralHeight = False
        Me.cmb基準年月.Location = New System.Drawing.Point(81, 4)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(94, 20)
        Me.cmb基準年月.TabIndex = 521
        '
        'lst食事一覧
        '
        Me.lst食事一覧._Isスクロールバー非表示 = False
        Me.lst食事一覧._Isマウスオーバー時の強制フォーカス禁止 = False
        Me.lst食事一覧._MyIs有効_ホイール = False
        Me.lst食事一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst食事一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst食事一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst食事一覧._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst食事一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst食事一覧._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst食事一覧._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst食事一覧._My無効_表面色 = System.Drawing.Color.White
        Me.lst食事一覧._My行の高さ = 17
        Me.lst食事一覧._My行表示_無変化 = False
        Me.lst食事一覧._My行間 = 0
        Me.lst食事一覧._My行頭Index = -1
        Me.lst食事一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst食事一覧._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst食事一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.lst食事一覧._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst食事一覧._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst食事一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst食事一覧._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst食事一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.lst食事一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst食事一覧.ListIndex = -1
        Me.lst食事一覧.ListIndexWithNoEvent = -1
        Me.lst食事一覧.Location = New System.Drawing.Point(15, 48)
        Me.lst食事一覧.Name = "lst食事一覧"
        Me.lst食事一覧.Size = New System.Drawing.Size(916, 204)
        Me.lst食事一覧.TabIndex = 40
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.txtメモ)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(242, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(337, 73)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "メモ"
        '
        'txtメモ
        '
        Me.txtメモ.BackColor = System.Drawing.Color.White
        Me.txtメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtメモ.Location = New System.Drawing.Point(13, 19)
        Me.txtメモ.MaxLength = 400
        Me.txtメモ.Multiline = True
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtメモ.Size = New System.Drawing.Size(315, 46)
        Me.txtメモ.TabIndex = 3
        Me.txtメモ.Tag = "メモ,varchar,800"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(11, 25)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 405
        Me.Label25.Text = "時刻"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Location = New System.Drawing.Point(584, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(352, 73)
        Me.GroupBox4.TabIndex = 224
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "注意事項で最新の分類が「食事」「服薬」（利用者情報）"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(9, 19)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(331, 46)
        Me.TextBox2.TabIndex = 202
        Me.TextBox2.Tag = ""
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox10.Controls.Add(Me.btn水分摂取の追加)
        Me.GroupBox10.Controls.Add(Me.btn食事_その他水分摂取)
        Me.GroupBox10.Controls.Add(Me.btn食事_夕食)
        Me.GroupBox10.Controls.Add(Me.btn食事_pmおやつ)
        Me.GroupBox10.Controls.Add(Me.btn食事_昼食)
        Me.GroupBox10.Controls.Add(Me.btn食事_amおやつ)
        Me.GroupBox10.Controls.Add(Me.btn食事_朝食)
        Me.GroupBox10.Controls.Add(Me.MyDate1)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Location = New System.Drawing.Point(26, 418)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(949, 40)
        Me.GroupBox10.TabIndex = 609
        Me.GroupBox10.TabStop = False
        '
        'btn水分摂取の追加
        '
        Me.btn水分摂取の追加.Location = New System.Drawing.Point(773, 11)
        Me.btn水分摂取の追加.Name = "btn水分摂取の追加"
        Me.btn水分摂取の追加.Size = New System.Drawing.Size(165, 22)
        Me.btn水分摂取の追加.TabIndex = 624
        Me.btn水分摂取の追加.Tag = ""
        Me.btn水分摂取の追加.Text = "水分摂取の追加"
        Me.btn水分摂取の追加.UseVisualStyleBackColor = True
        '
        'btn食事_その他水分摂取
        '
        Me.btn食事_その他水分摂取._MyIs選択中ダブルクリック不可 = False
        Me.btn食事_その他水分摂取._MyIs選択状態 = False
        Me.btn食事_その他水分摂取._Myツールチップ = ""
        Me.btn食事_その他水分摂取._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_その他水分摂取._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_その他水分摂取._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_その他水分摂取._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_その他水分摂取._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn食事_その他水分摂取._My文字列 = "その他水分摂取"
        Me.btn食事_その他水分摂取._My文字列フォント = Nothing
        Me.btn食事_その他水分摂取._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn食事_その他水分摂取._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_その他水分摂取._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_その他水分摂取._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_その他水分摂取._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_その他水分摂取._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_その他水分摂取._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_その他水分摂取._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_その他水分摂取._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_その他水分摂取._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_その他水分摂取._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn食事_その他水分摂取._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_その他水分摂取._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btn食事_その他水分摂取.Location = New System.Drawing.Point(521, 14)
        Me.btn食事_その他水分摂取.Name = "btn食事_その他水分摂取"
        Me.btn食事_その他水分摂取.Size = New System.Drawing.Size(112, 18)
        Me.btn食事_その他水分摂取.TabIndex = 601
        Me.btn食事_その他水分摂取.Tag = ""
        '
        'btn食事_夕食
        '
        Me.btn食事_夕食._MyIs選択中ダブルクリック不可 = False
        Me.btn食事_夕食._MyIs選択状態 = False
        Me.btn食事_夕食._Myツールチップ = ""
        Me.btn食事_夕食._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_夕食._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_夕食._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_夕食._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn食事_夕食._My文字列 = "夕食"
        Me.btn食事_夕食._My文字列フォント = Nothing
        Me.btn食事_夕食._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn食事_夕食._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_夕食._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_夕食._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_夕食._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_夕食._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_夕食._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_夕食._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn食事_夕食._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_夕食._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btn食事_夕食.Location = New System.Drawing.Point(430, 14)
        Me.btn食事_夕食.Name = "btn食事_夕食"
        Me.btn食事_夕食.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_夕食.TabIndex = 600
        Me.btn食事_夕食.Tag = "居宅ボタン"
        '
        'btn食事_pmおやつ
        '
        Me.btn食事_pmおやつ._MyIs選択中ダブルクリック不可 = False
        Me.btn食事_pmおやつ._MyIs選択状態 = False
        Me.btn食事_pmおやつ._Myツールチップ = ""
        Me.btn食事_pmおやつ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_pmおやつ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_pmおやつ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn食事_pmおやつ._My文字列 = "pmおやつ"
        Me.btn食事_pmおやつ._My文字列フォント = Nothing
        Me.btn食事_pmおやつ._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn食事_pmおやつ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_pmおやつ._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_pmおやつ._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_pmおやつ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_pmおやつ._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btn食事_pmおやつ._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btn食事_pmおやつ.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn食事_pmおやつ.Location = New System.Drawing.Point(368, 14)
        Me.btn食事_pmおやつ.Name = "btn食事_pmおやつ"
        Me.btn食事_pmおやつ.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_pmおやつ.TabIndex = 599
        Me.btn食事_pmおやつ.Tag = "居宅ボタン"
        '
        'btn食事_昼食
        '
        Me.btn食事_昼食._MyIs選択中ダブルクリック不可 = False
        Me.btn食事_昼食._MyIs選択状態 = False
        Me.btn食事_昼食._Myツールチップ = ""
        Me.btn食事_昼食._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_昼食._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_昼食._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_昼食._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn食事_昼食._My文字列 = "昼食"
        Me.btn食事_昼食._My文字列フォント = Nothing
        Me.btn食事_昼食._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn食事_昼食._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_昼食._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_昼食._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_昼食._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_昼食._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_昼食._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_昼食._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn食事_昼食._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_昼食._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btn食事_昼食.Location = New System.Drawing.Point(306, 14)
        Me.btn食事_昼食.Name = "btn食事_昼食"
        Me.btn食事_昼食.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_昼食.TabIndex = 597
        Me.btn食事_昼食.Tag = "居宅ボタン"
        '
        'btn食事_amおやつ
        '
        Me.btn食事_amおやつ._MyIs選択中ダブルクリック不可 = False
        Me.btn食事_amおやつ._MyIs選択状態 = False
        Me.btn食事_amおやつ._Myツールチップ = ""
        Me.btn食事_amおやつ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_amおやつ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_amおやつ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn食事_amおやつ._My文字列 = "amおやつ"
        Me.btn食事_amおやつ._My文字列フォント = Nothing
        Me.btn食事_amおやつ._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn食事_amおやつ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_amおやつ._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_amおやつ._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_amおやつ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_amおやつ._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn食事_amおやつ._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btn食事_amおやつ.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn食事_amおやつ.Location = New System.Drawing.Point(244, 14)
        Me.btn食事_amおやつ.Name = "btn食事_amおやつ"
        Me.btn食事_amおやつ.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_amおやつ.TabIndex = 596
        Me.btn食事_amおやつ.Tag = "居宅ボタン"
        '
        'btn食事_朝食
        '
        Me.btn食事_朝食._MyIs選択中ダブルクリック不可 = False
        Me.btn食事_朝食._MyIs選択状態 = True
        Me.btn食事_朝食._Myツールチップ = ""
        Me.btn食事_朝食._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_朝食._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_朝食._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_朝食._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn食事_朝食._My文字列 = "朝食"
        Me.btn食事_朝食._My文字列フォント = Nothing
        Me.btn食事_朝食._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn食事_朝食._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_朝食._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_朝食._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_朝食._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_朝食._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_朝食._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_朝食._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn食事_朝食._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_朝食._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btn食事_朝食.Location = New System.Drawing.Point(182, 14)
        Me.btn食事_朝食.Name = "btn食事_朝食"
        Me.btn食事_朝食.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_朝食.TabIndex = 595
        Me.btn食事_朝食.Tag = "居宅ボタン"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(52, 14)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 581
        Me.MyDate1.Tag = "対象年月日,datetime"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(10, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 580
        Me.Label35.Text = "対象日"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(176, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 12)
        Me.Label5.TabIndex = 613
        Me.Label5.Text = "お茶類"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(126, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 612
        Me.Label4.Text = "汁物"
        '
        'lbl介護保険サービス名称
        '
        Me.lbl介護保険サービス名称.AutoSize = True
        Me.lbl介護保険サービス名称.BackColor = System.Drawing.Color.Transparent
        Me.lbl介護保険サービス名称.Location = New System.Drawing.Point(77, 25)
        Me.lbl介護保険サービス名称.Name = "lbl介護保険サービス名称"
        Me.lbl介護保険サービス名称.Size = New System.Drawing.Size(29, 12)
        Me.lbl介護保険サービス名称.TabIndex = 610
        Me.lbl介護保険サービス名称.Text = "副食"
        '
        'lbl開始時間
        '
        Me.lbl開始時間.AutoSize = True
        Me.lbl開始時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl開始時間.Location = New System.Drawing.Point(29, 25)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(29, 12)
        Me.lbl開始時間.TabIndex = 611
        Me.lbl開始時間.Text = "主食"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.MyComboButton4)
        Me.GroupBox1.Controls.Add(Me.MyComboButton3)
        Me.GroupBox1.Controls.Add(Me.MyComboButton2)
        Me.GroupBox1.Controls.Add(Me.MyComboButton1)
        Me.GroupBox1.Controls.Add(Me.lbl開始時間)
        Me.GroupBox1.Controls.Add(Me.lbl介護保険サービス名称)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 73)
        Me.GroupBox1.TabIndex = 619
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "食事"
        '
        'MyComboButton4
        '
        Me.MyComboButton4._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton4._MyIs非選択状態なし = False
        Me.MyComboButton4._MyTag = ""
        Me.MyComboButton4._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton4._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton4._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton4._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton4._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton4._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton4._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton4._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton4._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton4._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton4._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton4._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton4._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton4._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton4._My非選択時_文字列 = ""
        Me.MyComboButton4._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton4.Is直接値入力あり = False
        Me.MyComboButton4.Items = Nothing
        Me.MyComboButton4.Location = New System.Drawing.Point(170, 40)
        Me.MyComboButton4.Name = "MyComboButton4"
        Me.MyComboButton4.SelectedIndex = -1
        Me.MyComboButton4.SelectedItem = Nothing
        Me.MyComboButton4.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton4.TabIndex = 621
        Me.MyComboButton4.Tag = "食事_お茶類,varchar,50"
        Me.MyComboButton4.直接値入力_単位 = Nothing
        '
        'MyComboButton3
        '
        Me.MyComboButton3._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton3._MyIs非選択状態なし = False
        Me.MyComboButton3._MyTag = ""
        Me.MyComboButton3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton3._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton3._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton3._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton3._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton3._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton3._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton3._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton3._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton3._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton3._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton3._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton3._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton3._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton3._My非選択時_文字列 = ""
        Me.MyComboButton3._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton3.Is直接値入力あり = False
        Me.MyComboButton3.Items = Nothing
        Me.MyComboButton3.Location = New System.Drawing.Point(119, 40)
        Me.MyComboButton3.Name = "MyComboButton3"
        Me.MyComboButton3.SelectedIndex = -1
        Me.MyComboButton3.SelectedItem = Nothing
        Me.MyComboButton3.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton3.TabIndex = 620
        Me.MyComboButton3.Tag = "食事_汁物,varchar,50"
        Me.MyComboButton3.直接値入力_単位 = Nothing
        '
        'MyComboButton2
        '
        Me.MyComboButton2._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton2._MyIs非選択状態なし = False
        Me.MyComboButton2._MyTag = ""
        Me.MyComboButton2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton2._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton2._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton2._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton2._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton2._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton2._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton2._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton2._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton2._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton2._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton2._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton2._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton2._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton2._My非選択時_文字列 = ""
        Me.MyComboButton2._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton2.Is直接値入力あり = False
        Me.MyComboButton2.Items = Nothing
        Me.MyComboButton2.Location = New System.Drawing.Point(68, 40)
        Me.MyComboButton2.Name = "MyComboButton2"
        Me.MyComboButton2.SelectedIndex = -1
        Me.MyComboButton2.SelectedItem = Nothing
        Me.MyComboButton2.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton2.TabIndex = 619
        Me.MyComboButton2.Tag = "食事_副食,varchar,50"
        Me.MyComboButton2.直接値入力_単位 = Nothing
        '
        'MyComboButton1
        '
        Me.MyComboButton1._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton1._MyIs非選択状態なし = False
        Me.MyComboButton1._MyTag = ""
        Me.MyComboButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton1._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton1._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton1._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton1._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton1._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton1._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton1._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton1._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton1._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton1._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton1._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton1._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton1._My非選択時_文字列 = ""
        Me.MyComboButton1._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton1.Is直接値入力あり = False
        Me.MyComboButton1.Items = Nothing
        Me.MyComboButton1.Location = New System.Drawing.Point(18, 40)
        Me.MyComboButton1.Name = "MyComboButton1"
        Me.MyComboButton1.SelectedIndex = -1
        Me.MyComboButton1.SelectedItem = Nothing
        Me.MyComboButton1.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton1.TabIndex = 618
        Me.MyComboButton1.Tag = "食事_主食,varchar,50"
        Me.MyComboButton1.直接値入力_単位 = Nothing
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.MyComboButton6)
        Me.GroupBox3.Controls.Add(Me.MyComboButton5)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(70, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(121, 73)
        Me.GroupBox3.TabIndex = 620
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "おやつ"
        '
        'MyComboButton6
        '
        Me.MyComboButton6._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton6._MyIs非選択状態なし = False
        Me.MyComboButton6._MyTag = ""
        Me.MyComboButton6._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton6._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton6._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton6._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton6._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton6._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton6._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton6._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton6._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton6._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton6._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton6._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton6._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton6._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton6._My非選択時_文字列 = ""
        Me.MyComboButton6._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton6.Is直接値入力あり = False
        Me.MyComboButton6.Items = Nothing
        Me.MyComboButton6.Location = New System.Drawing.Point(64, 40)
        Me.MyComboButton6.Name = "MyComboButton6"
        Me.MyComboButton6.SelectedIndex = -1
        Me.MyComboButton6.SelectedItem = Nothing
        Me.MyComboButton6.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton6.TabIndex = 622
        Me.MyComboButton6.Tag = "おやつ_飲み物,varchar,50"
        Me.MyComboButton6.直接値入力_単位 = Nothing
        '
        'MyComboButton5
        '
        Me.MyComboButton5._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton5._MyIs非選択状態なし = False
        Me.MyComboButton5._MyTag = ""
        Me.MyComboButton5._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton5._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton5._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton5._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton5._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton5._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton5._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton5._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton5._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton5._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton5._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton5._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton5._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton5._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton5._My非選択時_文字列 = ""
        Me.MyComboButton5._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton5.Is直接値入力あり = False
        Me.MyComboButton5.Items = Nothing
        Me.MyComboButton5.Location = New System.Drawing.Point(14, 40)
        Me.MyComboButton5.Name = "MyComboButton5"
        Me.MyComboButton5.SelectedIndex = -1
        Me.MyComboButton5.SelectedItem = Nothing
        Me.MyComboButton5.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton5.TabIndex = 621
        Me.MyComboButton5.Tag = "おやつ_おやつ,varchar,50"
        Me.MyComboButton5.直接値入力_単位 = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(22, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 12)
        Me.Label2.TabIndex = 617
        Me.Label2.Text = "おやつ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(66, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 12)
        Me.Label3.TabIndex = 618
        Me.Label3.Text = "飲み物"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.MyComboButton7)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.histその他水分摂取_内容)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.MyTime2)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(220, 73)
        Me.GroupBox5.TabIndex = 621
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "その他水分摂取"
        '
        'MyComboButton7
        '
        Me.MyComboButton7._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton7._MyIs非選択状態なし = False
        Me.MyComboButton7._MyTag = ""
        Me.MyComboButton7._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton7._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton7._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton7._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton7._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton7._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton7._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton7._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton7._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton7._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton7._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton7._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton7._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton7._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton7._My非選択時_文字列 = ""
        Me.MyComboButton7._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton7.Is直接値入力あり = False
        Me.MyComboButton7.Items = Nothing
        Me.MyComboButton7.Location = New System.Drawing.Point(40, 48)
        Me.MyComboButton7.Name = "MyComboButton7"
        Me.MyComboButton7.SelectedIndex = -1
        Me.MyComboButton7.SelectedItem = Nothing
        Me.MyComboButton7.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton7.TabIndex = 623
        Me.MyComboButton7.Tag = "その他水分摂取_水分,varchar,50"
        Me.MyComboButton7.直接値入力_単位 = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(93, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 622
        Me.Label6.Text = "内容"
        '
        'histその他水分摂取_内容
        '
        Me.histその他水分摂取_内容._is数値以外入力不許可 = False
        Me.histその他水分摂取_内容._MyMax漢字文字数 = 0
        Me.histその他水分摂取_内容._Myかな漢字モード = True
        Me.histその他水分摂取_内容._Myかな漢字モード_半角カタカナ固定 = False
        Me.histその他水分摂取_内容._Myツールチップ = Nothing
        Me.histその他水分摂取_内容._Myデータ取得または設定 = ""
        Me.histその他水分摂取_内容._Myヒストリ項目名 = "その他水分摂取_内容"
        Me.histその他水分摂取_内容.BackColor = System.Drawing.Color.White
        Me.histその他水分摂取_内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.histその他水分摂取_内容.Location = New System.Drawing.Point(124, 46)
        Me.histその他水分摂取_内容.Name = "histその他水分摂取_内容"
        Me.histその他水分摂取_内容.Size = New System.Drawing.Size(92, 20)
        Me.histその他水分摂取_内容.TabIndex = 621
        Me.histその他水分摂取_内容.Tag = "その他水分摂取_内容,varchar,50"
        '
        'MyTime2
        '
        Me.MyTime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyTime2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime2.Location = New System.Drawing.Point(40, 19)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(40, 18)
        Me.MyTime2.TabIndex = 1
        Me.MyTime2.Tag = "その他水分摂取_時刻,datetime"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(11, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 618
        Me.Label7.Text = "水分"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(226, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 626
        Me.Label16.Text = "主食量"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(341, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 625
        Me.Label17.Text = "使用道具"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(275, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 624
        Me.Label22.Text = "副食形態"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(116, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 623
        Me.Label23.Text = "主食形態"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(22, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 12)
        Me.Label24.TabIndex = 622
        Me.Label24.Text = "約束食事箋"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(217, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 631
        Me.Label26.Text = "中"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(313, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 12)
        Me.Label27.TabIndex = 630
        Me.Label27.Text = "フォーク（小）"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(257, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 12)
        Me.Label28.TabIndex = 629
        Me.Label28.Text = "一口大"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(84, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 12)
        Me.Label29.TabIndex = 628
        Me.Label29.Text = "ご飯　：パン粥"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(2, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 12)
        Me.Label30.TabIndex = 627
        Me.Label30.Text = "マスター1"
        '
        'zBase食事箋_連絡票情報
        '
        Me.zBase食事箋_連絡票情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase食事箋_連絡票情報.Controls.Add(Me.Panel5)
        Me.zBase食事箋_連絡票情報.Controls.Add(Me.Panel4)
        Me.zBase食事箋_連絡票情報.Location = New System.Drawing.Point(10, 95)
        Me.zBase食事箋_連絡票情報.Name = "zBase食事箋_連絡票情報"
        Me.zBase食事箋_連絡票情報.Size = New System.Drawing.Size(926, 80)
        Me.zBase食事箋_連絡票情報.TabIndex = 632
        Me.zBase食事箋_連絡票情報.TabStop = False
        Me.zBase食事箋_連絡票情報.Text = "食事箋・食事連絡票情報"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.TextBox1)
        Me.Panel5.Location = New System.Drawing.Point(506, 18)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(408, 58)
        Me.Panel5.TabIndex = 658
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(3, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 12)
        Me.Label31.TabIndex = 632
        Me.Label31.Text = "備　　考"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(54, 2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(323, 50)
        Me.TextBox1.TabIndex = 633
        Me.TextBox1.Tag = ""
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Location = New System.Drawing.Point(19, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(486, 58)
        Me.Panel4.TabIndex = 657
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Location = New System.Drawing.Point(20, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(425, 18)
        Me.Panel1.TabIndex = 635
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.zBase食事箋_連絡票情報)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(26, 463)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(947, 184)
        Me.Panel2.TabIndex = 635
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(824, 49)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 22)
        Me.Button1.TabIndex = 636
        Me.Button1.Tag = "保存"
        Me.Button1.Text = "印刷"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn一覧設定
        '
        Me.btn一覧設定._MyIs選択中ダブルクリック不可 = False
        Me.btn一覧設定._MyIs選択状態 = False
        Me.btn一覧設定._Myツールチップ = ""
        Me.btn一覧設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn一覧設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn一覧設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn一覧設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn一覧設定._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn一覧設定._My文字列 = "一覧設定"
        Me.btn一覧設定._My文字列フォント = Nothing
        Me.btn一覧設定._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn一覧設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn一覧設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn一覧設定._My無効_表面色 = System.Drawing.Color.White
        Me.btn一覧設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn一覧設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn一覧設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn一覧設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn一覧設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn一覧設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn一覧設定.Location = New System.Drawing.Point(39, 105)
        Me.btn一覧設定.Name = "btn一覧設定"
        Me.btn一覧設定.Size = New System.Drawing.Size(180, 22)
        Me.btn一覧設定.TabIndex = 634
        '
        'btn利用者別設定
        '
        Me.btn利用者別設定._MyIs選択中ダブルクリック不可 = False
        Me.btn利用者別設定._MyIs選択状態 = True
        Me.btn利用者別設定._Myツールチップ = ""
        Me.btn利用者別設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._Myボタンタイプ = FCLib.en.ButtonType.丸JIS
        Me.btn利用者別設定._My文字列 = "利用者別設定"
        Me.btn利用者別設定._My文字列フォント = Nothing
        Me.btn利用者別設定._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn利用者別設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn利用者別設定._My無効_表面色 = System.Drawing.Color.White
        Me.btn利用者別設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別設定.Location = New System.Drawing.Point(225, 105)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(180, 22)
        Me.btn利用者別設定.TabIndex = 633
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.日常業務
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
        Me.My利用者パネル1.TabIndex = 136
        '
        'fV4_日常生活_食事摂取_利用者
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btn一覧設定)
        Me.Controls.Add(Me.btn利用者別設定)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常生活_食事摂取_利用者"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.zBase合計.ResumeLayout(False)
        Me.zBase合計.PerformLayout()
        Me.zBase一括設定.ResumeLayout(False)
        Me.zBase一括設定.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.zBase食事箋_連絡票情報.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents My利用者パネル1 As 施設版.My利用者パネル
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MyTime2 As MyTime
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btn食事_夕食 As MyButton
    Friend WithEvents btn食事_pmおやつ As MyButton
    Friend WithEvents btn食事_昼食 As MyButton
    Friend WithEvents btn食事_amおやつ As MyButton
    Friend WithEvents btn食事_朝食 As MyButton
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl介護保険サービス名称 As System.Windows.Forms.Label
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents zBase一括設定 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn食事_その他水分摂取 As MyButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents histその他水分摂取_内容 As MySentakuCombo
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents zBase食事箋_連絡票情報 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn一覧設定 As MyButton
    Friend WithEvents btn利用者別設定 As MyButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MyComboButton1 As MyComboButton
    Friend WithEvents MyComboButton4 As MyComboButton
    Friend WithEvents MyComboButton3 As MyComboButton
    Friend WithEvents MyComboButton2 As MyComboButton
    Friend WithEvents MyComboButton5 As MyComboButton
    Friend WithEvents MyComboButton6 As MyComboButton
    Friend WithEvents MyComboButton7 As MyComboButton
    Friend WithEvents lst食事一覧 As MyGradSelectList
    Friend WithEvents btn水分摂取の追加 As System.Windows.Forms.Button
End Class
