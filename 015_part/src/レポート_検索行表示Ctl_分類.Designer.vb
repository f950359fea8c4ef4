<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class レポート_検索行表示Ctl_分類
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gb = New System.Windows.Forms.GroupBox()
        Me.rbメモあり = New System.Windows.Forms.RadioButton()
        Me.rbすべて = New System.Windows.Forms.RadioButton()
        Me.rb非表示 = New System.Windows.Forms.RadioButton()
        Me.lbl名称 = New System.Windows.Forms.Label()
        Me.gb.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb
        '
        Me.gb.BackColor = System.Drawing.Color.Transparent
        Me.gb.Controls.Add(Me.rbメモあり)
        Me.gb.Controls.Add(Me.rbすべて)
        Me.gb.Controls.Add(Me.rb非表示)
        Me.gb.Controls.Add(Me.lbl名称)
        Me.gb.Location = New System.Drawing.Point(0, 0)
        Me.gb.Name = "gb"
        Me.gb.Size = New System.Drawing.Size(390, 37)
        Me.gb.TabIndex = 0
        Me.gb.TabStop = False
        '
        'rbメモあり
        '
        Me.rbメモあり.AutoSize = True
        Me.rbメモあり.Location = New System.Drawing.Point(228, 13)
        Me.rbメモあり.Name = "rbメモあり"
        Me.rbメモあり.Size = New System.Drawing.Size(58, 16)
        Me.rbメモあり.TabIndex = 2
        Me.rbメモあり.Text = "メモあり"
        Me.rbメモあり.UseVisualStyleBackColor = True
        '
        'rbすべて
        '
        Me.rbすべて.AutoSize = True
        Me.rbすべて.Checked = True
        Me.rbすべて.Location = New System.Drawing.Point(159, 13)
        Me.rbすべて.Name = "rbすべて"
        Me.rbすべて.Size = New System.Drawing.Size(52, 16)
        Me.rbすべて.TabIndex = 1
        Me.rbすべて.TabStop = True
        Me.rbすべて.Text = "すべて"
        Me.rbすべて.UseVisualStyleBackColor = True
        '
        'rb非表示
        '
        Me.rb非表示.AutoSize = True
        Me.rb非表示.Location = New System.Drawing.Point(304, 13)
        Me.rb非表示.Name = "rb非表示"
        Me.rb非表示.Size = New System.Drawing.Size(59, 16)
        Me.rb非表示.TabIndex = 3
        Me.rb非表示.Text = "非表示"
        Me.rb非表示.UseVisualStyleBackColor = True
        '
        'lbl名称
        '
        Me.lbl名称.AutoSize = True
        Me.lbl名称.Location = New System.Drawing.Point(16, 15)
        Me.lbl名称.Name = "lbl名称"
        Me.lbl名称.Size = New System.Drawing.Size(66, 12)
        Me.lbl名称.TabIndex = 0
        Me.lbl名称.Text = "バイタル記録"
        '
        'レポート_検索行表示Ctl_分類
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.gb)
        Me.Name = "ケア記録_検索行表示Ctl"
        Me.Size = New System.Drawing.Size(390, 37)
        Me.gb.ResumeLayout(False)
        Me.gb.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb As System.Windows.Forms.GroupBox
    Friend WithEvents rbメモあり As System.Windows.Forms.RadioButton
    Friend WithEvents rbすべて As System.Windows.Forms.RadioButton
    Friend WithEvents rb非表示 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl名称 As System.Windows.Forms.Label
End Class
