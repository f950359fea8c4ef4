<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d入退所者一覧表印刷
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
        Me.MdtPrintDate = New MyDate()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MdtFrom = New MyDate()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MdtTo = New MyDate()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkTaisho = New System.Windows.Forms.CheckBox()
        Me.ChkNyusho = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MdtPrintDate
        '
        Me.MdtPrintDate._MyIsReadOnly = False
        Me.MdtPrintDate._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MdtPrintDate._MyIsボタン表示 = True
        Me.MdtPrintDate._My日付 = New Date(CType(0, Long))
        Me.MdtPrintDate.BackColor = System.Drawing.Color.White
        Me.MdtPrintDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MdtPrintDate.Location = New System.Drawing.Point(77, 23)
        Me.MdtPrintDate.Name = "MdtPrintDate"
        Me.MdtPrintDate.Size = New System.Drawing.Size(126, 19)
        Me.MdtPrintDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "印刷日付："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MdtFrom
        '
        Me.MdtFrom._MyIsReadOnly = False
        Me.MdtFrom._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MdtFrom._MyIsボタン表示 = True
        Me.MdtFrom._My日付 = New Date(CType(0, Long))
        Me.MdtFrom.BackColor = System.Drawing.Color.White
        Me.MdtFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MdtFrom.Location = New System.Drawing.Point(20, 18)
        Me.MdtFrom.Name = "MdtFrom"
        Me.MdtFrom.Size = New System.Drawing.Size(126, 19)
        Me.MdtFrom.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "～"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MdtTo
        '
        Me.MdtTo._MyIsReadOnly = False
        Me.MdtTo._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MdtTo._MyIsボタン表示 = True
        Me.MdtTo._My日付 = New Date(CType(0, Long))
        Me.MdtTo.BackColor = System.Drawing.Color.White
        Me.MdtTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MdtTo.Location = New System.Drawing.Point(63, 43)
        Me.MdtTo.Name = "MdtTo"
        Me.MdtTo.Size = New System.Drawing.Size(126, 19)
        Me.MdtTo.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MdtFrom)
        Me.GroupBox1.Controls.Add(Me.MdtTo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(204, 81)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "対象期間"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkTaisho)
        Me.GroupBox2.Controls.Add(Me.ChkNyusho)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 147)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(204, 65)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "出力内容"
        '
        'ChkTaisho
        '
        Me.ChkTaisho.AutoSize = True
        Me.ChkTaisho.Checked = True
        Me.ChkTaisho.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTaisho.Location = New System.Drawing.Point(20, 40)
        Me.ChkTaisho.Name = "ChkTaisho"
        Me.ChkTaisho.Size = New System.Drawing.Size(96, 16)
        Me.ChkTaisho.TabIndex = 1
        Me.ChkTaisho.Text = "退所者一覧表"
        Me.ChkTaisho.UseVisualStyleBackColor = True
        '
        'ChkNyusho
        '
        Me.ChkNyusho.AutoSize = True
        Me.ChkNyusho.Checked = True
        Me.ChkNyusho.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkNyusho.Location = New System.Drawing.Point(20, 18)
        Me.ChkNyusho.Name = "ChkNyusho"
        Me.ChkNyusho.Size = New System.Drawing.Size(96, 16)
        Me.ChkNyusho.TabIndex = 0
        Me.ChkNyusho.Text = "入所者一覧表"
        Me.ChkNyusho.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(45, 227)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 4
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
        'd入退所者一覧表印刷
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(266, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MdtPrintDate)
        Me.Controls.Add(Me.Label2)
        Me.Text = "入退所者一覧表印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d入退所者一覧表印刷"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MdtPrintDate As MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MdtFrom As MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MdtTo As MyDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTaisho As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNyusho As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
