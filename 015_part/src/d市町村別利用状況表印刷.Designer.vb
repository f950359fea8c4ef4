<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d市町村別利用状況表印刷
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
        Me.MdtKijunbi = New MyDate()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbtnKikan = New System.Windows.Forms.RadioButton()
        Me.RbtnKijun = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkTanki = New System.Windows.Forms.CheckBox()
        Me.ChkNyusho = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MdtKijunbi
        '
        Me.MdtKijunbi._MyIsReadOnly = False
        Me.MdtKijunbi._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MdtKijunbi._MyIsボタン表示 = True
        Me.MdtKijunbi._My日付 = New Date(CType(0, Long))
        Me.MdtKijunbi.BackColor = System.Drawing.Color.White
        Me.MdtKijunbi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MdtKijunbi.Location = New System.Drawing.Point(67, 23)
        Me.MdtKijunbi.Name = "MdtKijunbi"
        Me.MdtKijunbi.Size = New System.Drawing.Size(126, 19)
        Me.MdtKijunbi.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "基準日："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(45, 213)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RbtnKikan)
        Me.GroupBox1.Controls.Add(Me.RbtnKijun)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(215, 65)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "対象期間"
        '
        'RbtnKikan
        '
        Me.RbtnKikan.AutoSize = True
        Me.RbtnKikan.Location = New System.Drawing.Point(20, 40)
        Me.RbtnKikan.Name = "RbtnKikan"
        Me.RbtnKikan.Size = New System.Drawing.Size(136, 16)
        Me.RbtnKikan.TabIndex = 1
        Me.RbtnKikan.TabStop = True
        Me.RbtnKikan.Text = "基準日を含む月の状況"
        Me.RbtnKikan.UseVisualStyleBackColor = True
        '
        'RbtnKijun
        '
        Me.RbtnKijun.AutoSize = True
        Me.RbtnKijun.Checked = True
        Me.RbtnKijun.Location = New System.Drawing.Point(20, 18)
        Me.RbtnKijun.Name = "RbtnKijun"
        Me.RbtnKijun.Size = New System.Drawing.Size(117, 16)
        Me.RbtnKijun.TabIndex = 0
        Me.RbtnKijun.TabStop = True
        Me.RbtnKijun.Text = "基準日時点の状況"
        Me.RbtnKijun.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkTanki)
        Me.GroupBox2.Controls.Add(Me.ChkNyusho)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(215, 65)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "対象サービス"
        '
        'ChkTanki
        '
        Me.ChkTanki.AutoSize = True
        Me.ChkTanki.Checked = True
        Me.ChkTanki.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTanki.Location = New System.Drawing.Point(20, 40)
        Me.ChkTanki.Name = "ChkTanki"
        Me.ChkTanki.Size = New System.Drawing.Size(85, 16)
        Me.ChkTanki.TabIndex = 1
        Me.ChkTanki.Text = "ショートステイ"
        Me.ChkTanki.UseVisualStyleBackColor = True
        '
        'ChkNyusho
        '
        Me.ChkNyusho.AutoSize = True
        Me.ChkNyusho.Checked = True
        Me.ChkNyusho.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkNyusho.Location = New System.Drawing.Point(20, 18)
        Me.ChkNyusho.Name = "ChkNyusho"
        Me.ChkNyusho.Size = New System.Drawing.Size(48, 16)
        Me.ChkNyusho.TabIndex = 0
        Me.ChkNyusho.Text = "入所"
        Me.ChkNyusho.UseVisualStyleBackColor = True
        '
        'd市町村別利用状況表印刷
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(266, 252)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MdtKijunbi)
        Me.Controls.Add(Me.Label2)
        Me.Text = "市町村別利用状況表印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d市町村別利用状況表印刷"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MdtKijunbi As MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnKikan As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnKijun As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTanki As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNyusho As System.Windows.Forms.CheckBox
End Class
