<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgNewバージョン_最新情報をスケジュールに反映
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grpスケジュール情報を反映 = New System.Windows.Forms.GroupBox()
        Me.lblスケジュール情報を反映 = New System.Windows.Forms.Label()
        Me.cmb摘要理由 = New System.Windows.Forms.ComboBox()
        Me.cmb部屋情報 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkショートステイを反映 = New System.Windows.Forms.CheckBox()
        Me.chkデイスケジュールを反映 = New System.Windows.Forms.CheckBox()
        Me.lbl食事情報を反映 = New System.Windows.Forms.Label()
        Me.chk食事情報を反映 = New System.Windows.Forms.CheckBox()
        Me.lbl外泊情報を反映 = New System.Windows.Forms.Label()
        Me.chk外泊情報を反映 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpスケジュール情報を反映.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 289)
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
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.lbl食事情報を反映)
        Me.GroupBox1.Controls.Add(Me.chk食事情報を反映)
        Me.GroupBox1.Controls.Add(Me.lbl外泊情報を反映)
        Me.GroupBox1.Controls.Add(Me.chk外泊情報を反映)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(404, 261)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "反映する情報一覧"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(62, 215)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "摘要理由："
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grpスケジュール情報を反映)
        Me.Panel1.Location = New System.Drawing.Point(6, 89)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(355, 164)
        Me.Panel1.TabIndex = 7
        '
        'grpスケジュール情報を反映
        '
        Me.grpスケジュール情報を反映.Controls.Add(Me.lblスケジュール情報を反映)
        Me.grpスケジュール情報を反映.Controls.Add(Me.cmb摘要理由)
        Me.grpスケジュール情報を反映.Controls.Add(Me.cmb部屋情報)
        Me.grpスケジュール情報を反映.Controls.Add(Me.Label1)
        Me.grpスケジュール情報を反映.Controls.Add(Me.chkショートステイを反映)
        Me.grpスケジュール情報を反映.Controls.Add(Me.chkデイスケジュールを反映)
        Me.grpスケジュール情報を反映.Location = New System.Drawing.Point(9, 13)
        Me.grpスケジュール情報を反映.Name = "grpスケジュール情報を反映"
        Me.grpスケジュール情報を反映.Size = New System.Drawing.Size(343, 146)
        Me.grpスケジュール情報を反映.TabIndex = 6
        Me.grpスケジュール情報を反映.TabStop = False
        Me.grpスケジュール情報を反映.Text = "スケジュール情報を反映"
        '
        'lblスケジュール情報を反映
        '
        Me.lblスケジュール情報を反映.AutoSize = True
        Me.lblスケジュール情報を反映.Location = New System.Drawing.Point(133, 1)
        Me.lblスケジュール情報を反映.Name = "lblスケジュール情報を反映"
        Me.lblスケジュール情報を反映.Size = New System.Drawing.Size(38, 12)
        Me.lblスケジュール情報を反映.TabIndex = 5
        Me.lblスケジュール情報を反映.Text = "Label1"
        '
        'cmb摘要理由
        '
        Me.cmb摘要理由.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb摘要理由.FormattingEnabled = True
        Me.cmb摘要理由.Location = New System.Drawing.Point(124, 110)
        Me.cmb摘要理由.Name = "cmb摘要理由"
        Me.cmb摘要理由.Size = New System.Drawing.Size(199, 20)
        Me.cmb摘要理由.TabIndex = 10
        '
        'cmb部屋情報
        '
        Me.cmb部屋情報.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb部屋情報.FormattingEnabled = True
        Me.cmb部屋情報.Location = New System.Drawing.Point(124, 78)
        Me.cmb部屋情報.Name = "cmb部屋情報"
        Me.cmb部屋情報.Size = New System.Drawing.Size(199, 20)
        Me.cmb部屋情報.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "ベッドの選択："
        '
        'chkショートステイを反映
        '
        Me.chkショートステイを反映.AutoSize = True
        Me.chkショートステイを反映.Location = New System.Drawing.Point(25, 53)
        Me.chkショートステイを反映.Name = "chkショートステイを反映"
        Me.chkショートステイを反映.Size = New System.Drawing.Size(118, 16)
        Me.chkショートステイを反映.TabIndex = 6
        Me.chkショートステイを反映.Text = "ショートステイを反映"
        Me.chkショートステイを反映.UseVisualStyleBackColor = True
        '
        'chkデイスケジュールを反映
        '
        Me.chkデイスケジュールを反映.AutoSize = True
        Me.chkデイスケジュールを反映.Location = New System.Drawing.Point(25, 26)
        Me.chkデイスケジュールを反映.Name = "chkデイスケジュールを反映"
        Me.chkデイスケジュールを反映.Size = New System.Drawing.Size(132, 16)
        Me.chkデイスケジュールを反映.TabIndex = 5
        Me.chkデイスケジュールを反映.Text = "デイスケジュールを反映"
        Me.chkデイスケジュールを反映.UseVisualStyleBackColor = True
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
        'dlgNewバージョン_最新情報をスケジュールに反映
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 327)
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
        Me.Panel1.ResumeLayout(False)
        Me.grpスケジュール情報を反映.ResumeLayout(False)
        Me.grpスケジュール情報を反映.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblスケジュール情報を反映 As System.Windows.Forms.Label
    Friend WithEvents lbl食事情報を反映 As System.Windows.Forms.Label
    Friend WithEvents chk食事情報を反映 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl外泊情報を反映 As System.Windows.Forms.Label
    Friend WithEvents chk外泊情報を反映 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb摘要理由 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grpスケジュール情報を反映 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb部屋情報 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkショートステイを反映 As System.Windows.Forms.CheckBox
    Friend WithEvents chkデイスケジュールを反映 As System.Windows.Forms.CheckBox

End Class
