<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg待機者優先順位のための項目設定_千葉県市川市準拠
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
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl性別 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lbl要介護度 = New System.Windows.Forms.Label()
        Me.lbl生年月日 = New System.Windows.Forms.Label()
        Me.lbl年齢 = New System.Windows.Forms.Label()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl評価基準点数 = New System.Windows.Forms.Label()
        Me.lbl点数_介護度 = New System.Windows.Forms.Label()
        Me.lbl点数_不適応行動 = New System.Windows.Forms.Label()
        Me.lbl点数_利用率 = New System.Windows.Forms.Label()
        Me.lbl点数_介護者の年齢 = New System.Windows.Forms.Label()
        Me.lbl点数_介護負担 = New System.Windows.Forms.Label()
        Me.lbl点数_介護者の障害_疾病 = New System.Windows.Forms.Label()
        Me.lbl点数_介護者の就労 = New System.Windows.Forms.Label()
        Me.lbl点数_育児_家族の病気 = New System.Windows.Forms.Label()
        Me.lbl点数_介護者の意欲 = New System.Windows.Forms.Label()
        Me.lbl点数_同居家族の補助 = New System.Windows.Forms.Label()
        Me.lbl点数_別居家族の補助 = New System.Windows.Forms.Label()
        Me.lbl点数_近隣者の協力 = New System.Windows.Forms.Label()
        Me.btn全Clear = New System.Windows.Forms.Button()
        Me.lbl被保険者証有効期限 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lbl判定方式 = New System.Windows.Forms.Label()
        Me.lblメッセージ = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(470, 417)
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
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(37, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 512
        Me.Label8.Text = "利用率"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(37, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 511
        Me.Label7.Text = "不適応行動"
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(37, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 509
        Me.Label5.Text = "介護度"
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
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(44, 251)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 12)
        Me.Label20.TabIndex = 522
        Me.Label20.Text = "介護者の就労"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(44, 275)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 12)
        Me.Label19.TabIndex = 521
        Me.Label19.Text = "育児・家族の病気"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(44, 227)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 12)
        Me.Label12.TabIndex = 520
        Me.Label12.Text = "介護者の障害・疾病"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(44, 203)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 519
        Me.Label10.Text = "介護負担"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(44, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 12)
        Me.Label9.TabIndex = 518
        Me.Label9.Text = "介護者の年齢"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(44, 347)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 12)
        Me.Label23.TabIndex = 527
        Me.Label23.Text = "別居家族の補助"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(44, 323)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 12)
        Me.Label22.TabIndex = 526
        Me.Label22.Text = "同居家族の補助"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(44, 299)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 12)
        Me.Label15.TabIndex = 525
        Me.Label15.Text = "介護者の意欲"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(44, 371)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 12)
        Me.Label13.TabIndex = 524
        Me.Label13.Text = "近隣者の協力"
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
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.RadioButton46)
        Me.Panel1.Controls.Add(Me.RadioButton4)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Location = New System.Drawing.Point(111, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(452, 22)
        Me.Panel1.TabIndex = 531
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(368, 3)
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
        Me.RadioButton4.Location = New System.Drawing.Point(275, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "要介護２又は"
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
        Me.RadioButton2.Location = New System.Drawing.Point(97, 3)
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
        Me.RadioButton1.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "要介護５"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.RadioButton7)
        Me.Panel2.Controls.Add(Me.RadioButton8)
        Me.Panel2.Controls.Add(Me.RadioButton9)
        Me.Panel2.Controls.Add(Me.RadioButton10)
        Me.Panel2.Location = New System.Drawing.Point(111, 119)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(452, 22)
        Me.Panel2.TabIndex = 532
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(275, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(44, 16)
        Me.RadioButton7.TabIndex = 3
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "無し"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(187, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(64, 16)
        Me.RadioButton8.TabIndex = 2
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "少し有り"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "やや多い"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(78, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "非常に多い"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.RadioButton45)
        Me.Panel3.Controls.Add(Me.RadioButton5)
        Me.Panel3.Controls.Add(Me.RadioButton6)
        Me.Panel3.Controls.Add(Me.RadioButton11)
        Me.Panel3.Controls.Add(Me.RadioButton12)
        Me.Panel3.Location = New System.Drawing.Point(111, 143)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(452, 22)
        Me.Panel3.TabIndex = 533
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(368, 3)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(77, 16)
        Me.RadioButton45.TabIndex = 4
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Text = "入所・入院"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(275, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(93, 16)
        Me.RadioButton5.TabIndex = 3
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "30％以下又は"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(187, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "30％以上"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(97, 3)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "50％以上"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "60％以上"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton14)
        Me.Panel4.Controls.Add(Me.RadioButton15)
        Me.Panel4.Controls.Add(Me.RadioButton16)
        Me.Panel4.Location = New System.Drawing.Point(149, 174)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(418, 22)
        Me.Panel4.TabIndex = 534
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton14.TabIndex = 2
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "60歳未満"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "60歳以上"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton16.TabIndex = 0
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "70歳以上"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton19)
        Me.Panel5.Controls.Add(Me.RadioButton13)
        Me.Panel5.Controls.Add(Me.RadioButton17)
        Me.Panel5.Controls.Add(Me.RadioButton18)
        Me.Panel5.Location = New System.Drawing.Point(149, 198)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(418, 22)
        Me.Panel5.TabIndex = 535
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(313, 3)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(44, 16)
        Me.RadioButton19.TabIndex = 4
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "無し"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(45, 16)
        Me.RadioButton13.TabIndex = 2
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "軽い"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton17.TabIndex = 1
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "やや重い"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(45, 16)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "重い"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton20)
        Me.Panel6.Controls.Add(Me.RadioButton21)
        Me.Panel6.Controls.Add(Me.RadioButton22)
        Me.Panel6.Controls.Add(Me.RadioButton23)
        Me.Panel6.Location = New System.Drawing.Point(149, 222)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(418, 22)
        Me.Panel6.TabIndex = 536
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(313, 3)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(44, 16)
        Me.RadioButton20.TabIndex = 4
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "無し"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton21.TabIndex = 2
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "介護可能"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "多少困難"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "困難"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton47)
        Me.Panel7.Controls.Add(Me.RadioButton24)
        Me.Panel7.Controls.Add(Me.RadioButton25)
        Me.Panel7.Controls.Add(Me.RadioButton26)
        Me.Panel7.Controls.Add(Me.RadioButton27)
        Me.Panel7.Location = New System.Drawing.Point(149, 246)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(418, 22)
        Me.Panel7.TabIndex = 537
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(105, 3)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton47.TabIndex = 5
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Text = "高齢"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(368, 3)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(44, 16)
        Me.RadioButton24.TabIndex = 4
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "無し"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(270, 3)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(77, 16)
        Me.RadioButton25.TabIndex = 2
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "4時間未満"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(172, 3)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton26.TabIndex = 1
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "4～8時間"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(99, 16)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "8時間以上又は"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton28)
        Me.Panel8.Controls.Add(Me.RadioButton29)
        Me.Panel8.Controls.Add(Me.RadioButton30)
        Me.Panel8.Controls.Add(Me.RadioButton31)
        Me.Panel8.Location = New System.Drawing.Point(149, 270)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(418, 22)
        Me.Panel8.TabIndex = 538
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(313, 3)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(44, 16)
        Me.RadioButton28.TabIndex = 4
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "無し"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton29.TabIndex = 2
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "臨時"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton30.TabIndex = 1
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Text = "半日"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(77, 16)
        Me.RadioButton31.TabIndex = 0
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Text = "常時・高齢"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton32)
        Me.Panel9.Controls.Add(Me.RadioButton33)
        Me.Panel9.Controls.Add(Me.RadioButton34)
        Me.Panel9.Controls.Add(Me.RadioButton35)
        Me.Panel9.Location = New System.Drawing.Point(149, 294)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(418, 22)
        Me.Panel9.TabIndex = 539
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(313, 3)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton32.TabIndex = 4
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Text = "普通・意欲的"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton33.TabIndex = 2
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Text = "やや消極的"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(92, 16)
        Me.RadioButton34.TabIndex = 1
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Text = "非常に消極的"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton35.TabIndex = 0
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Text = "拒否・無"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton37)
        Me.Panel10.Controls.Add(Me.RadioButton38)
        Me.Panel10.Controls.Add(Me.RadioButton39)
        Me.Panel10.Location = New System.Drawing.Point(149, 318)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(418, 22)
        Me.Panel10.TabIndex = 540
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton37.TabIndex = 2
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Text = "常時"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton38.TabIndex = 1
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Text = "随時"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Text = "ほとんどなし"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.RadioButton36)
        Me.Panel11.Controls.Add(Me.RadioButton40)
        Me.Panel11.Controls.Add(Me.RadioButton41)
        Me.Panel11.Location = New System.Drawing.Point(149, 342)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(418, 22)
        Me.Panel11.TabIndex = 541
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton36.TabIndex = 2
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Text = "常時"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Text = "随時"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Text = "ほとんどなし"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton42)
        Me.Panel12.Controls.Add(Me.RadioButton43)
        Me.Panel12.Controls.Add(Me.RadioButton44)
        Me.Panel12.Location = New System.Drawing.Point(149, 366)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(418, 22)
        Me.Panel12.TabIndex = 541
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(215, 3)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton42.TabIndex = 2
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Text = "常時"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(117, 3)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton43.TabIndex = 1
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Text = "随時"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton44.TabIndex = 0
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Text = "ほとんどなし"
        Me.RadioButton44.UseVisualStyleBackColor = True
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
        Me.Panel13.Location = New System.Drawing.Point(24, 35)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(445, 37)
        Me.Panel13.TabIndex = 542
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
        Me.lbl氏名.Text = "山田　太郎"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label4)
        Me.Panel14.Controls.Add(Me.lbl評価基準点数)
        Me.Panel14.Controls.Add(Me.Label25)
        Me.Panel14.Location = New System.Drawing.Point(468, 35)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(144, 37)
        Me.Panel14.TabIndex = 543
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
        'lbl評価基準点数
        '
        Me.lbl評価基準点数.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価基準点数.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl評価基準点数.ForeColor = System.Drawing.Color.White
        Me.lbl評価基準点数.Location = New System.Drawing.Point(74, 8)
        Me.lbl評価基準点数.Name = "lbl評価基準点数"
        Me.lbl評価基準点数.Size = New System.Drawing.Size(44, 20)
        Me.lbl評価基準点数.TabIndex = 511
        Me.lbl評価基準点数.Text = "55"
        Me.lbl評価基準点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護度
        '
        Me.lbl点数_介護度.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護度.Location = New System.Drawing.Point(569, 100)
        Me.lbl点数_介護度.Name = "lbl点数_介護度"
        Me.lbl点数_介護度.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護度.TabIndex = 544
        Me.lbl点数_介護度.Text = "XX点"
        Me.lbl点数_介護度.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_不適応行動
        '
        Me.lbl点数_不適応行動.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_不適応行動.Location = New System.Drawing.Point(569, 124)
        Me.lbl点数_不適応行動.Name = "lbl点数_不適応行動"
        Me.lbl点数_不適応行動.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_不適応行動.TabIndex = 545
        Me.lbl点数_不適応行動.Text = "XX点"
        Me.lbl点数_不適応行動.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_利用率
        '
        Me.lbl点数_利用率.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_利用率.Location = New System.Drawing.Point(569, 148)
        Me.lbl点数_利用率.Name = "lbl点数_利用率"
        Me.lbl点数_利用率.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_利用率.TabIndex = 546
        Me.lbl点数_利用率.Text = "XX点"
        Me.lbl点数_利用率.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護者の年齢
        '
        Me.lbl点数_介護者の年齢.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護者の年齢.Location = New System.Drawing.Point(569, 179)
        Me.lbl点数_介護者の年齢.Name = "lbl点数_介護者の年齢"
        Me.lbl点数_介護者の年齢.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護者の年齢.TabIndex = 547
        Me.lbl点数_介護者の年齢.Text = "XX点"
        Me.lbl点数_介護者の年齢.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護負担
        '
        Me.lbl点数_介護負担.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護負担.Location = New System.Drawing.Point(569, 203)
        Me.lbl点数_介護負担.Name = "lbl点数_介護負担"
        Me.lbl点数_介護負担.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護負担.TabIndex = 548
        Me.lbl点数_介護負担.Text = "XX点"
        Me.lbl点数_介護負担.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護者の障害_疾病
        '
        Me.lbl点数_介護者の障害_疾病.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護者の障害_疾病.Location = New System.Drawing.Point(569, 227)
        Me.lbl点数_介護者の障害_疾病.Name = "lbl点数_介護者の障害_疾病"
        Me.lbl点数_介護者の障害_疾病.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護者の障害_疾病.TabIndex = 549
        Me.lbl点数_介護者の障害_疾病.Text = "XX点"
        Me.lbl点数_介護者の障害_疾病.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護者の就労
        '
        Me.lbl点数_介護者の就労.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護者の就労.Location = New System.Drawing.Point(569, 251)
        Me.lbl点数_介護者の就労.Name = "lbl点数_介護者の就労"
        Me.lbl点数_介護者の就労.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護者の就労.TabIndex = 550
        Me.lbl点数_介護者の就労.Text = "XX点"
        Me.lbl点数_介護者の就労.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_育児_家族の病気
        '
        Me.lbl点数_育児_家族の病気.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_育児_家族の病気.Location = New System.Drawing.Point(569, 275)
        Me.lbl点数_育児_家族の病気.Name = "lbl点数_育児_家族の病気"
        Me.lbl点数_育児_家族の病気.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_育児_家族の病気.TabIndex = 551
        Me.lbl点数_育児_家族の病気.Text = "XX点"
        Me.lbl点数_育児_家族の病気.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_介護者の意欲
        '
        Me.lbl点数_介護者の意欲.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_介護者の意欲.Location = New System.Drawing.Point(569, 299)
        Me.lbl点数_介護者の意欲.Name = "lbl点数_介護者の意欲"
        Me.lbl点数_介護者の意欲.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_介護者の意欲.TabIndex = 552
        Me.lbl点数_介護者の意欲.Text = "XX点"
        Me.lbl点数_介護者の意欲.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_同居家族の補助
        '
        Me.lbl点数_同居家族の補助.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_同居家族の補助.Location = New System.Drawing.Point(569, 323)
        Me.lbl点数_同居家族の補助.Name = "lbl点数_同居家族の補助"
        Me.lbl点数_同居家族の補助.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_同居家族の補助.TabIndex = 553
        Me.lbl点数_同居家族の補助.Text = "XX点"
        Me.lbl点数_同居家族の補助.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_別居家族の補助
        '
        Me.lbl点数_別居家族の補助.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_別居家族の補助.Location = New System.Drawing.Point(569, 347)
        Me.lbl点数_別居家族の補助.Name = "lbl点数_別居家族の補助"
        Me.lbl点数_別居家族の補助.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_別居家族の補助.TabIndex = 554
        Me.lbl点数_別居家族の補助.Text = "XX点"
        Me.lbl点数_別居家族の補助.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl点数_近隣者の協力
        '
        Me.lbl点数_近隣者の協力.BackColor = System.Drawing.Color.Transparent
        Me.lbl点数_近隣者の協力.Location = New System.Drawing.Point(569, 371)
        Me.lbl点数_近隣者の協力.Name = "lbl点数_近隣者の協力"
        Me.lbl点数_近隣者の協力.Size = New System.Drawing.Size(31, 14)
        Me.lbl点数_近隣者の協力.TabIndex = 555
        Me.lbl点数_近隣者の協力.Text = "XX点"
        Me.lbl点数_近隣者の協力.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn全Clear
        '
        Me.btn全Clear.Location = New System.Drawing.Point(26, 417)
        Me.btn全Clear.Name = "btn全Clear"
        Me.btn全Clear.Size = New System.Drawing.Size(67, 22)
        Me.btn全Clear.TabIndex = 556
        Me.btn全Clear.Text = "全Clear"
        Me.btn全Clear.UseVisualStyleBackColor = True
        '
        'lbl被保険者証有効期限
        '
        Me.lbl被保険者証有効期限.AutoSize = True
        Me.lbl被保険者証有効期限.BackColor = System.Drawing.Color.Transparent
        Me.lbl被保険者証有効期限.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl被保険者証有効期限.Location = New System.Drawing.Point(402, 77)
        Me.lbl被保険者証有効期限.Name = "lbl被保険者証有効期限"
        Me.lbl被保険者証有効期限.Size = New System.Drawing.Size(209, 12)
        Me.lbl被保険者証有効期限.TabIndex = 557
        Me.lbl被保険者証有効期限.Text = "被保険者証有効期限：平成22年11月1日"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.lbl判定方式)
        Me.Panel15.Location = New System.Drawing.Point(415, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(197, 20)
        Me.Panel15.TabIndex = 558
        '
        'lbl判定方式
        '
        Me.lbl判定方式.AutoSize = True
        Me.lbl判定方式.BackColor = System.Drawing.Color.Transparent
        Me.lbl判定方式.ForeColor = System.Drawing.Color.White
        Me.lbl判定方式.Location = New System.Drawing.Point(41, 2)
        Me.lbl判定方式.Name = "lbl判定方式"
        Me.lbl判定方式.Size = New System.Drawing.Size(109, 12)
        Me.lbl判定方式.TabIndex = 528
        Me.lbl判定方式.Text = "千葉県市川市　準拠"
        '
        'lblメッセージ
        '
        Me.lblメッセージ.AutoSize = True
        Me.lblメッセージ.BackColor = System.Drawing.Color.Transparent
        Me.lblメッセージ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblメッセージ.Location = New System.Drawing.Point(155, 420)
        Me.lblメッセージ.Name = "lblメッセージ"
        Me.lblメッセージ.Size = New System.Drawing.Size(139, 12)
        Me.lblメッセージ.TabIndex = 560
        Me.lblメッセージ.Text = "選択項目に抜けがあります。"
        '
        'dlg待機者優先順位のための項目設定_千葉県市川市準拠
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(628, 455)
        Me.Controls.Add(Me.lblメッセージ)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.lbl被保険者証有効期限)
        Me.Controls.Add(Me.btn全Clear)
        Me.Controls.Add(Me.lbl点数_近隣者の協力)
        Me.Controls.Add(Me.lbl点数_別居家族の補助)
        Me.Controls.Add(Me.lbl点数_同居家族の補助)
        Me.Controls.Add(Me.lbl点数_介護者の意欲)
        Me.Controls.Add(Me.lbl点数_育児_家族の病気)
        Me.Controls.Add(Me.lbl点数_介護者の就労)
        Me.Controls.Add(Me.lbl点数_介護者の障害_疾病)
        Me.Controls.Add(Me.lbl点数_介護負担)
        Me.Controls.Add(Me.lbl点数_介護者の年齢)
        Me.Controls.Add(Me.lbl点数_利用率)
        Me.Controls.Add(Me.lbl点数_不適応行動)
        Me.Controls.Add(Me.lbl点数_介護度)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg待機者優先順位のための項目設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "待機者優先順位のための項目設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton43 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton44 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl年齢 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl評価基準点数 As System.Windows.Forms.Label
    Friend WithEvents lbl生年月日 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護度 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_不適応行動 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_利用率 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護者の年齢 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護負担 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護者の障害_疾病 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護者の就労 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_育児_家族の病気 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_介護者の意欲 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_同居家族の補助 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_別居家族の補助 As System.Windows.Forms.Label
    Friend WithEvents lbl点数_近隣者の協力 As System.Windows.Forms.Label
    Friend WithEvents btn全Clear As System.Windows.Forms.Button
    Friend WithEvents lbl要介護度 As System.Windows.Forms.Label
    Friend WithEvents lbl被保険者証有効期限 As System.Windows.Forms.Label
    Friend WithEvents RadioButton46 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton45 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton47 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lbl判定方式 As System.Windows.Forms.Label
    Friend WithEvents lblメッセージ As System.Windows.Forms.Label
End Class
