<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d入退所者数集計表印刷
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmbKikan = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbKijunbi = New System.Windows.Forms.ComboBox()
        Me.RbtnKikan = New System.Windows.Forms.RadioButton()
        Me.CmbNendo = New System.Windows.Forms.ComboBox()
        Me.RbtnNendo = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.MdtPrintDate = New MyDate()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "印刷日付："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbKikan)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CmbKijunbi)
        Me.GroupBox1.Controls.Add(Me.RbtnKikan)
        Me.GroupBox1.Controls.Add(Me.CmbNendo)
        Me.GroupBox1.Controls.Add(Me.RbtnNendo)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 79)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "対象期間"
        '
        'CmbKikan
        '
        Me.CmbKikan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKikan.Enabled = False
        Me.CmbKikan.FormattingEnabled = True
        Me.CmbKikan.Items.AddRange(New Object() {"1ヶ月", "2ヶ月", "3ヶ月", "4ヶ月", "5ヶ月", "6ヶ月", "7ヶ月", "8ヶ月", "9ヶ月", "10ヶ月", "11ヶ月", "12ヶ月"})
        Me.CmbKikan.Location = New System.Drawing.Point(227, 46)
        Me.CmbKikan.Name = "CmbKikan"
        Me.CmbKikan.Size = New System.Drawing.Size(77, 20)
        Me.CmbKikan.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(198, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "から"
        '
        'CmbKijunbi
        '
        Me.CmbKijunbi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKijunbi.Enabled = False
        Me.CmbKijunbi.FormattingEnabled = True
        Me.CmbKijunbi.Location = New System.Drawing.Point(97, 46)
        Me.CmbKijunbi.Name = "CmbKijunbi"
        Me.CmbKijunbi.Size = New System.Drawing.Size(95, 20)
        Me.CmbKijunbi.TabIndex = 3
        '
        'RbtnKikan
        '
        Me.RbtnKikan.AutoSize = True
        Me.RbtnKikan.Location = New System.Drawing.Point(20, 47)
        Me.RbtnKikan.Name = "RbtnKikan"
        Me.RbtnKikan.Size = New System.Drawing.Size(71, 16)
        Me.RbtnKikan.TabIndex = 2
        Me.RbtnKikan.TabStop = True
        Me.RbtnKikan.Text = "期間指定"
        Me.RbtnKikan.UseVisualStyleBackColor = True
        '
        'CmbNendo
        '
        Me.CmbNendo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNendo.FormattingEnabled = True
        Me.CmbNendo.Location = New System.Drawing.Point(97, 18)
        Me.CmbNendo.Name = "CmbNendo"
        Me.CmbNendo.Size = New System.Drawing.Size(84, 20)
        Me.CmbNendo.TabIndex = 1
        '
        'RbtnNendo
        '
        Me.RbtnNendo.AutoSize = True
        Me.RbtnNendo.Checked = True
        Me.RbtnNendo.Location = New System.Drawing.Point(20, 18)
        Me.RbtnNendo.Name = "RbtnNendo"
        Me.RbtnNendo.Size = New System.Drawing.Size(71, 16)
        Me.RbtnNendo.TabIndex = 0
        Me.RbtnNendo.TabStop = True
        Me.RbtnNendo.Text = "年度指定"
        Me.RbtnNendo.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(137, 181)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 5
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
        'MdtPrintDate
        '
        Me.MdtPrintDate._MyIsReadOnly = False
        Me.MdtPrintDate._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MdtPrintDate._MyIsボタン表示 = True
        Me.MdtPrintDate._My日付 = New Date(0L)
        Me.MdtPrintDate.BackColor = System.Drawing.Color.White
        Me.MdtPrintDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MdtPrintDate.Location = New System.Drawing.Point(77, 23)
        Me.MdtPrintDate.Name = "MdtPrintDate"
        Me.MdtPrintDate.Size = New System.Drawing.Size(126, 19)
        Me.MdtPrintDate.TabIndex = 3
        '
        'd入退所者数集計表印刷
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(358, 220)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MdtPrintDate)
        Me.Controls.Add(Me.Label2)
        Me.Text = "入退所者数集計表印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d入退所者数集計表印刷"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MdtPrintDate As MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbKikan As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbKijunbi As System.Windows.Forms.ComboBox
    Friend WithEvents RbtnKikan As System.Windows.Forms.RadioButton
    Friend WithEvents CmbNendo As System.Windows.Forms.ComboBox
    Friend WithEvents RbtnNendo As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
