<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg計画書_事業所挿入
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbJigyosyo = New System.Windows.Forms.ComboBox()
        Me.cmbService = New System.Windows.Forms.ComboBox()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.btn挿入 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbJigyosyo)
        Me.GroupBox1.Controls.Add(Me.cmbService)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 74)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "サービス事業所"
        '
        'cmbJigyosyo
        '
        Me.cmbJigyosyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbJigyosyo.FormattingEnabled = True
        Me.cmbJigyosyo.Location = New System.Drawing.Point(18, 47)
        Me.cmbJigyosyo.Name = "cmbJigyosyo"
        Me.cmbJigyosyo.Size = New System.Drawing.Size(272, 20)
        Me.cmbJigyosyo.TabIndex = 1
        '
        'cmbService
        '
        Me.cmbService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbService.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbService.FormattingEnabled = True
        Me.cmbService.Location = New System.Drawing.Point(18, 21)
        Me.cmbService.Name = "cmbService"
        Me.cmbService.Size = New System.Drawing.Size(183, 20)
        Me.cmbService.TabIndex = 0
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Location = New System.Drawing.Point(233, 92)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(75, 23)
        Me.btnキャンセル.TabIndex = 168
        Me.btnキャンセル.Text = "キャンセル"
        Me.btnキャンセル.UseVisualStyleBackColor = True
        '
        'btn挿入
        '
        Me.btn挿入.Location = New System.Drawing.Point(152, 92)
        Me.btn挿入.Name = "btn挿入"
        Me.btn挿入.Size = New System.Drawing.Size(75, 23)
        Me.btn挿入.TabIndex = 167
        Me.btn挿入.Text = "挿入"
        Me.btn挿入.UseVisualStyleBackColor = True
        '
        'Dlg計画書_事業所挿入
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(317, 123)
        Me.Controls.Add(Me.btnキャンセル)
        Me.Controls.Add(Me.btn挿入)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg計画書_事業所挿入"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "事業所挿入"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents btn挿入 As System.Windows.Forms.Button
    Friend WithEvents cmbService As System.Windows.Forms.ComboBox
    Friend WithEvents cmbJigyosyo As System.Windows.Forms.ComboBox
End Class
