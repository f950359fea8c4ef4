<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My詳細行パネル_R4_8_総合計画書2_行
    Inherits My詳細行パネル_基本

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

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn下移動 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.btn上移動 = New System.Windows.Forms.Button()
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pnl追加 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn下移動
        '
        Me.btn下移動.Location = New System.Drawing.Point(250, 18)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.TabIndex = 6
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Location = New System.Drawing.Point(90, 18)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn行削除.TabIndex = 8
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'btn上移動
        '
        Me.btn上移動.Location = New System.Drawing.Point(170, 18)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.TabIndex = 5
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = True
        '
        'btn行追加
        '
        Me.btn行追加.Location = New System.Drawing.Point(10, 18)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(74, 22)
        Me.btn行追加.TabIndex = 7
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.btn下移動)
        Me.GroupBox1.Controls.Add(Me.btn行追加)
        Me.GroupBox1.Controls.Add(Me.btn行削除)
        Me.GroupBox1.Controls.Add(Me.btn上移動)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1028, 239)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(876, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "【評価】"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(729, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "【担当】"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(528, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "【ケア内容】"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(351, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "【ケア項目】"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(150, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "【ケア目標（短期３ヶ月）】"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "【課題／ニード】"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Pnl追加)
        Me.Panel1.Location = New System.Drawing.Point(8, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 169)
        Me.Panel1.TabIndex = 10
        '
        'Pnl追加
        '
        Me.Pnl追加.AutoSize = True
        Me.Pnl追加.Location = New System.Drawing.Point(2, 2)
        Me.Pnl追加.Name = "Pnl追加"
        Me.Pnl追加.Size = New System.Drawing.Size(993, 164)
        Me.Pnl追加.TabIndex = 0
        '
        'My詳細行パネル_R4_8_総合計画書2_行
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My詳細行パネル_R4_8_総合計画書2_行"
        Me.Size = New System.Drawing.Size(1028, 239)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn下移動 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents btn上移動 As System.Windows.Forms.Button
    Friend WithEvents btn行追加 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Pnl追加 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
End Class
