<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My判定会_結論_グループ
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
        Me.lbl全体件数 = New System.Windows.Forms.Label()
        Me.lbl件数_不可 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.My記録用コントロール1 = New My判定会_結論()
        Me.lbl件数_保留 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl全体件数
        '
        Me.lbl全体件数.AutoSize = True
        Me.lbl全体件数.Enabled = False
        Me.lbl全体件数.Location = New System.Drawing.Point(147, 487)
        Me.lbl全体件数.Name = "lbl全体件数"
        Me.lbl全体件数.Size = New System.Drawing.Size(49, 12)
        Me.lbl全体件数.TabIndex = 358
        Me.lbl全体件数.Text = "全　xx件"
        '
        'lbl件数_不可
        '
        Me.lbl件数_不可.AutoSize = True
        Me.lbl件数_不可.Enabled = False
        Me.lbl件数_不可.Location = New System.Drawing.Point(221, 487)
        Me.lbl件数_不可.Name = "lbl件数_不可"
        Me.lbl件数_不可.Size = New System.Drawing.Size(59, 12)
        Me.lbl件数_不可.TabIndex = 357
        Me.lbl件数_不可.Text = "不可：xx件"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.My記録用コントロール1)
        Me.Panel1.Location = New System.Drawing.Point(2, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(377, 478)
        Me.Panel1.TabIndex = 356
        '
        'My記録用コントロール1
        '
        Me.My記録用コントロール1._Selected = False
        Me.My記録用コントロール1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My記録用コントロール1.IsReadOnly = False
        Me.My記録用コントロール1.Item = Nothing
        Me.My記録用コントロール1.Location = New System.Drawing.Point(0, 0)
        Me.My記録用コントロール1.Name = "My記録用コントロール1"
        Me.My記録用コントロール1.Size = New System.Drawing.Size(357, 104)
        Me.My記録用コントロール1.TabIndex = 0
        '
        'lbl件数_保留
        '
        Me.lbl件数_保留.AutoSize = True
        Me.lbl件数_保留.Enabled = False
        Me.lbl件数_保留.Location = New System.Drawing.Point(300, 487)
        Me.lbl件数_保留.Name = "lbl件数_保留"
        Me.lbl件数_保留.Size = New System.Drawing.Size(59, 12)
        Me.lbl件数_保留.TabIndex = 359
        Me.lbl件数_保留.Text = "保留：xx件"
        '
        'My記録用コントロール_グループ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.lbl件数_保留)
        Me.Controls.Add(Me.lbl全体件数)
        Me.Controls.Add(Me.lbl件数_不可)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "My記録用コントロール_グループ"
        Me.Size = New System.Drawing.Size(380, 511)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl全体件数 As Label
    Friend WithEvents lbl件数_不可 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents My記録用コントロール1 As My判定会_結論
    Friend WithEvents lbl件数_保留 As Label
End Class
