<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg最新情報をスケジュールに反映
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
        Me.lblスケジュール情報を反映 = New System.Windows.Forms.Label()
        Me.chkスケジュール情報を反映 = New System.Windows.Forms.CheckBox()
        Me.lbl食事情報を反映 = New System.Windows.Forms.Label()
        Me.chk食事情報を反映 = New System.Windows.Forms.CheckBox()
        Me.lbl外泊情報を反映 = New System.Windows.Forms.Label()
        Me.chk外泊情報を反映 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 166)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblスケジュール情報を反映)
        Me.GroupBox1.Controls.Add(Me.chkスケジュール情報を反映)
        Me.GroupBox1.Controls.Add(Me.lbl食事情報を反映)
        Me.GroupBox1.Controls.Add(Me.chk食事情報を反映)
        Me.GroupBox1.Controls.Add(Me.lbl外泊情報を反映)
        Me.GroupBox1.Controls.Add(Me.chk外泊情報を反映)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(404, 134)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "反映する情報一覧"
        '
        'lblスケジュール情報を反映
        '
        Me.lblスケジュール情報を反映.AutoSize = True
        Me.lblスケジュール情報を反映.Location = New System.Drawing.Point(164, 100)
        Me.lblスケジュール情報を反映.Name = "lblスケジュール情報を反映"
        Me.lblスケジュール情報を反映.Size = New System.Drawing.Size(38, 12)
        Me.lblスケジュール情報を反映.TabIndex = 5
        Me.lblスケジュール情報を反映.Text = "Label1"
        '
        'chkスケジュール情報を反映
        '
        Me.chkスケジュール情報を反映.AutoSize = True
        Me.chkスケジュール情報を反映.Location = New System.Drawing.Point(21, 99)
        Me.chkスケジュール情報を反映.Name = "chkスケジュール情報を反映"
        Me.chkスケジュール情報を反映.Size = New System.Drawing.Size(137, 16)
        Me.chkスケジュール情報を反映.TabIndex = 4
        Me.chkスケジュール情報を反映.Text = "スケジュール情報を反映"
        Me.chkスケジュール情報を反映.UseVisualStyleBackColor = True
        '
        'lbl食事情報を反映
        '
        Me.lbl食事情報を反映.AutoSize = True
        Me.lbl食事情報を反映.Location = New System.Drawing.Point(132, 68)
        Me.lbl食事情報を反映.Name = "lbl食事情報を反映"
        Me.lbl食事情報を反映.Size = New System.Drawing.Size(38, 12)
        Me.lbl食事情報を反映.TabIndex = 3
        Me.lbl食事情報を反映.Text = "Label1"
        '
        'chk食事情報を反映
        '
        Me.chk食事情報を反映.AutoSize = True
        Me.chk食事情報を反映.Location = New System.Drawing.Point(21, 67)
        Me.chk食事情報を反映.Name = "chk食事情報を反映"
        Me.chk食事情報を反映.Size = New System.Drawing.Size(105, 16)
        Me.chk食事情報を反映.TabIndex = 2
        Me.chk食事情報を反映.Text = "食事情報を反映"
        Me.chk食事情報を反映.UseVisualStyleBackColor = True
        '
        'lbl外泊情報を反映
        '
        Me.lbl外泊情報を反映.AutoSize = True
        Me.lbl外泊情報を反映.Location = New System.Drawing.Point(132, 35)
        Me.lbl外泊情報を反映.Name = "lbl外泊情報を反映"
        Me.lbl外泊情報を反映.Size = New System.Drawing.Size(38, 12)
        Me.lbl外泊情報を反映.TabIndex = 1
        Me.lbl外泊情報を反映.Text = "Label1"
        '
        'chk外泊情報を反映
        '
        Me.chk外泊情報を反映.AutoSize = True
        Me.chk外泊情報を反映.Location = New System.Drawing.Point(21, 34)
        Me.chk外泊情報を反映.Name = "chk外泊情報を反映"
        Me.chk外泊情報を反映.Size = New System.Drawing.Size(105, 16)
        Me.chk外泊情報を反映.TabIndex = 0
        Me.chk外泊情報を反映.Text = "外泊情報を反映"
        Me.chk外泊情報を反映.UseVisualStyleBackColor = True
        '
        'dlg最新情報をスケジュールに反映
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 204)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg最新情報をスケジュールに反映"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "最新情報をスケジュールに反映"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblスケジュール情報を反映 As System.Windows.Forms.Label
    Friend WithEvents chkスケジュール情報を反映 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl食事情報を反映 As System.Windows.Forms.Label
    Friend WithEvents chk食事情報を反映 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl外泊情報を反映 As System.Windows.Forms.Label
    Friend WithEvents chk外泊情報を反映 As System.Windows.Forms.CheckBox

End Class
