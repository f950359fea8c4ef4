<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lbl判定方式 = New System.Windows.Forms.Label()
        Me.lbl被保険者証有効期限 = New System.Windows.Forms.Label()
        Me.btn全Clear = New System.Windows.Forms.Button()
        Me.lbl点数_生活の場所 = New System.Windows.Forms.Label()
        Me.lbl点数_家族等の介護能力 = New System.Windows.Forms.Label()
        Me.lbl点数_問題行動の程度 = New System.Windows.Forms.Label()
        Me.lbl点数_日常生活自立度 = New System.Windows.Forms.Label()
        Me.lbl点数_介護者の有無 = New System.Windows.Forms.Label()
        Me.lbl点数_介護度 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbl評価基準点数_一次と二次判定 = New System.Windows.Forms.Label()
        Me.lbl評価基準点数 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lbl要介護度 = New System.Windows.Forms.Label()
        Me.lbl生年月日 = New System.Windows.Forms.Label()
        Me.lbl年齢 = New System.Windows.Forms.Label()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.lbl性別 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblメッセージ = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.radio介護者の状況_該当 = New System.Windows.Forms.RadioButton()
        Me.radio介護者の状況_非該当 = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl点数_介護者の状況 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(653, 626)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.lbl判定方式)
        Me.Panel15.Location = New System.Drawing.Point(587, 10)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(212, 20)
        Me.Panel15.TabIndex = 602
        '
        'lbl判定方式
        '
        Me.lbl判定方式.AutoSize = True
        Me.lbl判定方式.BackColor = System.Drawing.Color.Transparent
        Me.lbl判定方式.ForeColor = System.Drawing.Color.White
        Me.lbl判定方式.Location = New System.Drawing.Point(41, 2)
        Me.lbl判定方式.Name = "lbl判定方式"
        Me.lbl判定方式.Size = New System.Drawing.Size(121, 12)
        Me.lbl判定方式.TabIndex = 528
        Me.lbl判定方式.Text = "愛媛県新居浜市　準拠"
        '
        'lbl被保険者証有効期限
        '
        Me.lbl被保険者証有効期限.AutoSize = True
        Me.lbl被保険者証有効期限.BackColor = System.Drawing.Color.Transparent
        Me.lbl被保険者証有効期限.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl被保険者証有効期限.Location = New System.Drawing.Point(575, 78)
        Me.lbl被保険者証有効期限.Name = "lbl被保険者証有効期限"
        Me.lbl被保険者証有効期限.Size = New System.Drawing.Size(209, 12)
        Me.lbl被保険者証有効期限.TabIndex = 601
        Me.lbl被保険者証有効期限.Text = "被保険者証有効期限：平成22年11月1日"
        '
        'btn全Clear
        '
        Me.btn全Clear.Location = New System.Drawing.Point(32, 627)
        Me.btn全Clear.Name = "btn全Clear"
        Me.btn全Clear.Size = New System.Drawing.Size(67, 22)
        Me.btn全Clear.TabIndex = 600
        Me.btn全Clear.Text = "全Clear"
        Me.btn全Clear.UseVisualStyleBackColor = True
        '
        'lbl点数_生活の場所
        '
        Me.lbl点数_生活の場所.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_生活の場所.Location = New System.Drawing.Point(724, 263)
        Me.lbl点数_生活の場所.Name = "lbl点数_生活の場所"
        Me.lbl点数_生活の場所.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_生活の場所.TabIndex = 599
        Me.lbl点数_生活の場所.Text = "XX点"
        Me.lbl点数_生活の場所.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_家族等の介護能力
        '
        Me.lbl点数_家族等の介護能力.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_家族等の介護能力.Location = New System.Drawing.Point(724, 208)
        Me.lbl点数_家族等の介護能力.Name = "lbl点数_家族等の介護能力"
        Me.lbl点数_家族等の介護能力.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_家族等の介護能力.TabIndex = 598
        Me.lbl点数_家族等の介護能力.Text = "XX点"
        Me.lbl点数_家族等の介護能力.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_問題行動の程度
        '
        Me.lbl点数_問題行動の程度.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_問題行動の程度.Location = New System.Drawing.Point(724, 127)
        Me.lbl点数_問題行動の程度.Name = "lbl点数_問題行動の程度"
        Me.lbl点数_問題行動の程度.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_問題行動の程度.TabIndex = 597
        Me.lbl点数_問題行動の程度.Text = "XX点"
        Me.lbl点数_問題行動の程度.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_日常生活自立度
        '
        Me.lbl点数_日常生活自立度.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_日常生活自立度.Location = New System.Drawing.Point(724, 72)
        Me.lbl点数_日常生活自立度.Name = "lbl点数_日常生活自立度"
        Me.lbl点数_日常生活自立度.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_日常生活自立度.TabIndex = 594
        Me.lbl点数_日常生活自立度.Text = "XX点"
        Me.lbl点数_日常生活自立度.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護者の有無
        '
        Me.lbl点数_介護者の有無.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護者の有無.Location = New System.Drawing.Point(724, 124)
        Me.lbl点数_介護者の有無.Name = "lbl点数_介護者の有無"
        Me.lbl点数_介護者の有無.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護者の有無.TabIndex = 590
        Me.lbl点数_介護者の有無.Text = "XX点"
        Me.lbl点数_介護者の有無.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護度
        '
        Me.lbl点数_介護度.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護度.Location = New System.Drawing.Point(724, 51)
        Me.lbl点数_介護度.Name = "lbl点数_介護度"
        Me.lbl点数_介護度.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護度.TabIndex = 588
        Me.lbl点数_介護度.Text = "XX点"
        Me.lbl点数_介護度.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label4)
        Me.Panel14.Controls.Add(Me.Label25)
        Me.Panel14.Controls.Add(Me.lbl評価基準点数_一次と二次判定)
        Me.Panel14.Controls.Add(Me.lbl評価基準点数)
        Me.Panel14.Location = New System.Drawing.Point(460, 38)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(339, 37)
        Me.Panel14.TabIndex = 587
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(118, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 512
        Me.Label4.Text = "点"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(5, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 12)
        Me.Label25.TabIndex = 528
        Me.Label25.Text = "評価基準点数"
        '
        'lbl評価基準点数_一次と二次判定
        '
        Me.lbl評価基準点数_一次と二次判定.AutoSize = True
        Me.lbl評価基準点数_一次と二次判定.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価基準点数_一次と二次判定.ForeColor = System.Drawing.Color.White
        Me.lbl評価基準点数_一次と二次判定.Location = New System.Drawing.Point(137, 12)
        Me.lbl評価基準点数_一次と二次判定.Name = "lbl評価基準点数_一次と二次判定"
        Me.lbl評価基準点数_一次と二次判定.Size = New System.Drawing.Size(179, 12)
        Me.lbl評価基準点数_一次と二次判定.TabIndex = 529
        Me.lbl評価基準点数_一次と二次判定.Text = "(一次判定 25点 + 二次判定 30点)"
        '
        'lbl評価基準点数
        '
        Me.lbl評価基準点数.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価基準点数.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl評価基準点数.ForeColor = System.Drawing.Color.White
        Me.lbl評価基準点数.Location = New System.Drawing.Point(75, 8)
        Me.lbl評価基準点数.Name = "lbl評価基準点数"
        Me.lbl評価基準点数.Size = New System.Drawing.Size(44, 20)
        Me.lbl評価基準点数.TabIndex = 511
        Me.lbl評価基準点数.Text = "55"
        Me.lbl評価基準点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.lbl要介護度)
        Me.Panel13.Controls.Add(Me.lbl生年月日)
        Me.Panel13.Controls.Add(Me.lbl年齢)
        Me.Panel13.Controls.Add(Me.lbl氏名)
        Me.Panel13.Controls.Add(Me.lbl性別)
        Me.Panel13.Controls.Add(Me.Label2)
        Me.Panel13.Location = New System.Drawing.Point(18, 38)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(442, 37)
        Me.Panel13.TabIndex = 586
        '
        'lbl要介護度
        '
        Me.lbl要介護度.AutoSize = True
        Me.lbl要介護度.BackColor = System.Drawing.Color.Transparent
        Me.lbl要介護度.ForeColor = System.Drawing.Color.White
        Me.lbl要介護度.Location = New System.Drawing.Point(381, 12)
        Me.lbl要介護度.Name = "lbl要介護度"
        Me.lbl要介護度.Size = New System.Drawing.Size(49, 12)
        Me.lbl要介護度.TabIndex = 514
        Me.lbl要介護度.Text = "要介護３"
        '
        'lbl生年月日
        '
        Me.lbl生年月日.AutoSize = True
        Me.lbl生年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日.ForeColor = System.Drawing.Color.White
        Me.lbl生年月日.Location = New System.Drawing.Point(194, 12)
        Me.lbl生年月日.Name = "lbl生年月日"
        Me.lbl生年月日.Size = New System.Drawing.Size(97, 12)
        Me.lbl生年月日.TabIndex = 513
        Me.lbl生年月日.Text = "昭和 3年 6月15日"
        '
        'lbl年齢
        '
        Me.lbl年齢.AutoSize = True
        Me.lbl年齢.BackColor = System.Drawing.Color.Transparent
        Me.lbl年齢.ForeColor = System.Drawing.Color.White
        Me.lbl年齢.Location = New System.Drawing.Point(294, 12)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(41, 12)
        Me.lbl年齢.TabIndex = 512
        Me.lbl年齢.Text = "（82歳）"
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.Transparent
        Me.lbl氏名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl氏名.ForeColor = System.Drawing.Color.White
        Me.lbl氏名.Location = New System.Drawing.Point(71, 8)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(115, 16)
        Me.lbl氏名.TabIndex = 511
        Me.lbl氏名.Text = "山田　花子"
        '
        'lbl性別
        '
        Me.lbl性別.AutoSize = True
        Me.lbl性別.BackColor = System.Drawing.Color.Transparent
        Me.lbl性別.ForeColor = System.Drawing.Color.White
        Me.lbl性別.Location = New System.Drawing.Point(338, 12)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(29, 12)
        Me.lbl性別.TabIndex = 510
        Me.lbl性別.Text = "女性"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 508
        Me.Label2.Text = "待機者名"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton42)
        Me.Panel12.Controls.Add(Me.RadioButton43)
        Me.Panel12.Controls.Add(Me.RadioButton44)
        Me.Panel12.Location = New System.Drawing.Point(153, 122)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(549, 22)
        Me.Panel12.TabIndex = 584
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton42.TabIndex = 2
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Text = "介護負担少ない"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton43.TabIndex = 1
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Text = "介護負担普通"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton44.TabIndex = 0
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Text = "介護負担大"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.RadioButton9)
        Me.Panel11.Controls.Add(Me.RadioButton20)
        Me.Panel11.Controls.Add(Me.RadioButton12)
        Me.Panel11.Controls.Add(Me.RadioButton11)
        Me.Panel11.Controls.Add(Me.RadioButton6)
        Me.Panel11.Controls.Add(Me.RadioButton36)
        Me.Panel11.Controls.Add(Me.RadioButton40)
        Me.Panel11.Controls.Add(Me.RadioButton41)
        Me.Panel11.Location = New System.Drawing.Point(44, 67)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(680, 22)
        Me.Panel11.TabIndex = 585
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(632, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 7
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "自立"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(547, 3)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(82, 16)
        Me.RadioButton20.TabIndex = 6
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "認知症度Ｍ"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(461, 3)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton12.TabIndex = 5
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "認知症度Ⅳ"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(277, 3)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton11.TabIndex = 4
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "認知症度Ⅲa"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(369, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton6.TabIndex = 3
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "認知症度Ⅲb"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(185, 3)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton36.TabIndex = 2
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Text = "認知症度Ⅱb"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Text = "認知症度Ⅱa"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Text = "認知症度Ⅰ"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(26, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(247, 12)
        Me.Label20.TabIndex = 569
        Me.Label20.Text = "① 認知症高齢者の日常生活自立度(０点～４点)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label22.Location = New System.Drawing.Point(42, 127)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 12)
        Me.Label22.TabIndex = 572
        Me.Label22.Text = "問題行動の程度"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(31, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(326, 12)
        Me.Label15.TabIndex = 571
        Me.Label15.Text = "② 認知症の症状等に伴う問題行動の内容はその程度(２点～６点)"
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton46.TabIndex = 4
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Text = "要介護１"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(101, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "要介護２"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(187, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "要介護３"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(280, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "要介護４"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(371, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "要介護５"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(9, 160)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(220, 12)
        Me.Label23.TabIndex = 573
        Me.Label23.Text = "２、介護にあたる家族等の状況(０点～２０点)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(31, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(268, 12)
        Me.Label13.TabIndex = 570
        Me.Label13.Text = "① 家族等の介護能力(介護意欲)について(０点～８点)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(50, 174)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 12)
        Me.Label10.TabIndex = 566
        Me.Label10.Text = "主たる介護者の状況"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(9, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(259, 12)
        Me.Label12.TabIndex = 567
        Me.Label12.Text = "１、認知症に伴う日常生活上の問題点(２点～１０点)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(50, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 12)
        Me.Label8.TabIndex = 564
        Me.Label8.Text = "介護者の状況"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(50, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 562
        Me.Label5.Text = "介護度"
        '
        'lblメッセージ
        '
        Me.lblメッセージ.AutoSize = True
        Me.lblメッセージ.BackColor = System.Drawing.Color.Transparent
        Me.lblメッセージ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblメッセージ.Location = New System.Drawing.Point(161, 634)
        Me.lblメッセージ.Name = "lblメッセージ"
        Me.lblメッセージ.Size = New System.Drawing.Size(139, 12)
        Me.lblメッセージ.TabIndex = 603
        Me.lblメッセージ.Text = "選択項目に抜けがあります。"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.TextBox1)
        Me.Panel5.Controls.Add(Me.MyHistoryCombo1)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.radio介護者の状況_該当)
        Me.Panel5.Controls.Add(Me.radio介護者の状況_非該当)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.CheckBox4)
        Me.Panel5.Controls.Add(Me.CheckBox3)
        Me.Panel5.Controls.Add(Me.CheckBox2)
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Location = New System.Drawing.Point(161, 161)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(538, 41)
        Me.Panel5.TabIndex = 578
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label18.Location = New System.Drawing.Point(189, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 573
        Me.Label18.Text = "介護者氏名"
        '
        'TextBox1
        '
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(257, 19)
        Me.TextBox1.MaxLength = 12
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(140, 19)
        Me.TextBox1.TabIndex = 572
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 10
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = Nothing
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(443, 20)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(88, 20)
        Me.MyHistoryCombo1.TabIndex = 571
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label16.Location = New System.Drawing.Point(411, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 570
        Me.Label16.Text = "続柄"
        '
        'radio介護者の状況_該当
        '
        Me.radio介護者の状況_該当.AutoSize = True
        Me.radio介護者の状況_該当.Location = New System.Drawing.Point(7, 3)
        Me.radio介護者の状況_該当.Name = "radio介護者の状況_該当"
        Me.radio介護者の状況_該当.Size = New System.Drawing.Size(47, 16)
        Me.radio介護者の状況_該当.TabIndex = 569
        Me.radio介護者の状況_該当.TabStop = True
        Me.radio介護者の状況_該当.Text = "該当"
        Me.radio介護者の状況_該当.UseVisualStyleBackColor = True
        '
        'radio介護者の状況_非該当
        '
        Me.radio介護者の状況_非該当.AutoSize = True
        Me.radio介護者の状況_非該当.Location = New System.Drawing.Point(7, 22)
        Me.radio介護者の状況_非該当.Name = "radio介護者の状況_非該当"
        Me.radio介護者の状況_非該当.Size = New System.Drawing.Size(59, 16)
        Me.radio介護者の状況_非該当.TabIndex = 568
        Me.radio介護者の状況_非該当.TabStop = True
        Me.radio介護者の状況_非該当.Text = "非該当"
        Me.radio介護者の状況_非該当.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(448, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 12)
        Me.Label7.TabIndex = 567
        Me.Label7.Text = "(最大2項目まで)"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(332, 3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(106, 16)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "他に介護している"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(207, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "病弱で介護が困難"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(138, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "育児中"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(71, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "就労中"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(319, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton14.TabIndex = 2
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "65歳以上75歳未満"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton5)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.RadioButton14)
        Me.Panel4.Controls.Add(Me.RadioButton15)
        Me.Panel4.Controls.Add(Me.RadioButton16)
        Me.Panel4.Location = New System.Drawing.Point(161, 119)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(538, 22)
        Me.Panel4.TabIndex = 577
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(450, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton5.TabIndex = 565
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "75歳以上"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(117, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 12)
        Me.Label6.TabIndex = 564
        Me.Label6.Text = "主たる介護者の年齢"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(234, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "65歳未満"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(78, 16)
        Me.RadioButton16.TabIndex = 0
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "介護者なし"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 12)
        Me.Label1.TabIndex = 604
        Me.Label1.Text = "１、介護の必要性(１０点～５０点)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 12)
        Me.Label3.TabIndex = 606
        Me.Label3.Text = "２、在宅介護の困難性(１０点～５０点)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(34, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 12)
        Me.Label11.TabIndex = 607
        Me.Label11.Text = "① 介護者の有無(１０点～５０点)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(34, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 12)
        Me.Label9.TabIndex = 608
        Me.Label9.Text = "② 介護者の状況(０点～２０点)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton7)
        Me.Panel1.Controls.Add(Me.RadioButton21)
        Me.Panel1.Controls.Add(Me.RadioButton22)
        Me.Panel1.Controls.Add(Me.RadioButton23)
        Me.Panel1.Location = New System.Drawing.Point(153, 203)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(549, 22)
        Me.Panel1.TabIndex = 609
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(376, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(78, 16)
        Me.RadioButton7.TabIndex = 3
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "介護者なし"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(93, 16)
        Me.RadioButton21.TabIndex = 2
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "介護能力高い"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "介護能力普通"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(90, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "介護能力なし"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.Location = New System.Drawing.Point(42, 208)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 12)
        Me.Label14.TabIndex = 610
        Me.Label14.Text = "内容の程度"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton8)
        Me.Panel2.Controls.Add(Me.RadioButton29)
        Me.Panel2.Controls.Add(Me.RadioButton28)
        Me.Panel2.Controls.Add(Me.RadioButton27)
        Me.Panel2.Controls.Add(Me.RadioButton24)
        Me.Panel2.Controls.Add(Me.RadioButton25)
        Me.Panel2.Controls.Add(Me.RadioButton26)
        Me.Panel2.Location = New System.Drawing.Point(40, 258)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(650, 22)
        Me.Panel2.TabIndex = 612
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(11, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "在宅"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(536, 3)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton29.TabIndex = 5
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "グループホーム"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(435, 3)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(81, 16)
        Me.RadioButton28.TabIndex = 4
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "ケアハウス等"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(336, 3)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton27.TabIndex = 3
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "長期入院中"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(238, 3)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton24.TabIndex = 2
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "短期入院中"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(148, 3)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(77, 16)
        Me.RadioButton25.TabIndex = 1
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "老健・病院"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(78, 3)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "特養"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(31, 239)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(147, 12)
        Me.Label17.TabIndex = 611
        Me.Label17.Text = "② 生活の場所(１点～１２点)"
        '
        'lbl点数_介護者の状況
        '
        Me.lbl点数_介護者の状況.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護者の状況.Location = New System.Drawing.Point(724, 172)
        Me.lbl点数_介護者の状況.Name = "lbl点数_介護者の状況"
        Me.lbl点数_介護者の状況.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護者の状況.TabIndex = 614
        Me.lbl点数_介護者の状況.Text = "XX点"
        Me.lbl点数_介護者の状況.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton46)
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Controls.Add(Me.RadioButton2)
        Me.Panel3.Controls.Add(Me.RadioButton3)
        Me.Panel3.Controls.Add(Me.RadioButton4)
        Me.Panel3.Location = New System.Drawing.Point(161, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(538, 22)
        Me.Panel3.TabIndex = 615
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.lbl点数_介護者の状況)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbl点数_介護度)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbl点数_介護者の有無)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(778, 208)
        Me.GroupBox1.TabIndex = 616
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "入所申込者一次判定基準"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Panel11)
        Me.GroupBox2.Controls.Add(Me.Panel12)
        Me.GroupBox2.Controls.Add(Me.lbl点数_日常生活自立度)
        Me.GroupBox2.Controls.Add(Me.lbl点数_問題行動の程度)
        Me.GroupBox2.Controls.Add(Me.lbl点数_生活の場所)
        Me.GroupBox2.Controls.Add(Me.lbl点数_家族等の介護能力)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 321)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(778, 293)
        Me.GroupBox2.TabIndex = 617
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "入所申込者二次判定基準"
        '
        'dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(813, 665)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.lbl被保険者証有効期限)
        Me.Controls.Add(Me.btn全Clear)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.lblメッセージ)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "待機者優先順位のための項目設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lbl判定方式 As System.Windows.Forms.Label
    Friend WithEvents lbl被保険者証有効期限 As System.Windows.Forms.Label
    Friend WithEvents btn全Clear As System.Windows.Forms.Button
    Friend WithEvents lbl点数_生活の場所 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_家族等の介護能力 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_問題行動の程度 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_日常生活自立度 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護者の有無 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護度 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl評価基準点数 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lbl要介護度 As System.Windows.Forms.Label
    Friend WithEvents lbl生年月日 As System.Windows.Forms.Label
    Friend WithEvents lbl年齢 As System.Windows.Forms.Label
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton43 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton44 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RadioButton46 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblメッセージ As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護者の状況 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl評価基準点数_一次と二次判定 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護者の状況_該当 As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護者の状況_非該当 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents MyHistoryCombo1 As MyHistoryCombo

End Class
