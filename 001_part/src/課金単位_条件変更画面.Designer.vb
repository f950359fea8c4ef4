<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 課金単位_条件変更画面
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb課金単位 = New System.Windows.Forms.ComboBox()
        Me.btn変更 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.Name = "Label1"
        Me.cmb課金単位.Name = "cmb課金単位"
        Me.btn変更.Name = "btn変更"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 21)
        Me.Label1.Text = "課金単位"
        Me.cmb課金単位.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb課金単位.Items.AddRange(New Object() {"", "1.月単位", "2.日単位", "3.随時"})
        Me.cmb課金単位.Location = New System.Drawing.Point(113, 19)
        Me.cmb課金単位.Size = New System.Drawing.Size(152, 20)
        Me.btn変更.Location = New System.Drawing.Point(142, 55)
        Me.btn変更.Size = New System.Drawing.Size(123, 32)
        Me.btn変更.Text = "表示条件を変更する"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 100)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.cmb課金単位, Me.btn変更})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "課金単位_条件変更画面"
        Me.Text = "条件変更"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents cmb課金単位 As ComboBox
    Friend WithEvents btn変更 As Button
End Class
