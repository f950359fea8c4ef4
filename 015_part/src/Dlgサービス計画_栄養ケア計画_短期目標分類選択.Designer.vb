<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlgサービス計画_栄養ケア計画_短期目標分類選択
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
        Me.rb栄養補給_食事 = New System.Windows.Forms.RadioButton()
        Me.rb栄養食事相談 = New System.Windows.Forms.RadioButton()
        Me.rb多職種による課題の解決など = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(91, 124)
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
        'rb栄養補給_食事
        '
        Me.rb栄養補給_食事.AutoSize = True
        Me.rb栄養補給_食事.Checked = True
        Me.rb栄養補給_食事.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb栄養補給_食事.Location = New System.Drawing.Point(12, 12)
        Me.rb栄養補給_食事.Name = "rb栄養補給_食事"
        Me.rb栄養補給_食事.Size = New System.Drawing.Size(131, 16)
        Me.rb栄養補給_食事.TabIndex = 1
        Me.rb栄養補給_食事.TabStop = True
        Me.rb栄養補給_食事.Text = "①　栄養補給・食事"
        Me.rb栄養補給_食事.UseVisualStyleBackColor = True
        '
        'rb栄養食事相談
        '
        Me.rb栄養食事相談.AutoSize = True
        Me.rb栄養食事相談.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb栄養食事相談.Location = New System.Drawing.Point(12, 45)
        Me.rb栄養食事相談.Name = "rb栄養食事相談"
        Me.rb栄養食事相談.Size = New System.Drawing.Size(119, 16)
        Me.rb栄養食事相談.TabIndex = 2
        Me.rb栄養食事相談.TabStop = True
        Me.rb栄養食事相談.Text = "②　栄養食事相談"
        Me.rb栄養食事相談.UseVisualStyleBackColor = True
        '
        'rb多職種による課題の解決など
        '
        Me.rb多職種による課題の解決など.AutoSize = True
        Me.rb多職種による課題の解決など.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb多職種による課題の解決など.Location = New System.Drawing.Point(12, 80)
        Me.rb多職種による課題の解決など.Name = "rb多職種による課題の解決など"
        Me.rb多職種による課題の解決など.Size = New System.Drawing.Size(203, 16)
        Me.rb多職種による課題の解決など.TabIndex = 3
        Me.rb多職種による課題の解決など.TabStop = True
        Me.rb多職種による課題の解決など.Text = "③　多職種による課題の解決など"
        Me.rb多職種による課題の解決など.UseVisualStyleBackColor = True
        '
        'Dlgサービス計画_栄養ケア計画_短期目標分類選択
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(249, 162)
        Me.Controls.Add(Me.rb多職種による課題の解決など)
        Me.Controls.Add(Me.rb栄養食事相談)
        Me.Controls.Add(Me.rb栄養補給_食事)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlgサービス計画_栄養ケア計画_短期目標分類選択"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "短期目標　分類選択"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents rb栄養補給_食事 As System.Windows.Forms.RadioButton
    Friend WithEvents rb栄養食事相談 As System.Windows.Forms.RadioButton
    Friend WithEvents rb多職種による課題の解決など As System.Windows.Forms.RadioButton

End Class
