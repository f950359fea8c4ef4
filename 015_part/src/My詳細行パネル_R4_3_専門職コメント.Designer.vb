<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class My詳細行パネル_R4_3_専門職コメント
    Inherits My詳細行パネル_基本

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pnl追加 = New System.Windows.Forms.Panel()
        Me.lbl件数 = New System.Windows.Forms.Label()
        Me.btn下移動 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.btn上移動 = New System.Windows.Forms.Button()
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Pnl追加)
        Me.Panel1.Location = New System.Drawing.Point(3, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 434)
        Me.Panel1.TabIndex = 0
        '
        'Pnl追加
        '
        Me.Pnl追加.AutoSize = True
        Me.Pnl追加.Location = New System.Drawing.Point(2, 1)
        Me.Pnl追加.Name = "Pnl追加"
        Me.Pnl追加.Size = New System.Drawing.Size(736, 456)
        Me.Pnl追加.TabIndex = 0
        '
        'lbl件数
        '
        Me.lbl件数.AutoSize = True
        Me.lbl件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl件数.Location = New System.Drawing.Point(93, 433)
        Me.lbl件数.Name = "lbl件数"
        Me.lbl件数.Size = New System.Drawing.Size(0, 12)
        Me.lbl件数.TabIndex = 13
        '
        'btn下移動
        '
        Me.btn下移動.Location = New System.Drawing.Point(669, 3)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.TabIndex = 2
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Location = New System.Drawing.Point(509, 3)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn行削除.TabIndex = 4
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'btn上移動
        '
        Me.btn上移動.Location = New System.Drawing.Point(589, 3)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.TabIndex = 1
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = True
        '
        'btn行追加
        '
        Me.btn行追加.Location = New System.Drawing.Point(429, 3)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(74, 22)
        Me.btn行追加.TabIndex = 3
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'My詳細行パネル_R4_3_専門職コメント
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl件数)
        Me.Controls.Add(Me.btn下移動)
        Me.Controls.Add(Me.btn行削除)
        Me.Controls.Add(Me.btn上移動)
        Me.Controls.Add(Me.btn行追加)
        Me.Name = "My詳細行パネル_R4_3_専門職コメント"
        Me.Size = New System.Drawing.Size(769, 472)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Pnl追加 As System.Windows.Forms.Panel
    Friend WithEvents lbl件数 As System.Windows.Forms.Label
    Friend WithEvents btn下移動 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents btn上移動 As System.Windows.Forms.Button
    Friend WithEvents btn行追加 As System.Windows.Forms.Button
End Class
