<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_保険外サービス画面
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
        Me.氏名ラベル = New System.Windows.Forms.Label()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txt仕訳科目ID = New System.Windows.Forms.TextBox()
        Me.lbl仕訳科目ID = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.radio計算単位_金額不定 = New System.Windows.Forms.RadioButton()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.txt金額 = New 施設版.MyNumeric()
        Me.lbl税込み = New System.Windows.Forms.Label()
        Me.lbl金額 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.radio刻み単位_60分 = New System.Windows.Forms.RadioButton()
        Me.radio刻み単位_30分 = New System.Windows.Forms.RadioButton()
        Me.radio刻み単位_15分 = New System.Windows.Forms.RadioButton()
        Me.radio刻み単位_10分 = New System.Windows.Forms.RadioButton()
        Me.radio計算単位_１回毎 = New System.Windows.Forms.RadioButton()
        Me.radio計算単位_時間毎 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb多床室_H2708 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.rbユ準個室 = New System.Windows.Forms.RadioButton()
        Me.rbユ個室 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.MyNumeric1 = New 施設版.MyNumeric()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.rb昼食 = New System.Windows.Forms.RadioButton()
        Me.rb多床室_H2707 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.txt名称 = New System.Windows.Forms.TextBox()
        Me.txt名称_かな = New System.Windows.Forms.TextBox()
        Me.txt課金コード = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.zBase保険外単独サービス = New System.Windows.Forms.Panel()
        Me.lbl保険外単独専用_サービス種類 = New System.Windows.Forms.Label()
        Me.cmb提供者 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chk短期医療院 = New System.Windows.Forms.CheckBox()
        Me.chk介護医療院 = New System.Windows.Forms.CheckBox()
        Me.chk短期老健 = New System.Windows.Forms.CheckBox()
        Me.chk短期生活 = New System.Windows.Forms.CheckBox()
        Me.chk保険施設 = New System.Windows.Forms.CheckBox()
        Me.chk福祉施設 = New System.Windows.Forms.CheckBox()
        Me.chk特定施設 = New System.Windows.Forms.CheckBox()
        Me.chk認知症対応型共同生活 = New System.Windows.Forms.CheckBox()
        Me.radio介護保険サービス種類との関連_あり = New System.Windows.Forms.RadioButton()
        Me.radio介護保険サービス種類との関連_なし = New System.Windows.Forms.RadioButton()
        Me.lbl付帯サービスコメント = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.hist分類 = New 施設版.MyHistoryCombo()
        Me.lbl分類 = New System.Windows.Forms.Label()
        Me.pic氏名 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_タイトル_課金単位 = New System.Windows.Forms.Label()
        Me.lbl_タイトル_課金名称 = New System.Windows.Forms.Label()
        Me.lbl_タイトル_課金コード = New System.Windows.Forms.Label()
        Me.lbl_タイトル_課金名称_かな = New System.Windows.Forms.Label()
        Me.My登録情報_保険外サービスPageButton1 = New 施設版.My登録情報_保険外サービスPageButton()
        Me.Panel3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.zBase保険外単独サービス.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '氏名ラベル
        '
        Me.氏名ラベル.AutoSize = True
        Me.氏名ラベル.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.氏名ラベル.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名ラベル.Location = New System.Drawing.Point(26, 70)
        Me.氏名ラベル.Name = "氏名ラベル"
        Me.氏名ラベル.Size = New System.Drawing.Size(33, 13)
        Me.氏名ラベル.TabIndex = 128
        Me.氏名ラベル.Text = "名称"
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(744, 77)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 0
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(939, 48)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Tag = "有効フラグ,varchar,1,反"
        Me.CheckBox1.Text = "無効"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(904, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 22)
        Me.Button3.TabIndex = 4
        Me.Button3.Tag = "削除"
        Me.Button3.Text = "削除"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(824, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 3
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(484, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 162
        Me.Label12.Text = "分類"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.txt仕訳科目ID)
        Me.Panel3.Controls.Add(Me.lbl仕訳科目ID)
        Me.Panel3.Controls.Add(Me.GroupBox8)
        Me.Panel3.Controls.Add(Me.txt名称)
        Me.Panel3.Controls.Add(Me.txt名称_かな)
        Me.Panel3.Controls.Add(Me.txt課金コード)
        Me.Panel3.Controls.Add(Me.GroupBox9)
        Me.Panel3.Controls.Add(Me.GroupBox10)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.hist分類)
        Me.Panel3.Location = New System.Drawing.Point(18, 108)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(960, 537)
        Me.Panel3.TabIndex = 172
        '
        'txt仕訳科目ID
        '
        Me.txt仕訳科目ID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕訳科目ID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt仕訳科目ID.Location = New System.Drawing.Point(386, 26)
        Me.txt仕訳科目ID.Name = "txt仕訳科目ID"
        Me.txt仕訳科目ID.Size = New System.Drawing.Size(47, 19)
        Me.txt仕訳科目ID.TabIndex = 595
        Me.txt仕訳科目ID.Tag = "仕訳科目ID,varchar,6"
        Me.txt仕訳科目ID.Text = "123456"
        '
        'lbl仕訳科目ID
        '
        Me.lbl仕訳科目ID.AutoSize = True
        Me.lbl仕訳科目ID.Location = New System.Drawing.Point(318, 29)
        Me.lbl仕訳科目ID.Name = "lbl仕訳科目ID"
        Me.lbl仕訳科目ID.Size = New System.Drawing.Size(64, 12)
        Me.lbl仕訳科目ID.TabIndex = 594
        Me.lbl仕訳科目ID.Text = "仕訳科目ID"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox3)
        Me.GroupBox8.Controls.Add(Me.radio計算単位_金額不定)
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.GroupBox8.Controls.Add(Me.txt金額)
        Me.GroupBox8.Controls.Add(Me.lbl税込み)
        Me.GroupBox8.Controls.Add(Me.lbl金額)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.Panel5)
        Me.GroupBox8.Controls.Add(Me.radio計算単位_１回毎)
        Me.GroupBox8.Controls.Add(Me.radio計算単位_時間毎)
        Me.GroupBox8.Controls.Add(Me.GroupBox1)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Green
        Me.GroupBox8.Location = New System.Drawing.Point(67, 284)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(881, 188)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "料金計算単位"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox3.Location = New System.Drawing.Point(421, 13)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(110, 16)
        Me.CheckBox3.TabIndex = 304
        Me.CheckBox3.Tag = "回数を印刷しない,varchar,1"
        Me.CheckBox3.Text = "回数を印刷しない"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'radio計算単位_金額不定
        '
        Me.radio計算単位_金額不定.AutoSize = True
        Me.radio計算単位_金額不定.ForeColor = System.Drawing.Color.Black
        Me.radio計算単位_金額不定.Location = New System.Drawing.Point(25, 160)
        Me.radio計算単位_金額不定.Name = "radio計算単位_金額不定"
        Me.radio計算単位_金額不定.Size = New System.Drawing.Size(219, 16)
        Me.radio計算単位_金額不定.TabIndex = 305
        Me.radio計算単位_金額不定.TabStop = True
        Me.radio計算単位_金額不定.Tag = "料金計算単位,varchar,50,3.各スケジュールで都度設定（金額は可変）"
        Me.radio計算単位_金額不定.Text = "各スケジュールで都度設定（金額は可変）"
        Me.radio計算単位_金額不定.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(537, 13)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox2.TabIndex = 3
        Me.CheckBox2.Tag = "医療費控除の対象とする,varchar,1"
        Me.CheckBox2.Text = "領収書に医療費控除の対象として含める"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'txt金額
        '
        Me.txt金額._MyToolTip = ""
        Me.txt金額.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt金額.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt金額.Isピリオドを許可する = True
        Me.txt金額.Isマイナスを許可する = True
        Me.txt金額.Location = New System.Drawing.Point(459, 128)
        Me.txt金額.Name = "txt金額"
        Me.txt金額.Size = New System.Drawing.Size(77, 19)
        Me.txt金額.TabIndex = 300
        Me.txt金額.Tag = "金額,int"
        '
        'lbl税込み
        '
        Me.lbl税込み.AutoSize = True
        Me.lbl税込み.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl税込み.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込み.ForeColor = System.Drawing.Color.Black
        Me.lbl税込み.Location = New System.Drawing.Point(539, 134)
        Me.lbl税込み.Name = "lbl税込み"
        Me.lbl税込み.Size = New System.Drawing.Size(52, 12)
        Me.lbl税込み.TabIndex = 299
        Me.lbl税込み.Text = "（税込み）"
        '
        'lbl金額
        '
        Me.lbl金額.AutoSize = True
        Me.lbl金額.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl金額.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lbl金額.ForeColor = System.Drawing.Color.Black
        Me.lbl金額.Location = New System.Drawing.Point(403, 132)
        Me.lbl金額.Name = "lbl金額"
        Me.lbl金額.Size = New System.Drawing.Size(53, 12)
        Me.lbl金額.TabIndex = 298
        Me.lbl金額.Text = "単位金額"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(87, 112)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(550, 12)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "（※上記の「介護保険サービス種類との関係」で「付帯サービス」を指定された場合、「時間毎」の指定はできません。）"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(91, 132)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 12)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "計算単位："
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.radio刻み単位_60分)
        Me.Panel5.Controls.Add(Me.radio刻み単位_30分)
        Me.Panel5.Controls.Add(Me.radio刻み単位_15分)
        Me.Panel5.Controls.Add(Me.radio刻み単位_10分)
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(151, 127)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(223, 23)
        Me.Panel5.TabIndex = 2
        '
        'radio刻み単位_60分
        '
        Me.radio刻み単位_60分.AutoSize = True
        Me.radio刻み単位_60分.Location = New System.Drawing.Point(163, 4)
        Me.radio刻み単位_60分.Name = "radio刻み単位_60分"
        Me.radio刻み単位_60分.Size = New System.Drawing.Size(47, 16)
        Me.radio刻み単位_60分.TabIndex = 3
        Me.radio刻み単位_60分.TabStop = True
        Me.radio刻み単位_60分.Tag = "刻み単位,varchar,20,60"
        Me.radio刻み単位_60分.Text = "60分"
        Me.radio刻み単位_60分.UseVisualStyleBackColor = True
        '
        'radio刻み単位_30分
        '
        Me.radio刻み単位_30分.AutoSize = True
        Me.radio刻み単位_30分.Location = New System.Drawing.Point(110, 4)
        Me.radio刻み単位_30分.Name = "radio刻み単位_30分"
        Me.radio刻み単位_30分.Size = New System.Drawing.Size(47, 16)
        Me.radio刻み単位_30分.TabIndex = 2
        Me.radio刻み単位_30分.TabStop = True
        Me.radio刻み単位_30分.Tag = "刻み単位,varchar,20,30"
        Me.radio刻み単位_30分.Text = "30分"
        Me.radio刻み単位_30分.UseVisualStyleBackColor = True
        '
        'radio刻み単位_15分
        '
        Me.radio刻み単位_15分.AutoSize = True
        Me.radio刻み単位_15分.Location = New System.Drawing.Point(58, 4)
        Me.radio刻み単位_15分.Name = "radio刻み単位_15分"
        Me.radio刻み単位_15分.Size = New System.Drawing.Size(47, 16)
        Me.radio刻み単位_15分.TabIndex = 1
        Me.radio刻み単位_15分.TabStop = True
        Me.radio刻み単位_15分.Tag = "刻み単位,varchar,20,15"
        Me.radio刻み単位_15分.Text = "15分"
        Me.radio刻み単位_15分.UseVisualStyleBackColor = True
        '
        'radio刻み単位_10分
        '
        Me.radio刻み単位_10分.AutoSize = True
        Me.radio刻み単位_10分.Location = New System.Drawing.Point(5, 4)
        Me.radio刻み単位_10分.Name = "radio刻み単位_10分"
        Me.radio刻み単位_10分.Size = New System.Drawing.Size(47, 16)
        Me.radio刻み単位_10分.TabIndex = 0
        Me.radio刻み単位_10分.TabStop = True
        Me.radio刻み単位_10分.Tag = "刻み単位,varchar,20,10"
        Me.radio刻み単位_10分.Text = "10分"
        Me.radio刻み単位_10分.UseVisualStyleBackColor = True
        '
        'radio計算単位_１回毎
        '
        Me.radio計算単位_１回毎.AutoSize = True
        Me.radio計算単位_１回毎.ForeColor = System.Drawing.Color.Black
        Me.radio計算単位_１回毎.Location = New System.Drawing.Point(25, 31)
        Me.radio計算単位_１回毎.Name = "radio計算単位_１回毎"
        Me.radio計算単位_１回毎.Size = New System.Drawing.Size(55, 16)
        Me.radio計算単位_１回毎.TabIndex = 0
        Me.radio計算単位_１回毎.TabStop = True
        Me.radio計算単位_１回毎.Tag = "料金計算単位,varchar,50,1.１回毎"
        Me.radio計算単位_１回毎.Text = "１回毎"
        Me.radio計算単位_１回毎.UseVisualStyleBackColor = True
        '
        'radio計算単位_時間毎
        '
        Me.radio計算単位_時間毎.AutoSize = True
        Me.radio計算単位_時間毎.ForeColor = System.Drawing.Color.Black
        Me.radio計算単位_時間毎.Location = New System.Drawing.Point(25, 110)
        Me.radio計算単位_時間毎.Name = "radio計算単位_時間毎"
        Me.radio計算単位_時間毎.Size = New System.Drawing.Size(59, 16)
        Me.radio計算単位_時間毎.TabIndex = 1
        Me.radio計算単位_時間毎.TabStop = True
        Me.radio計算単位_時間毎.Tag = "料金計算単位,varchar,50,2.時間毎"
        Me.radio計算単位_時間毎.Text = "時間毎"
        Me.radio計算単位_時間毎.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb多床室_H2708)
        Me.GroupBox1.Controls.Add(Me.RadioButton11)
        Me.GroupBox1.Controls.Add(Me.rbユ準個室)
        Me.GroupBox1.Controls.Add(Me.rbユ個室)
        Me.GroupBox1.Controls.Add(Me.RadioButton8)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.GroupBox1.Controls.Add(Me.MyNumeric1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.rb昼食)
        Me.GroupBox1.Controls.Add(Me.rb多床室_H2707)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(272, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(603, 75)
        Me.GroupBox1.TabIndex = 306
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "介護保険の対象とする"
        '
        'rb多床室_H2708
        '
        Me.rb多床室_H2708.AutoSize = True
        Me.rb多床室_H2708.Location = New System.Drawing.Point(127, 37)
        Me.rb多床室_H2708.Name = "rb多床室_H2708"
        Me.rb多床室_H2708.Size = New System.Drawing.Size(161, 16)
        Me.rb多床室_H2708.TabIndex = 307
        Me.rb多床室_H2708.Tag = "介護保険の対象とする,varchar,10,多床室201508"
        Me.rb多床室_H2708.Text = "多床室（平成27年8月以降）"
        Me.rb多床室_H2708.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(409, 15)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton11.TabIndex = 306
        Me.RadioButton11.Tag = "介護保険の対象とする,varchar,10,食事一日分"
        Me.RadioButton11.Text = "食事一日分"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'rbユ準個室
        '
        Me.rbユ準個室.AutoSize = True
        Me.rbユ準個室.Location = New System.Drawing.Point(388, 37)
        Me.rbユ準個室.Name = "rbユ準個室"
        Me.rbユ準個室.Size = New System.Drawing.Size(141, 16)
        Me.rbユ準個室.TabIndex = 305
        Me.rbユ準個室.Tag = "介護保険の対象とする,varchar,10,ユ準個室"
        Me.rbユ準個室.Text = "ユニット型個室的多床室"
        Me.rbユ準個室.UseVisualStyleBackColor = True
        '
        'rbユ個室
        '
        Me.rbユ個室.AutoSize = True
        Me.rbユ個室.Location = New System.Drawing.Point(291, 37)
        Me.rbユ個室.Name = "rbユ個室"
        Me.rbユ個室.Size = New System.Drawing.Size(93, 16)
        Me.rbユ個室.TabIndex = 304
        Me.rbユ個室.Tag = "介護保険の対象とする,varchar,10,ユ個室"
        Me.rbユ個室.Text = "ユニット型個室"
        Me.rbユ個室.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(270, 15)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton8.TabIndex = 303
        Me.RadioButton8.Tag = "介護保険の対象とする,varchar,10,午後おやつ"
        Me.RadioButton8.Text = "午後おやつ"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(127, 15)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(76, 16)
        Me.RadioButton7.TabIndex = 302
        Me.RadioButton7.Tag = "介護保険の対象とする,varchar,10,午前おやつ"
        Me.RadioButton7.Text = "午前おやつ"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'MyNumeric1
        '
        Me.MyNumeric1._MyToolTip = ""
        Me.MyNumeric1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyNumeric1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric1.Isピリオドを許可する = True
        Me.MyNumeric1.Isマイナスを許可する = True
        Me.MyNumeric1.Location = New System.Drawing.Point(534, 52)
        Me.MyNumeric1.Name = "MyNumeric1"
        Me.MyNumeric1.Size = New System.Drawing.Size(33, 19)
        Me.MyNumeric1.TabIndex = 301
        Me.MyNumeric1.Tag = "保険請求時の金額,int"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(452, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "保険請求単価："
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(74, 37)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.Tag = "介護保険の対象とする,varchar,10,個室"
        Me.RadioButton6.Text = "個室"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(352, 15)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.Tag = "介護保険の対象とする,varchar,10,夕食"
        Me.RadioButton5.Text = "夕食"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'rb昼食
        '
        Me.rb昼食.AutoSize = True
        Me.rb昼食.Location = New System.Drawing.Point(214, 15)
        Me.rb昼食.Name = "rb昼食"
        Me.rb昼食.Size = New System.Drawing.Size(47, 16)
        Me.rb昼食.TabIndex = 3
        Me.rb昼食.Tag = "介護保険の対象とする,varchar,10,昼食"
        Me.rb昼食.Text = "昼食"
        Me.rb昼食.UseVisualStyleBackColor = True
        '
        'rb多床室_H2707
        '
        Me.rb多床室_H2707.AutoSize = True
        Me.rb多床室_H2707.Location = New System.Drawing.Point(127, 55)
        Me.rb多床室_H2707.Name = "rb多床室_H2707"
        Me.rb多床室_H2707.Size = New System.Drawing.Size(156, 16)
        Me.rb多床室_H2707.TabIndex = 2
        Me.rb多床室_H2707.Tag = "介護保険の対象とする,varchar,10,多床室"
        Me.rb多床室_H2707.Text = "多床室（平成27年7月まで）"
        Me.rb多床室_H2707.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(74, 15)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Tag = "介護保険の対象とする,varchar,10,朝食"
        Me.RadioButton2.Text = "朝食"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(12, 15)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "介護保険の対象とする,varchar,10,対象外"
        Me.RadioButton1.Text = "対象外"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'txt名称
        '
        Me.txt名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名称.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt名称.Location = New System.Drawing.Point(67, 70)
        Me.txt名称.Name = "txt名称"
        Me.txt名称.Size = New System.Drawing.Size(247, 23)
        Me.txt名称.TabIndex = 1
        Me.txt名称.Tag = "課金名称,varchar,32"
        Me.txt名称.Text = "ああああああああああいいいいいい"
        '
        'txt名称_かな
        '
        Me.txt名称_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名称_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名称_かな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt名称_かな.Location = New System.Drawing.Point(67, 48)
        Me.txt名称_かな.Name = "txt名称_かな"
        Me.txt名称_かな.Size = New System.Drawing.Size(247, 19)
        Me.txt名称_かな.TabIndex = 2
        Me.txt名称_かな.Tag = "名称カナ,varchar,50"
        '
        'txt課金コード
        '
        Me.txt課金コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt課金コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.txt課金コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt課金コード.Location = New System.Drawing.Point(138, 22)
        Me.txt課金コード.MaxLength = 6
        Me.txt課金コード.Name = "txt課金コード"
        Me.txt課金コード.Size = New System.Drawing.Size(54, 23)
        Me.txt課金コード.TabIndex = 0
        Me.txt課金コード.Tag = "課金コード,varchar,6"
        Me.txt課金コード.Text = "12345678"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox8)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Green
        Me.GroupBox9.Location = New System.Drawing.Point(67, 478)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(763, 52)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "備考"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(39, 18)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(703, 27)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Tag = "備考,varchar,600"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.zBase保険外単独サービス)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.GroupBox7)
        Me.GroupBox10.Controls.Add(Me.radio介護保険サービス種類との関連_あり)
        Me.GroupBox10.Controls.Add(Me.radio介護保険サービス種類との関連_なし)
        Me.GroupBox10.Controls.Add(Me.lbl付帯サービスコメント)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Green
        Me.GroupBox10.Location = New System.Drawing.Point(67, 101)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(763, 177)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "介護保険外サービス種類"
        '
        'zBase保険外単独サービス
        '
        Me.zBase保険外単独サービス.Controls.Add(Me.lbl保険外単独専用_サービス種類)
        Me.zBase保険外単独サービス.Controls.Add(Me.cmb提供者)
        Me.zBase保険外単独サービス.Controls.Add(Me.ComboBox1)
        Me.zBase保険外単独サービス.Controls.Add(Me.Label31)
        Me.zBase保険外単独サービス.Location = New System.Drawing.Point(114, 18)
        Me.zBase保険外単独サービス.Name = "zBase保険外単独サービス"
        Me.zBase保険外単独サービス.Size = New System.Drawing.Size(642, 60)
        Me.zBase保険外単独サービス.TabIndex = 310
        '
        'lbl保険外単独専用_サービス種類
        '
        Me.lbl保険外単独専用_サービス種類.AutoSize = True
        Me.lbl保険外単独専用_サービス種類.ForeColor = System.Drawing.Color.Black
        Me.lbl保険外単独専用_サービス種類.Location = New System.Drawing.Point(3, 31)
        Me.lbl保険外単独専用_サービス種類.Name = "lbl保険外単独専用_サービス種類"
        Me.lbl保険外単独専用_サービス種類.Size = New System.Drawing.Size(90, 12)
        Me.lbl保険外単独専用_サービス種類.TabIndex = 308
        Me.lbl保険外単独専用_サービス種類.Text = "対象サービス種類"
        '
        'cmb提供者
        '
        Me.cmb提供者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb提供者.DropDownWidth = 530
        Me.cmb提供者.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb提供者.FormattingEnabled = True
        Me.cmb提供者.Location = New System.Drawing.Point(99, 2)
        Me.cmb提供者.Name = "cmb提供者"
        Me.cmb提供者.Size = New System.Drawing.Size(277, 20)
        Me.cmb提供者.TabIndex = 2
        Me.cmb提供者.Tag = "FK_サービス事業者,varchar,16"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(99, 28)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(277, 20)
        Me.ComboBox1.TabIndex = 307
        Me.ComboBox1.Tag = "保険外単独専用_サービス種類,varchar,50"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(3, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 12)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "保険外提供者"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(109, 89)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(391, 12)
        Me.Label32.TabIndex = 159
        Me.Label32.Text = "（※介護保険サービスの付帯サービス：下記の「料金計算単位」は「１回毎」です。）"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chk短期医療院)
        Me.GroupBox7.Controls.Add(Me.chk介護医療院)
        Me.GroupBox7.Controls.Add(Me.chk短期老健)
        Me.GroupBox7.Controls.Add(Me.chk短期生活)
        Me.GroupBox7.Controls.Add(Me.chk保険施設)
        Me.GroupBox7.Controls.Add(Me.chk福祉施設)
        Me.GroupBox7.Controls.Add(Me.chk特定施設)
        Me.GroupBox7.Controls.Add(Me.chk認知症対応型共同生活)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(83, 108)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(674, 62)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "該当介護保険サービス（含む予防）"
        '
        'chk短期医療院
        '
        Me.chk短期医療院.AutoSize = True
        Me.chk短期医療院.Location = New System.Drawing.Point(541, 40)
        Me.chk短期医療院.Name = "chk短期医療院"
        Me.chk短期医療院.Size = New System.Drawing.Size(84, 16)
        Me.chk短期医療院.TabIndex = 23
        Me.chk短期医療院.Tag = "種類2A_短期医療院,varchar,1"
        Me.chk短期医療院.Text = "短期医療院"
        Me.chk短期医療院.UseVisualStyleBackColor = True
        Me.chk短期医療院.Visible = False
        '
        'chk介護医療院
        '
        Me.chk介護医療院.AutoSize = True
        Me.chk介護医療院.Location = New System.Drawing.Point(541, 18)
        Me.chk介護医療院.Name = "chk介護医療院"
        Me.chk介護医療院.Size = New System.Drawing.Size(84, 16)
        Me.chk介護医療院.TabIndex = 22
        Me.chk介護医療院.Tag = "種類55_介護医療院,varchar,1"
        Me.chk介護医療院.Text = "介護医療院"
        Me.chk介護医療院.UseVisualStyleBackColor = True
        Me.chk介護医療院.Visible = False
        '
        'chk短期老健
        '
        Me.chk短期老健.AutoSize = True
        Me.chk短期老健.Location = New System.Drawing.Point(163, 40)
        Me.chk短期老健.Name = "chk短期老健"
        Me.chk短期老健.Size = New System.Drawing.Size(72, 16)
        Me.chk短期老健.TabIndex = 21
        Me.chk短期老健.Tag = "種類22_短期老健,varchar,1"
        Me.chk短期老健.Text = "短期老健"
        Me.chk短期老健.UseVisualStyleBackColor = True
        Me.chk短期老健.Visible = False
        '
        'chk短期生活
        '
        Me.chk短期生活.AutoSize = True
        Me.chk短期生活.Location = New System.Drawing.Point(15, 40)
        Me.chk短期生活.Name = "chk短期生活"
        Me.chk短期生活.Size = New System.Drawing.Size(72, 16)
        Me.chk短期生活.TabIndex = 20
        Me.chk短期生活.Tag = "種類21_短期生活,varchar,1"
        Me.chk短期生活.Text = "短期生活"
        Me.chk短期生活.UseVisualStyleBackColor = True
        Me.chk短期生活.Visible = False
        '
        'chk保険施設
        '
        Me.chk保険施設.AutoSize = True
        Me.chk保険施設.Location = New System.Drawing.Point(163, 18)
        Me.chk保険施設.Name = "chk保険施設"
        Me.chk保険施設.Size = New System.Drawing.Size(120, 16)
        Me.chk保険施設.TabIndex = 19
        Me.chk保険施設.Tag = "種類52_保健施設,varchar,1"
        Me.chk保険施設.Text = "介護老人保健施設"
        Me.chk保険施設.UseVisualStyleBackColor = True
        Me.chk保険施設.Visible = False
        '
        'chk福祉施設
        '
        Me.chk福祉施設.AutoSize = True
        Me.chk福祉施設.Location = New System.Drawing.Point(15, 18)
        Me.chk福祉施設.Name = "chk福祉施設"
        Me.chk福祉施設.Size = New System.Drawing.Size(120, 16)
        Me.chk福祉施設.TabIndex = 18
        Me.chk福祉施設.Tag = "種類51_福祉施設,varchar,1"
        Me.chk福祉施設.Text = "介護老人福祉施設"
        Me.chk福祉施設.UseVisualStyleBackColor = True
        Me.chk福祉施設.Visible = False
        '
        'chk特定施設
        '
        Me.chk特定施設.AutoSize = True
        Me.chk特定施設.Location = New System.Drawing.Point(458, 18)
        Me.chk特定施設.Name = "chk特定施設"
        Me.chk特定施設.Size = New System.Drawing.Size(72, 16)
        Me.chk特定施設.TabIndex = 17
        Me.chk特定施設.Tag = "種類33_特定施設,varchar,1"
        Me.chk特定施設.Text = "特定施設"
        Me.chk特定施設.UseVisualStyleBackColor = True
        Me.chk特定施設.Visible = False
        '
        'chk認知症対応型共同生活
        '
        Me.chk認知症対応型共同生活.AutoSize = True
        Me.chk認知症対応型共同生活.Location = New System.Drawing.Point(304, 18)
        Me.chk認知症対応型共同生活.Name = "chk認知症対応型共同生活"
        Me.chk認知症対応型共同生活.Size = New System.Drawing.Size(144, 16)
        Me.chk認知症対応型共同生活.TabIndex = 16
        Me.chk認知症対応型共同生活.Tag = "種類32_痴呆共同,varchar,1"
        Me.chk認知症対応型共同生活.Text = "認知症対応型共同生活"
        Me.chk認知症対応型共同生活.UseVisualStyleBackColor = True
        Me.chk認知症対応型共同生活.Visible = False
        '
        'radio介護保険サービス種類との関連_あり
        '
        Me.radio介護保険サービス種類との関連_あり.AutoSize = True
        Me.radio介護保険サービス種類との関連_あり.ForeColor = System.Drawing.Color.Black
        Me.radio介護保険サービス種類との関連_あり.Location = New System.Drawing.Point(25, 86)
        Me.radio介護保険サービス種類との関連_あり.Name = "radio介護保険サービス種類との関連_あり"
        Me.radio介護保険サービス種類との関連_あり.Size = New System.Drawing.Size(84, 16)
        Me.radio介護保険サービス種類との関連_あり.TabIndex = 1
        Me.radio介護保険サービス種類との関連_あり.TabStop = True
        Me.radio介護保険サービス種類との関連_あり.Tag = "介護保険サービス種類との関連,varchar,16,2.あり"
        Me.radio介護保険サービス種類との関連_あり.Text = "付帯サービス"
        Me.radio介護保険サービス種類との関連_あり.UseVisualStyleBackColor = True
        '
        'radio介護保険サービス種類との関連_なし
        '
        Me.radio介護保険サービス種類との関連_なし.AutoSize = True
        Me.radio介護保険サービス種類との関連_なし.Checked = True
        Me.radio介護保険サービス種類との関連_なし.ForeColor = System.Drawing.Color.Black
        Me.radio介護保険サービス種類との関連_なし.Location = New System.Drawing.Point(24, 21)
        Me.radio介護保険サービス種類との関連_なし.Name = "radio介護保険サービス種類との関連_なし"
        Me.radio介護保険サービス種類との関連_なし.Size = New System.Drawing.Size(84, 16)
        Me.radio介護保険サービス種類との関連_なし.TabIndex = 0
        Me.radio介護保険サービス種類との関連_なし.TabStop = True
        Me.radio介護保険サービス種類との関連_なし.Tag = "介護保険サービス種類との関連,varchar,16,1.なし"
        Me.radio介護保険サービス種類との関連_なし.Text = "単独サービス"
        Me.radio介護保険サービス種類との関連_なし.UseVisualStyleBackColor = True
        '
        'lbl付帯サービスコメント
        '
        Me.lbl付帯サービスコメント.AutoSize = True
        Me.lbl付帯サービスコメント.Location = New System.Drawing.Point(506, 89)
        Me.lbl付帯サービスコメント.Name = "lbl付帯サービスコメント"
        Me.lbl付帯サービスコメント.Size = New System.Drawing.Size(148, 12)
        Me.lbl付帯サービスコメント.TabIndex = 158
        Me.lbl付帯サービスコメント.Text = "【居宅サービス提供版で有効】"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(339, 73)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 16)
        Me.Label40.TabIndex = 286
        Me.Label40.Text = "分類"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(197, 29)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(59, 12)
        Me.Label41.TabIndex = 285
        Me.Label41.Text = "（数字6桁）"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(24, 73)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 16)
        Me.Label42.TabIndex = 284
        Me.Label42.Text = "名称"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(27, 29)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(105, 12)
        Me.Label43.TabIndex = 283
        Me.Label43.Text = "保険外サービスコード"
        '
        'hist分類
        '
        Me.hist分類._MyMax漢字文字数 = 25
        Me.hist分類._Myかな漢字モード = True
        Me.hist分類._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist分類._Myツールチップ = Nothing
        Me.hist分類._Myデータ取得または設定 = ""
        Me.hist分類._Myヒストリ項目名 = "課金（分類）"
        Me.hist分類.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.hist分類.Location = New System.Drawing.Point(386, 68)
        Me.hist分類.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.hist分類.Name = "hist分類"
        Me.hist分類.Size = New System.Drawing.Size(200, 23)
        Me.hist分類.TabIndex = 3
        Me.hist分類.Tag = "分類,varchar,50"
        '
        'lbl分類
        '
        Me.lbl分類.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類.Location = New System.Drawing.Point(526, 67)
        Me.lbl分類.Name = "lbl分類"
        Me.lbl分類.Size = New System.Drawing.Size(172, 16)
        Me.lbl分類.TabIndex = 174
        Me.lbl分類.Tag = ""
        '
        'pic氏名
        '
        Me.pic氏名.Image = Global.施設版.My.Resources.Resources.名前欄_8各種登録
        Me.pic氏名.Location = New System.Drawing.Point(518, 52)
        Me.pic氏名.Name = "pic氏名"
        Me.pic氏名.Size = New System.Drawing.Size(190, 38)
        Me.pic氏名.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic氏名.TabIndex = 175
        Me.pic氏名.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = Global.施設版.My.Resources.Resources.名前欄_8各種登録長2
        Me.PictureBox5.Location = New System.Drawing.Point(60, 52)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(393, 35)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 173
        Me.PictureBox5.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox2.Image = Global.施設版.My.Resources.Resources.ネームプレート_8_登録
        Me.PictureBox2.Location = New System.Drawing.Point(18, 45)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(712, 57)
        Me.PictureBox2.TabIndex = 123
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.施設版.My.Resources.Resources.背景_8_登録
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 767)
        Me.PictureBox1.TabIndex = 121
        Me.PictureBox1.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(784, 45)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(149, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "無効理由,varchar,100"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(733, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 176
        Me.Label7.Text = "無効理由"
        '
        'lbl_タイトル_課金単位
        '
        Me.lbl_タイトル_課金単位.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl_タイトル_課金単位.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.lbl_タイトル_課金単位.ForeColor = System.Drawing.Color.Black
        Me.lbl_タイトル_課金単位.Location = New System.Drawing.Point(337, 70)
        Me.lbl_タイトル_課金単位.Name = "lbl_タイトル_課金単位"
        Me.lbl_タイトル_課金単位.Size = New System.Drawing.Size(111, 17)
        Me.lbl_タイトル_課金単位.TabIndex = 594
        Me.lbl_タイトル_課金単位.Text = "【月単位】"
        '
        'lbl_タイトル_課金名称
        '
        Me.lbl_タイトル_課金名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl_タイトル_課金名称.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.lbl_タイトル_課金名称.ForeColor = System.Drawing.Color.Black
        Me.lbl_タイトル_課金名称.Location = New System.Drawing.Point(123, 70)
        Me.lbl_タイトル_課金名称.Name = "lbl_タイトル_課金名称"
        Me.lbl_タイトル_課金名称.Size = New System.Drawing.Size(208, 17)
        Me.lbl_タイトル_課金名称.TabIndex = 593
        Me.lbl_タイトル_課金名称.Text = "名称名称名称"
        '
        'lbl_タイトル_課金コード
        '
        Me.lbl_タイトル_課金コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl_タイトル_課金コード.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.lbl_タイトル_課金コード.ForeColor = System.Drawing.Color.Black
        Me.lbl_タイトル_課金コード.Location = New System.Drawing.Point(67, 70)
        Me.lbl_タイトル_課金コード.Name = "lbl_タイトル_課金コード"
        Me.lbl_タイトル_課金コード.Size = New System.Drawing.Size(59, 17)
        Me.lbl_タイトル_課金コード.TabIndex = 591
        Me.lbl_タイトル_課金コード.Text = "123456 名称名称名称【月単位】"
        '
        'lbl_タイトル_課金名称_かな
        '
        Me.lbl_タイトル_課金名称_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl_タイトル_課金名称_かな.Location = New System.Drawing.Point(124, 58)
        Me.lbl_タイトル_課金名称_かな.Name = "lbl_タイトル_課金名称_かな"
        Me.lbl_タイトル_課金名称_かな.Size = New System.Drawing.Size(175, 12)
        Me.lbl_タイトル_課金名称_かな.TabIndex = 592
        Me.lbl_タイトル_課金名称_かな.Tag = ""
        '
        'My登録情報_保険外サービスPageButton1
        '
        Me.My登録情報_保険外サービスPageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My登録情報_保険外サービスPageButton1.Location = New System.Drawing.Point(546, 110)
        Me.My登録情報_保険外サービスPageButton1.Name = "My登録情報_保険外サービスPageButton1"
        Me.My登録情報_保険外サービスPageButton1.Size = New System.Drawing.Size(430, 28)
        Me.My登録情報_保険外サービスPageButton1.TabIndex = 583
        '
        'f登録_保険外サービス画面
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 767)
        Me.Controls.Add(Me.My登録情報_保険外サービスPageButton1)
        Me.Controls.Add(Me.lbl_タイトル_課金単位)
        Me.Controls.Add(Me.lbl_タイトル_課金名称)
        Me.Controls.Add(Me.lbl_タイトル_課金コード)
        Me.Controls.Add(Me.lbl_タイトル_課金名称_かな)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl分類)
        Me.Controls.Add(Me.pic氏名)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.氏名ラベル)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f登録_保険外サービス画面"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f登録_保険外サービス画面"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.zBase保険外単独サービス.ResumeLayout(False)
        Me.zBase保険外単独サービス.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 氏名ラベル As System.Windows.Forms.Label
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl分類 As System.Windows.Forms.Label
    Friend WithEvents pic氏名 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents radio刻み単位_60分 As System.Windows.Forms.RadioButton
    Friend WithEvents radio刻み単位_30分 As System.Windows.Forms.RadioButton
    Friend WithEvents radio刻み単位_15分 As System.Windows.Forms.RadioButton
    Friend WithEvents radio刻み単位_10分 As System.Windows.Forms.RadioButton
    Friend WithEvents radio計算単位_１回毎 As System.Windows.Forms.RadioButton
    Friend WithEvents radio計算単位_時間毎 As System.Windows.Forms.RadioButton
    Friend WithEvents txt名称 As System.Windows.Forms.TextBox
    Friend WithEvents txt名称_かな As System.Windows.Forms.TextBox
    Friend WithEvents txt課金コード As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents radio介護保険サービス種類との関連_あり As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護保険サービス種類との関連_なし As System.Windows.Forms.RadioButton
    Friend WithEvents lbl付帯サービスコメント As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents hist分類 As 施設版.MyHistoryCombo
    Friend WithEvents lbl税込み As System.Windows.Forms.Label
    Friend WithEvents lbl金額 As System.Windows.Forms.Label
    Friend WithEvents txt金額 As 施設版.MyNumeric
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents radio計算単位_金額不定 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyNumeric1 As 施設版.MyNumeric
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb昼食 As System.Windows.Forms.RadioButton
    Friend WithEvents rb多床室_H2707 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents chk保険施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk福祉施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特定施設 As System.Windows.Forms.CheckBox
    Friend WithEvents chk認知症対応型共同生活 As System.Windows.Forms.CheckBox
    Friend WithEvents chk短期老健 As System.Windows.Forms.CheckBox
    Friend WithEvents chk短期生活 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_タイトル_課金単位 As System.Windows.Forms.Label
    Friend WithEvents lbl_タイトル_課金名称 As System.Windows.Forms.Label
    Friend WithEvents lbl_タイトル_課金コード As System.Windows.Forms.Label
    Friend WithEvents lbl_タイトル_課金名称_かな As System.Windows.Forms.Label
    Friend WithEvents My登録情報_保険外サービスPageButton1 As 施設版.My登録情報_保険外サービスPageButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbユ準個室 As System.Windows.Forms.RadioButton
    Friend WithEvents rbユ個室 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents zBase保険外単独サービス As System.Windows.Forms.Panel
    Friend WithEvents lbl保険外単独専用_サービス種類 As System.Windows.Forms.Label
    Friend WithEvents cmb提供者 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents rb多床室_H2708 As System.Windows.Forms.RadioButton
    Friend WithEvents txt仕訳科目ID As System.Windows.Forms.TextBox
    Friend WithEvents lbl仕訳科目ID As System.Windows.Forms.Label
    Friend WithEvents chk短期医療院 As System.Windows.Forms.CheckBox
    Friend WithEvents chk介護医療院 As System.Windows.Forms.CheckBox
End Class
