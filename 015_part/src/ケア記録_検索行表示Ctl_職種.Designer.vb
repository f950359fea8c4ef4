<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ケア記録_検索行表示Ctl_職種
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.gb = New System.Windows.Forms.GroupBox()
        Me.rbすべて = New System.Windows.Forms.RadioButton()
        Me.rb非表示 = New System.Windows.Forms.RadioButton()
        Me.lbl名称 = New System.Windows.Forms.Label()
        Me.gb.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb
        '
        Me.gb.BackColor = System.Drawing.Color.Transparent
        Me.gb.Controls.Add(Me.rbすべて)
        Me.gb.Controls.Add(Me.rb非表示)
        Me.gb.Controls.Add(Me.lbl名称)
        Me.gb.Location = New System.Drawing.Point(0, 0)
        Me.gb.Name = "gb"
        Me.gb.Size = New System.Drawing.Size(220, 32)
        Me.gb.TabIndex = 0
        Me.gb.TabStop = False
        '
        'rbすべて
        '
        Me.rbすべて.AutoSize = True
        Me.rbすべて.Checked = True
        Me.rbすべて.Location = New System.Drawing.Point(100, 11)
        Me.rbすべて.Name = "rbすべて"
        Me.rbすべて.Size = New System.Drawing.Size(47, 16)
        Me.rbすべて.TabIndex = 1
        Me.rbすべて.TabStop = True
        Me.rbすべて.Text = "表示"
        Me.rbすべて.UseVisualStyleBackColor = True
        '
        'rb非表示
        '
        Me.rb非表示.AutoSize = True
        Me.rb非表示.Location = New System.Drawing.Point(153, 11)
        Me.rb非表示.Name = "rb非表示"
        Me.rb非表示.Size = New System.Drawing.Size(59, 16)
        Me.rb非表示.TabIndex = 3
        Me.rb非表示.Text = "非表示"
        Me.rb非表示.UseVisualStyleBackColor = True
        '
        'lbl名称
        '
        Me.lbl名称.AutoSize = True
        Me.lbl名称.Location = New System.Drawing.Point(3, 13)
        Me.lbl名称.Name = "lbl名称"
        Me.lbl名称.Size = New System.Drawing.Size(89, 12)
        Me.lbl名称.TabIndex = 0
        Me.lbl名称.Text = "介護支援専門員"
        '
        'ケア記録_検索行表示Ctl_職種
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.gb)
        Me.Name = "ケア記録_検索行表示Ctl_職種"
        Me.Size = New System.Drawing.Size(220, 32)
        Me.gb.ResumeLayout(False)
        Me.gb.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gb As System.Windows.Forms.GroupBox
    Friend WithEvents rbすべて As System.Windows.Forms.RadioButton
    Friend WithEvents rb非表示 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl名称 As System.Windows.Forms.Label

End Class
