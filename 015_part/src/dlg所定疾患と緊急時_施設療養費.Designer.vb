<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg所定疾患と緊急時_施設療養費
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlg所定疾患と緊急時_施設療養費))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.rb所定疾患施設療養費_区分_Ⅱ = New System.Windows.Forms.RadioButton()
        Me.rb所定疾患施設療養費_区分_Ⅰ = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo4 = New MyHistoryCombo()
        Me.MyDate1 = New MyDate()
        Me.MyHistoryCombo5 = New MyHistoryCombo()
        Me.MyDate2 = New MyDate()
        Me.MyDate6 = New MyDate()
        Me.MyHistoryCombo6 = New MyHistoryCombo()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo1 = New MyHistoryCombo()
        Me.MyDate3 = New MyDate()
        Me.MyHistoryCombo2 = New MyHistoryCombo()
        Me.MyDate4 = New MyDate()
        Me.MyDate5 = New MyDate()
        Me.MyHistoryCombo3 = New MyHistoryCombo()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txtダミーフォーカス用 = New System.Windows.Forms.TextBox()
        Me.lbl摘要情報 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo7 = New MyHistoryCombo()
        Me.MyHistoryCombo8 = New MyHistoryCombo()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 295.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn削除, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 563)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(542, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(384, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Tag = ""
        Me.OK_Button.Text = "確定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.Location = New System.Drawing.Point(467, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(7, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(67, 21)
        Me.btn削除.TabIndex = 2
        Me.btn削除.Text = "削除"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(537, 191)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.rb所定疾患施設療養費_区分_Ⅱ)
        Me.TabPage2.Controls.Add(Me.rb所定疾患施設療養費_区分_Ⅰ)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.MyHistoryCombo4)
        Me.TabPage2.Controls.Add(Me.MyDate1)
        Me.TabPage2.Controls.Add(Me.MyHistoryCombo5)
        Me.TabPage2.Controls.Add(Me.MyDate2)
        Me.TabPage2.Controls.Add(Me.MyDate6)
        Me.TabPage2.Controls.Add(Me.MyHistoryCombo6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(529, 165)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "所定疾患施設療養費"
        '
        'rb所定疾患施設療養費_区分_Ⅱ
        '
        Me.rb所定疾患施設療養費_区分_Ⅱ.AutoSize = True
        Me.rb所定疾患施設療養費_区分_Ⅱ.Location = New System.Drawing.Point(146, 21)
        Me.rb所定疾患施設療養費_区分_Ⅱ.Name = "rb所定疾患施設療養費_区分_Ⅱ"
        Me.rb所定疾患施設療養費_区分_Ⅱ.Size = New System.Drawing.Size(35, 16)
        Me.rb所定疾患施設療養費_区分_Ⅱ.TabIndex = 125
        Me.rb所定疾患施設療養費_区分_Ⅱ.Tag = "所定疾患療養費_区分,2"
        Me.rb所定疾患施設療養費_区分_Ⅱ.Text = "Ⅱ"
        Me.rb所定疾患施設療養費_区分_Ⅱ.UseVisualStyleBackColor = True
        '
        'rb所定疾患施設療養費_区分_Ⅰ
        '
        Me.rb所定疾患施設療養費_区分_Ⅰ.AutoSize = True
        Me.rb所定疾患施設療養費_区分_Ⅰ.Checked = True
        Me.rb所定疾患施設療養費_区分_Ⅰ.Location = New System.Drawing.Point(105, 21)
        Me.rb所定疾患施設療養費_区分_Ⅰ.Name = "rb所定疾患施設療養費_区分_Ⅰ"
        Me.rb所定疾患施設療養費_区分_Ⅰ.Size = New System.Drawing.Size(35, 16)
        Me.rb所定疾患施設療養費_区分_Ⅰ.TabIndex = 124
        Me.rb所定疾患施設療養費_区分_Ⅰ.TabStop = True
        Me.rb所定疾患施設療養費_区分_Ⅰ.Tag = "所定疾患療養費_区分,1"
        Me.rb所定疾患施設療養費_区分_Ⅰ.Text = "Ⅰ"
        Me.rb所定疾患施設療養費_区分_Ⅰ.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "区分："
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(214, 46)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(46, 20)
        Me.ComboBox1.TabIndex = 122
        Me.ComboBox1.Tag = "所定疾患療養費_算定日数"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(173, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "日数："
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(105, 46)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(46, 20)
        Me.ComboBox2.TabIndex = 120
        Me.ComboBox2.Tag = "所定疾患療養費_算定開始日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(279, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 12)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "(最大7日間)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "算定開始日："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "病名1："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "病名2："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 122)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "病名3："
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 20
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(105, 72)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(262, 20)
        Me.MyHistoryCombo4.TabIndex = 110
        Me.MyHistoryCombo4.Tag = "所定疾患療養費_傷病名1"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(386, 72)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 111
        Me.MyDate1.Tag = "所定疾患療養費_開始年月日1"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 20
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(105, 97)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(262, 20)
        Me.MyHistoryCombo5.TabIndex = 113
        Me.MyHistoryCombo5.Tag = "所定疾患療養費_傷病名2"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(386, 97)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 114
        Me.MyDate2.Tag = "所定疾患療養費_開始年月日2"
        '
        'MyDate6
        '
        Me.MyDate6._MyIsReadOnly = False
        Me.MyDate6._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate6._MyIsボタン表示 = True
        Me.MyDate6._My日付 = New Date(CType(0, Long))
        Me.MyDate6.BackColor = System.Drawing.Color.White
        Me.MyDate6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate6.Location = New System.Drawing.Point(386, 122)
        Me.MyDate6.Name = "MyDate6"
        Me.MyDate6.Size = New System.Drawing.Size(126, 19)
        Me.MyDate6.TabIndex = 117
        Me.MyDate6.Tag = "所定疾患療養費_開始年月日3"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 20
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "所定疾患療養費_病名"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(105, 122)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(262, 20)
        Me.MyHistoryCombo6.TabIndex = 116
        Me.MyHistoryCombo6.Tag = "所定疾患療養費_傷病名3"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ComboBox4)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.MyHistoryCombo1)
        Me.TabPage1.Controls.Add(Me.MyDate3)
        Me.TabPage1.Controls.Add(Me.MyHistoryCombo2)
        Me.TabPage1.Controls.Add(Me.MyDate4)
        Me.TabPage1.Controls.Add(Me.MyDate5)
        Me.TabPage1.Controls.Add(Me.MyHistoryCombo3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(529, 165)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "緊急時治療管理"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(214, 19)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(46, 20)
        Me.ComboBox4.TabIndex = 122
        Me.ComboBox4.Tag = "緊急時治療管理_算定日数"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(173, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "日数："
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(105, 19)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(46, 20)
        Me.ComboBox3.TabIndex = 120
        Me.ComboBox3.Tag = "緊急時治療管理_算定開始日"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Green
        Me.Label12.Location = New System.Drawing.Point(279, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 12)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "(最大3日間)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 12)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "算定開始日："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 109
        Me.Label16.Text = "病名1："
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 112
        Me.Label18.Text = "病名2："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "病名3："
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 20
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "緊急時治療管理_病名"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(105, 45)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(262, 20)
        Me.MyHistoryCombo1.TabIndex = 110
        Me.MyHistoryCombo1.Tag = "緊急時治療管理_傷病名1"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(386, 45)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(126, 19)
        Me.MyDate3.TabIndex = 111
        Me.MyDate3.Tag = "緊急時治療管理_開始年月日1"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 20
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "緊急時治療管理_病名"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(105, 70)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(262, 20)
        Me.MyHistoryCombo2.TabIndex = 113
        Me.MyHistoryCombo2.Tag = "緊急時治療管理_傷病名2"
        '
        'MyDate4
        '
        Me.MyDate4._MyIsReadOnly = False
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(CType(0, Long))
        Me.MyDate4.BackColor = System.Drawing.Color.White
        Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate4.Location = New System.Drawing.Point(386, 70)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(126, 19)
        Me.MyDate4.TabIndex = 114
        Me.MyDate4.Tag = "緊急時治療管理_開始年月日2"
        '
        'MyDate5
        '
        Me.MyDate5._MyIsReadOnly = False
        Me.MyDate5._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate5._MyIsボタン表示 = True
        Me.MyDate5._My日付 = New Date(CType(0, Long))
        Me.MyDate5.BackColor = System.Drawing.Color.White
        Me.MyDate5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate5.Location = New System.Drawing.Point(386, 95)
        Me.MyDate5.Name = "MyDate5"
        Me.MyDate5.Size = New System.Drawing.Size(126, 19)
        Me.MyDate5.TabIndex = 117
        Me.MyDate5.Tag = "緊急時治療管理_開始年月日3"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 20
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "緊急時治療管理_病名"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(105, 95)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(262, 20)
        Me.MyHistoryCombo3.TabIndex = 116
        Me.MyHistoryCombo3.Tag = "緊急時治療管理_傷病名3"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(439, 521)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(46, 20)
        Me.ComboBox5.TabIndex = 122
        Me.ComboBox5.Tag = "通院日数"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(377, 524)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 12)
        Me.Label17.TabIndex = 121
        Me.Label17.Text = "通院日数："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(18, 524)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 12)
        Me.Label21.TabIndex = 119
        Me.Label21.Text = "通院医療機関："
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(439, 495)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(46, 20)
        Me.ComboBox6.TabIndex = 118
        Me.ComboBox6.Tag = "往診日数"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(377, 498)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 12)
        Me.Label22.TabIndex = 117
        Me.Label22.Text = "往診日数："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(18, 498)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 12)
        Me.Label23.TabIndex = 115
        Me.Label23.Text = "往診医療機関："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Maroon
        Me.Label24.Location = New System.Drawing.Point(108, 223)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(273, 12)
        Me.Label24.TabIndex = 114
        Me.Label24.Text = "所定疾患施設療養費と緊急時治療管理の摘要は共有"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(18, 239)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 12)
        Me.Label25.TabIndex = 113
        Me.Label25.Text = "摘要："
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(103, 239)
        Me.TextBox1.MaxLength = 1280
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(392, 247)
        Me.TextBox1.TabIndex = 112
        Me.TextBox1.Tag = "摘要"
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'txtダミーフォーカス用
        '
        Me.txtダミーフォーカス用.Location = New System.Drawing.Point(622, 547)
        Me.txtダミーフォーカス用.Name = "txtダミーフォーカス用"
        Me.txtダミーフォーカス用.Size = New System.Drawing.Size(100, 19)
        Me.txtダミーフォーカス用.TabIndex = 123
        '
        'lbl摘要情報
        '
        Me.lbl摘要情報.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl摘要情報.Location = New System.Drawing.Point(344, 224)
        Me.lbl摘要情報.Name = "lbl摘要情報"
        Me.lbl摘要情報.Size = New System.Drawing.Size(151, 14)
        Me.lbl摘要情報.TabIndex = 124
        Me.lbl摘要情報.Text = "(特定治療でXX行)"
        Me.lbl摘要情報.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 20
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "往診医療機関名"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(103, 521)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(265, 20)
        Me.MyHistoryCombo7.TabIndex = 120
        Me.MyHistoryCombo7.Tag = "通院医療機関"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 20
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "往診医療機関名"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(103, 495)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(265, 20)
        Me.MyHistoryCombo8.TabIndex = 116
        Me.MyHistoryCombo8.Tag = "往診医療機関"
        '
        'dlg所定疾患と緊急時_施設療養費
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(561, 605)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.lbl摘要情報)
        Me.Controls.Add(Me.txtダミーフォーカス用)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.MyHistoryCombo7)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.MyHistoryCombo8)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg所定疾患と緊急時_施設療養費"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "所定疾患施設療養費と緊急時治療管理"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo1 As MyHistoryCombo
    Friend WithEvents MyDate3 As MyDate
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo2 As MyHistoryCombo
    Friend WithEvents MyDate4 As MyDate
    Friend WithEvents MyDate5 As MyDate
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo3 As MyHistoryCombo
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo4 As MyHistoryCombo
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo5 As MyHistoryCombo
    Friend WithEvents MyDate2 As MyDate
    Friend WithEvents MyDate6 As MyDate
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo6 As MyHistoryCombo
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo7 As MyHistoryCombo
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo8 As MyHistoryCombo
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents txtダミーフォーカス用 As System.Windows.Forms.TextBox
    Friend WithEvents lbl摘要情報 As System.Windows.Forms.Label
    Friend WithEvents rb所定疾患施設療養費_区分_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents rb所定疾患施設療養費_区分_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
