<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d年次報告集計処理
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblLast = New System.Windows.Forms.Label()
        Me.GrpShori = New System.Windows.Forms.GroupBox()
        Me.RbtnKeisan = New System.Windows.Forms.RadioButton()
        Me.RbtnSaiRiyo = New System.Windows.Forms.RadioButton()
        Me.GrpKikan = New System.Windows.Forms.GroupBox()
        Me.CmbKikan = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbKijunbi = New System.Windows.Forms.ComboBox()
        Me.RbtnKikan = New System.Windows.Forms.RadioButton()
        Me.CmbNendo = New System.Windows.Forms.ComboBox()
        Me.RbtnNendo = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GrpShori.SuspendLayout()
        Me.GrpKikan.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblLast
        '
        Me.LblLast.AutoSize = True
        Me.LblLast.Location = New System.Drawing.Point(18, 18)
        Me.LblLast.Margin = New System.Windows.Forms.Padding(3)
        Me.LblLast.Name = "LblLast"
        Me.LblLast.Size = New System.Drawing.Size(367, 12)
        Me.LblLast.TabIndex = 1
        Me.LblLast.Text = "平成99年99月～平成99年99月 集計日時：平成99年99月99日 99時99分"
        '
        'GrpShori
        '
        Me.GrpShori.Controls.Add(Me.RbtnKeisan)
        Me.GrpShori.Controls.Add(Me.RbtnSaiRiyo)
        Me.GrpShori.Controls.Add(Me.LblLast)
        Me.GrpShori.Location = New System.Drawing.Point(12, 12)
        Me.GrpShori.Name = "GrpShori"
        Me.GrpShori.Size = New System.Drawing.Size(398, 82)
        Me.GrpShori.TabIndex = 0
        Me.GrpShori.TabStop = False
        Me.GrpShori.Text = "前回の年次集計計算情報があります。"
        '
        'RbtnKeisan
        '
        Me.RbtnKeisan.AutoSize = True
        Me.RbtnKeisan.Location = New System.Drawing.Point(20, 59)
        Me.RbtnKeisan.Name = "RbtnKeisan"
        Me.RbtnKeisan.Size = New System.Drawing.Size(78, 16)
        Me.RbtnKeisan.TabIndex = 3
        Me.RbtnKeisan.TabStop = True
        Me.RbtnKeisan.Text = "再計算する"
        Me.RbtnKeisan.UseVisualStyleBackColor = True
        '
        'RbtnSaiRiyo
        '
        Me.RbtnSaiRiyo.AutoSize = True
        Me.RbtnSaiRiyo.Location = New System.Drawing.Point(20, 37)
        Me.RbtnSaiRiyo.Name = "RbtnSaiRiyo"
        Me.RbtnSaiRiyo.Size = New System.Drawing.Size(78, 16)
        Me.RbtnSaiRiyo.TabIndex = 2
        Me.RbtnSaiRiyo.TabStop = True
        Me.RbtnSaiRiyo.Text = "再利用する"
        Me.RbtnSaiRiyo.UseVisualStyleBackColor = True
        '
        'GrpKikan
        '
        Me.GrpKikan.Controls.Add(Me.CmbKikan)
        Me.GrpKikan.Controls.Add(Me.Label2)
        Me.GrpKikan.Controls.Add(Me.CmbKijunbi)
        Me.GrpKikan.Controls.Add(Me.RbtnKikan)
        Me.GrpKikan.Controls.Add(Me.CmbNendo)
        Me.GrpKikan.Controls.Add(Me.RbtnNendo)
        Me.GrpKikan.Location = New System.Drawing.Point(12, 100)
        Me.GrpKikan.Name = "GrpKikan"
        Me.GrpKikan.Size = New System.Drawing.Size(398, 79)
        Me.GrpKikan.TabIndex = 1
        Me.GrpKikan.TabStop = False
        Me.GrpKikan.Text = "対象期間"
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(198, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "から"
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(205, 190)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(98, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ"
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
        'd年次報告集計処理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 229)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GrpKikan)
        Me.Controls.Add(Me.GrpShori)
        Me.Text = "年次報告集計資料作成"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d年次報告集計処理"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GrpShori.ResumeLayout(False)
        Me.GrpShori.PerformLayout()
        Me.GrpKikan.ResumeLayout(False)
        Me.GrpKikan.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblLast As System.Windows.Forms.Label
    Friend WithEvents GrpShori As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnKeisan As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnSaiRiyo As System.Windows.Forms.RadioButton
    Friend WithEvents GrpKikan As System.Windows.Forms.GroupBox
    Friend WithEvents CmbKikan As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbKijunbi As System.Windows.Forms.ComboBox
    Friend WithEvents RbtnKikan As System.Windows.Forms.RadioButton
    Friend WithEvents CmbNendo As System.Windows.Forms.ComboBox
    Friend WithEvents RbtnNendo As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
