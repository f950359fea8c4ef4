<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d利用者台帳印刷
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.My3Dパネル1 = New My3Dパネル()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk保険情報のみで出力する = New System.Windows.Forms.CheckBox()
        Me.chk基本台帳に追加して保険情報をすべて出力する = New System.Windows.Forms.CheckBox()
        Me.chk備考を画面の1行に合わせて印刷する = New System.Windows.Forms.CheckBox()
        Me.chk保険者_被保険者情報を印刷しない = New System.Windows.Forms.CheckBox()
        Me.MyDate1 = New MyDate()
        Me.LblNyushoKubun = New System.Windows.Forms.Label()
        Me.cmb入所区分 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(214, 389)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(98, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ(プレビュー)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(108, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(97, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.My3Dパネル1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(28, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 38)
        Me.Panel1.TabIndex = 0
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._My文字列 = "すべての利用者"
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = CType(1, FCLib.en.文字列表示位置)
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.White
        Me.My3Dパネル1.Location = New System.Drawing.Point(133, 7)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(205, 19)
        Me.My3Dパネル1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "利用者名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(100, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "印刷日付："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(52, 163)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(349, 36)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷順序"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(176, 14)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(149, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "保険者・被保険者番号順"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(71, 14)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "名前順"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(98, 223)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "印刷部数："
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1部", "2部", "3部", "4部", "5部", "6部", "7部", "8部", "9部"})
        Me.ComboBox1.Location = New System.Drawing.Point(163, 220)
        Me.ComboBox1.MaxDropDownItems = 6
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(61, 20)
        Me.ComboBox1.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk保険情報のみで出力する)
        Me.GroupBox2.Controls.Add(Me.chk基本台帳に追加して保険情報をすべて出力する)
        Me.GroupBox2.Controls.Add(Me.chk備考を画面の1行に合わせて印刷する)
        Me.GroupBox2.Controls.Add(Me.chk保険者_被保険者情報を印刷しない)
        Me.GroupBox2.Location = New System.Drawing.Point(52, 258)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(349, 113)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "印刷オプション"
        '
        'chk保険情報のみで出力する
        '
        Me.chk保険情報のみで出力する.AutoSize = True
        Me.chk保険情報のみで出力する.Location = New System.Drawing.Point(20, 86)
        Me.chk保険情報のみで出力する.Name = "chk保険情報のみで出力する"
        Me.chk保険情報のみで出力する.Size = New System.Drawing.Size(224, 16)
        Me.chk保険情報のみで出力する.TabIndex = 3
        Me.chk保険情報のみで出力する.Text = "利用者台帳（保険公費等）のみ出力する "
        Me.chk保険情報のみで出力する.UseVisualStyleBackColor = True
        '
        'chk基本台帳に追加して保険情報をすべて出力する
        '
        Me.chk基本台帳に追加して保険情報をすべて出力する.AutoSize = True
        Me.chk基本台帳に追加して保険情報をすべて出力する.Location = New System.Drawing.Point(20, 64)
        Me.chk基本台帳に追加して保険情報をすべて出力する.Name = "chk基本台帳に追加して保険情報をすべて出力する"
        Me.chk基本台帳に追加して保険情報をすべて出力する.Size = New System.Drawing.Size(251, 16)
        Me.chk基本台帳に追加して保険情報をすべて出力する.TabIndex = 2
        Me.chk基本台帳に追加して保険情報をすべて出力する.Text = "利用者台帳（保険公費等）もあわせて出力する "
        Me.chk基本台帳に追加して保険情報をすべて出力する.UseVisualStyleBackColor = True
        '
        'chk備考を画面の1行に合わせて印刷する
        '
        Me.chk備考を画面の1行に合わせて印刷する.AutoSize = True
        Me.chk備考を画面の1行に合わせて印刷する.Location = New System.Drawing.Point(20, 42)
        Me.chk備考を画面の1行に合わせて印刷する.Name = "chk備考を画面の1行に合わせて印刷する"
        Me.chk備考を画面の1行に合わせて印刷する.Size = New System.Drawing.Size(202, 16)
        Me.chk備考を画面の1行に合わせて印刷する.TabIndex = 1
        Me.chk備考を画面の1行に合わせて印刷する.Text = "備考を画面の1行に合わせて印刷する"
        Me.chk備考を画面の1行に合わせて印刷する.UseVisualStyleBackColor = True
        '
        'chk保険者_被保険者情報を印刷しない
        '
        Me.chk保険者_被保険者情報を印刷しない.AutoSize = True
        Me.chk保険者_被保険者情報を印刷しない.Location = New System.Drawing.Point(20, 20)
        Me.chk保険者_被保険者情報を印刷しない.Name = "chk保険者_被保険者情報を印刷しない"
        Me.chk保険者_被保険者情報を印刷しない.Size = New System.Drawing.Size(309, 16)
        Me.chk保険者_被保険者情報を印刷しない.TabIndex = 0
        Me.chk保険者_被保険者情報を印刷しない.Text = "利用者台帳（基本）に保険者・被保険者情報を印刷しない "
        Me.chk保険者_被保険者情報を印刷しない.UseVisualStyleBackColor = True
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(163, 126)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.NotChanging = False
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 6
        '
        'LblNyushoKubun
        '
        Me.LblNyushoKubun.AutoSize = True
        Me.LblNyushoKubun.Location = New System.Drawing.Point(70, 94)
        Me.LblNyushoKubun.Name = "LblNyushoKubun"
        Me.LblNyushoKubun.Size = New System.Drawing.Size(59, 12)
        Me.LblNyushoKubun.TabIndex = 1
        Me.LblNyushoKubun.Text = "入所区分："
        '
        'cmb入所区分
        '
        Me.cmb入所区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb入所区分.FormattingEnabled = True
        Me.cmb入所区分.Location = New System.Drawing.Point(135, 91)
        Me.cmb入所区分.Name = "cmb入所区分"
        Me.cmb入所区分.Size = New System.Drawing.Size(88, 20)
        Me.cmb入所区分.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(229, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "基準年月："
        '
        'cmb基準年月
        '
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.Location = New System.Drawing.Point(294, 91)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(96, 20)
        Me.cmb基準年月.TabIndex = 4
        '
        'd利用者台帳印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 427)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmb基準年月)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb入所区分)
        Me.Controls.Add(Me.LblNyushoKubun)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MyDate1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Text = "利用者台帳印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d利用者台帳印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル1 As My3Dパネル
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk保険者_被保険者情報を印刷しない As System.Windows.Forms.CheckBox
    Friend WithEvents chk備考を画面の1行に合わせて印刷する As System.Windows.Forms.CheckBox
    Friend WithEvents chk保険情報のみで出力する As System.Windows.Forms.CheckBox
    Friend WithEvents chk基本台帳に追加して保険情報をすべて出力する As System.Windows.Forms.CheckBox
    Friend WithEvents LblNyushoKubun As System.Windows.Forms.Label
    Friend WithEvents cmb入所区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox

End Class
