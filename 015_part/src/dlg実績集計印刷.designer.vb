<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg実績集計印刷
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk通所介護 = New System.Windows.Forms.CheckBox()
        Me.chk訪問介護 = New System.Windows.Forms.CheckBox()
        Me.MyDate1 = New 施設版.MyDate()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.num月間 = New System.Windows.Forms.NumericUpDown()
        Me.cmb年月から = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chk無効 = New System.Windows.Forms.CheckBox()
        Me.chk保険者分割 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.num月間, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(156, 275)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(253, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(120, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ(プレビュー)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(132, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(114, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "印刷日付："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk通所介護)
        Me.GroupBox1.Controls.Add(Me.chk訪問介護)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 49)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷対象"
        '
        'chk通所介護
        '
        Me.chk通所介護.AutoSize = True
        Me.chk通所介護.Location = New System.Drawing.Point(202, 20)
        Me.chk通所介護.Name = "chk通所介護"
        Me.chk通所介護.Size = New System.Drawing.Size(72, 16)
        Me.chk通所介護.TabIndex = 4
        Me.chk通所介護.Text = "通所介護"
        Me.chk通所介護.UseVisualStyleBackColor = True
        '
        'chk訪問介護
        '
        Me.chk訪問介護.AutoSize = True
        Me.chk訪問介護.Location = New System.Drawing.Point(58, 20)
        Me.chk訪問介護.Name = "chk訪問介護"
        Me.chk訪問介護.Size = New System.Drawing.Size(72, 16)
        Me.chk訪問介護.TabIndex = 0
        Me.chk訪問介護.Text = "訪問介護"
        Me.chk訪問介護.UseVisualStyleBackColor = True
        '
        'MyDate1
        '
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(91, 17)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.MyDate1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 47)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.num月間)
        Me.GroupBox3.Controls.Add(Me.cmb年月から)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(322, 52)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "期間指定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(278, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "月間"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(205, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "から"
        '
        'num月間
        '
        Me.num月間.Location = New System.Drawing.Point(235, 19)
        Me.num月間.Name = "num月間"
        Me.num月間.Size = New System.Drawing.Size(37, 19)
        Me.num月間.TabIndex = 3
        '
        'cmb年月から
        '
        Me.cmb年月から.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb年月から.FormattingEnabled = True
        Me.cmb年月から.Location = New System.Drawing.Point(94, 18)
        Me.cmb年月から.Name = "cmb年月から"
        Me.cmb年月から.Size = New System.Drawing.Size(105, 20)
        Me.cmb年月から.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chk保険者分割)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(397, 74)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(313, 226)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(228, 16)
        Me.chk無効.TabIndex = 2
        Me.chk無効.Text = "無効状態の利用者の実績は集計しない"
        Me.chk無効.UseVisualStyleBackColor = True
        Me.chk無効.Visible = False
        '
        'chk保険者分割
        '
        Me.chk保険者分割.AutoSize = True
        Me.chk保険者分割.Location = New System.Drawing.Point(56, 35)
        Me.chk保険者分割.Name = "chk保険者分割"
        Me.chk保険者分割.Size = New System.Drawing.Size(192, 16)
        Me.chk保険者分割.TabIndex = 1
        Me.chk保険者分割.Text = "保険者ごとに集計して出力する"
        Me.chk保険者分割.UseVisualStyleBackColor = True
        '
        'dlg実績集計印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(426, 314)
        Me.ControlBox = False
        Me.Controls.Add(Me.chk無効)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text = "実績集計表印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg実績集計印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.num月間, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As 施設版.MyDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問介護 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents num月間 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmb年月から As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chk保険者分割 As System.Windows.Forms.CheckBox
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox

End Class
