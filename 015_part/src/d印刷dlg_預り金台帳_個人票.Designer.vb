<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d印刷dlg_預り金台帳_個人票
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
        Me.btn次へ = New System.Windows.Forms.Button()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb印刷しない = New System.Windows.Forms.RadioButton()
        Me.rb印刷する = New System.Windows.Forms.RadioButton()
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
        Me.TableLayoutPanel1.Controls.Add(Me.btn次へ, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnキャンセル, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(83, 103)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btn次へ
        '
        Me.btn次へ.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn次へ.Location = New System.Drawing.Point(3, 3)
        Me.btn次へ.Name = "btn次へ"
        Me.btn次へ.Size = New System.Drawing.Size(67, 21)
        Me.btn次へ.TabIndex = 0
        Me.btn次へ.Text = "次へ"
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnキャンセル.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnキャンセル.Location = New System.Drawing.Point(76, 3)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(67, 21)
        Me.btnキャンセル.TabIndex = 1
        Me.btnキャンセル.Text = "キャンセル"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb印刷しない)
        Me.GroupBox1.Controls.Add(Me.rb印刷する)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 77)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷オプション"
        '
        'rb印刷しない
        '
        Me.rb印刷しない.AutoSize = True
        Me.rb印刷しない.Location = New System.Drawing.Point(30, 45)
        Me.rb印刷しない.Name = "rb印刷しない"
        Me.rb印刷しない.Size = New System.Drawing.Size(109, 16)
        Me.rb印刷しない.TabIndex = 3
        Me.rb印刷しない.TabStop = True
        Me.rb印刷しない.Text = "備考を印刷しない"
        Me.rb印刷しない.UseVisualStyleBackColor = True
        '
        'rb印刷する
        '
        Me.rb印刷する.AutoSize = True
        Me.rb印刷する.Location = New System.Drawing.Point(30, 22)
        Me.rb印刷する.Name = "rb印刷する"
        Me.rb印刷する.Size = New System.Drawing.Size(99, 16)
        Me.rb印刷する.TabIndex = 2
        Me.rb印刷する.TabStop = True
        Me.rb印刷する.Text = "備考を印刷する"
        Me.rb印刷する.UseVisualStyleBackColor = True
        '
        'd印刷dlg_預り金台帳_個人票
        '
        Me.AcceptButton = Me.btn次へ
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnキャンセル
        Me.ClientSize = New System.Drawing.Size(241, 141)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d印刷dlg_預り金台帳_個人票"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "預り金台帳(個人票)印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn次へ As System.Windows.Forms.Button
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb印刷しない As System.Windows.Forms.RadioButton
    Friend WithEvents rb印刷する As System.Windows.Forms.RadioButton

End Class
