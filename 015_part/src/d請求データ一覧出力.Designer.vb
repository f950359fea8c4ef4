<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d請求データ一覧出力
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbKijunbi = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkTanki = New System.Windows.Forms.CheckBox()
        Me.ChkNyusho = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ChkSonota = New System.Windows.Forms.CheckBox()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "対象年月："
        '
        'CmbKijunbi
        '
        Me.CmbKijunbi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKijunbi.FormattingEnabled = True
        Me.CmbKijunbi.Location = New System.Drawing.Point(77, 25)
        Me.CmbKijunbi.Name = "CmbKijunbi"
        Me.CmbKijunbi.Size = New System.Drawing.Size(95, 20)
        Me.CmbKijunbi.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkSonota)
        Me.GroupBox2.Controls.Add(Me.ChkTanki)
        Me.GroupBox2.Controls.Add(Me.ChkNyusho)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(279, 87)
        Me.GroupBox2.TabIndex = 5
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(84, 178)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(98, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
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
        'ChkSonota
        '
        Me.ChkSonota.AutoSize = True
        Me.ChkSonota.Checked = True
        Me.ChkSonota.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSonota.Location = New System.Drawing.Point(20, 62)
        Me.ChkSonota.Name = "ChkSonota"
        Me.ChkSonota.Size = New System.Drawing.Size(174, 16)
        Me.ChkSonota.TabIndex = 2
        Me.ChkSonota.Text = "その他（介護サービスの利用無）"
        Me.ChkSonota.UseVisualStyleBackColor = True
        '
        'd請求データ一覧出力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 217)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CmbKijunbi)
        Me.Controls.Add(Me.Label1)
        Me.Text = "請求一覧データ出力"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d請求データ一覧出力"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents CmbKijunbi As ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTanki As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNyusho As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ChkSonota As CheckBox
End Class
