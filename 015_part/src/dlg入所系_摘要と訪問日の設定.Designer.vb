<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg入所系_摘要と訪問日の設定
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.date訪問日2 = New MyDate()
        Me.date訪問日1 = New MyDate()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.date入所日 = New MyDate()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Date訪問日3 = New MyDate()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.date退院日 = New MyDate()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MyDate1 = New MyDate()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Grp退所前訪問指導加算 = New System.Windows.Forms.GroupBox()
        Me.Date退所前訪問指導加算_訪問日2 = New MyDate()
        Me.Date退所前訪問指導加算_訪問日1 = New MyDate()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Grp退所後訪問指導加算 = New System.Windows.Forms.GroupBox()
        Me.Date退所後訪問指導加算_訪問日 = New MyDate()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Grp退所前訪問指導加算.SuspendLayout()
        Me.Grp退所後訪問指導加算.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(192, 438)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 8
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "多床室の摘要"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "摘要理由"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(104, 57)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(187, 20)
        Me.ComboBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "スケジュール内容"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.date訪問日2)
        Me.GroupBox2.Controls.Add(Me.date訪問日1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(324, 79)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "退所前訪問指導加算の摘要(入所中2回まで)"
        '
        'date訪問日2
        '
        Me.date訪問日2._MyIsReadOnly = False
        Me.date訪問日2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date訪問日2._MyIsボタン表示 = True
        Me.date訪問日2._My日付 = New Date(CType(0, Long))
        Me.date訪問日2.BackColor = System.Drawing.Color.White
        Me.date訪問日2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date訪問日2.Location = New System.Drawing.Point(137, 50)
        Me.date訪問日2.Name = "date訪問日2"
        Me.date訪問日2.Size = New System.Drawing.Size(126, 19)
        Me.date訪問日2.TabIndex = 3
        '
        'date訪問日1
        '
        Me.date訪問日1._MyIsReadOnly = False
        Me.date訪問日1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date訪問日1._MyIsボタン表示 = True
        Me.date訪問日1._My日付 = New Date(CType(0, Long))
        Me.date訪問日1.BackColor = System.Drawing.Color.White
        Me.date訪問日1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date訪問日1.Location = New System.Drawing.Point(137, 23)
        Me.date訪問日1.Name = "date訪問日1"
        Me.date訪問日1.Size = New System.Drawing.Size(126, 19)
        Me.date訪問日1.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "二回目の訪問日"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "一回目の訪問日"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.date入所日)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 316)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(324, 50)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "(認知症) 短期集中リハビリ実施加算の摘要"
        '
        'date入所日
        '
        Me.date入所日._MyIsReadOnly = False
        Me.date入所日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date入所日._MyIsボタン表示 = True
        Me.date入所日._My日付 = New Date(CType(0, Long))
        Me.date入所日.BackColor = System.Drawing.Color.White
        Me.date入所日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date入所日.Location = New System.Drawing.Point(137, 23)
        Me.date入所日.Name = "date入所日"
        Me.date入所日.Size = New System.Drawing.Size(126, 19)
        Me.date入所日.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(32, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "リハビリ起算日"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Date訪問日3)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 257)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(324, 53)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "退所後訪問指導加算の摘要(退所後1回のみ)"
        '
        'Date訪問日3
        '
        Me.Date訪問日3._MyIsReadOnly = False
        Me.Date訪問日3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date訪問日3._MyIsボタン表示 = True
        Me.Date訪問日3._My日付 = New Date(CType(0, Long))
        Me.Date訪問日3.BackColor = System.Drawing.Color.White
        Me.Date訪問日3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date訪問日3.Location = New System.Drawing.Point(138, 21)
        Me.Date訪問日3.Name = "Date訪問日3"
        Me.Date訪問日3.Size = New System.Drawing.Size(126, 19)
        Me.Date訪問日3.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "訪問日"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.date退院日)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 372)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(324, 50)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "地域連携診療計画加算の摘要"
        '
        'date退院日
        '
        Me.date退院日._MyIsReadOnly = False
        Me.date退院日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退院日._MyIsボタン表示 = True
        Me.date退院日._My日付 = New Date(CType(0, Long))
        Me.date退院日.BackColor = System.Drawing.Color.White
        Me.date退院日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退院日.Location = New System.Drawing.Point(137, 23)
        Me.date退院日.Name = "date退院日"
        Me.date退院日.Size = New System.Drawing.Size(126, 19)
        Me.date退院日.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(29, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "医療機関の退院日"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.MyDate1)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(324, 50)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "入所前後訪問指導加算の摘要"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(137, 23)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "訪問日"
        '
        'Grp退所前訪問指導加算
        '
        Me.Grp退所前訪問指導加算.Controls.Add(Me.Date退所前訪問指導加算_訪問日2)
        Me.Grp退所前訪問指導加算.Controls.Add(Me.Date退所前訪問指導加算_訪問日1)
        Me.Grp退所前訪問指導加算.Controls.Add(Me.Label8)
        Me.Grp退所前訪問指導加算.Controls.Add(Me.Label9)
        Me.Grp退所前訪問指導加算.Location = New System.Drawing.Point(12, 600)
        Me.Grp退所前訪問指導加算.Name = "Grp退所前訪問指導加算"
        Me.Grp退所前訪問指導加算.Size = New System.Drawing.Size(324, 79)
        Me.Grp退所前訪問指導加算.TabIndex = 6
        Me.Grp退所前訪問指導加算.TabStop = False
        Me.Grp退所前訪問指導加算.Text = "退所前訪問指導加算の摘要(入所中2回まで)"
        '
        'Date退所前訪問指導加算_訪問日2
        '
        Me.Date退所前訪問指導加算_訪問日2._MyIsReadOnly = False
        Me.Date退所前訪問指導加算_訪問日2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date退所前訪問指導加算_訪問日2._MyIsボタン表示 = True
        Me.Date退所前訪問指導加算_訪問日2._My日付 = New Date(CType(0, Long))
        Me.Date退所前訪問指導加算_訪問日2.BackColor = System.Drawing.Color.White
        Me.Date退所前訪問指導加算_訪問日2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date退所前訪問指導加算_訪問日2.Location = New System.Drawing.Point(137, 50)
        Me.Date退所前訪問指導加算_訪問日2.Name = "Date退所前訪問指導加算_訪問日2"
        Me.Date退所前訪問指導加算_訪問日2.Size = New System.Drawing.Size(126, 19)
        Me.Date退所前訪問指導加算_訪問日2.TabIndex = 3
        '
        'Date退所前訪問指導加算_訪問日1
        '
        Me.Date退所前訪問指導加算_訪問日1._MyIsReadOnly = False
        Me.Date退所前訪問指導加算_訪問日1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date退所前訪問指導加算_訪問日1._MyIsボタン表示 = True
        Me.Date退所前訪問指導加算_訪問日1._My日付 = New Date(CType(0, Long))
        Me.Date退所前訪問指導加算_訪問日1.BackColor = System.Drawing.Color.White
        Me.Date退所前訪問指導加算_訪問日1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date退所前訪問指導加算_訪問日1.Location = New System.Drawing.Point(137, 23)
        Me.Date退所前訪問指導加算_訪問日1.Name = "Date退所前訪問指導加算_訪問日1"
        Me.Date退所前訪問指導加算_訪問日1.Size = New System.Drawing.Size(126, 19)
        Me.Date退所前訪問指導加算_訪問日1.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "二回目の訪問日"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(32, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "一回目の訪問日"
        '
        'Grp退所後訪問指導加算
        '
        Me.Grp退所後訪問指導加算.Controls.Add(Me.Date退所後訪問指導加算_訪問日)
        Me.Grp退所後訪問指導加算.Controls.Add(Me.Label10)
        Me.Grp退所後訪問指導加算.Location = New System.Drawing.Point(12, 685)
        Me.Grp退所後訪問指導加算.Name = "Grp退所後訪問指導加算"
        Me.Grp退所後訪問指導加算.Size = New System.Drawing.Size(324, 53)
        Me.Grp退所後訪問指導加算.TabIndex = 7
        Me.Grp退所後訪問指導加算.TabStop = False
        Me.Grp退所後訪問指導加算.Text = "退所後訪問指導加算の摘要(退所後1回のみ)"
        '
        'Date退所後訪問指導加算_訪問日
        '
        Me.Date退所後訪問指導加算_訪問日._MyIsReadOnly = False
        Me.Date退所後訪問指導加算_訪問日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date退所後訪問指導加算_訪問日._MyIsボタン表示 = True
        Me.Date退所後訪問指導加算_訪問日._My日付 = New Date(CType(0, Long))
        Me.Date退所後訪問指導加算_訪問日.BackColor = System.Drawing.Color.White
        Me.Date退所後訪問指導加算_訪問日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date退所後訪問指導加算_訪問日.Location = New System.Drawing.Point(138, 21)
        Me.Date退所後訪問指導加算_訪問日.Name = "Date退所後訪問指導加算_訪問日"
        Me.Date退所後訪問指導加算_訪問日.Size = New System.Drawing.Size(126, 19)
        Me.Date退所後訪問指導加算_訪問日.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "訪問日"
        '
        'dlg入所系_摘要と訪問日の設定
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(350, 476)
        Me.Controls.Add(Me.Grp退所後訪問指導加算)
        Me.Controls.Add(Me.Grp退所前訪問指導加算)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg入所系_摘要と訪問日の設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "（入所）摘要"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Grp退所前訪問指導加算.ResumeLayout(False)
        Me.Grp退所前訪問指導加算.PerformLayout()
        Me.Grp退所後訪問指導加算.ResumeLayout(False)
        Me.Grp退所後訪問指導加算.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents date訪問日2 As MyDate
    Friend WithEvents date訪問日1 As MyDate
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents date入所日 As MyDate
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Date訪問日3 As MyDate
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents date退院日 As MyDate
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Grp退所前訪問指導加算 As System.Windows.Forms.GroupBox
    Friend WithEvents Date退所前訪問指導加算_訪問日2 As MyDate
    Friend WithEvents Date退所前訪問指導加算_訪問日1 As MyDate
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Grp退所後訪問指導加算 As System.Windows.Forms.GroupBox
    Friend WithEvents Date退所後訪問指導加算_訪問日 As MyDate
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
