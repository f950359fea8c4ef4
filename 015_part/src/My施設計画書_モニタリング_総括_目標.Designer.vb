<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設計画書_モニタリング_総括_目標
    Inherits My詳細行_基本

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
        Me.lbl短期目標 = New System.Windows.Forms.Label()
        Me.lbl長期目標 = New System.Windows.Forms.Label()
        Me.画面_Pnl追加行 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'lbl短期目標
        '
        Me.lbl短期目標.BackColor = System.Drawing.SystemColors.Window
        Me.lbl短期目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl短期目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl短期目標.Location = New System.Drawing.Point(150, 0)
        Me.lbl短期目標.Name = "lbl短期目標"
        Me.lbl短期目標.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl短期目標.Size = New System.Drawing.Size(151, 36)
        Me.lbl短期目標.TabIndex = 6
        '
        'lbl長期目標
        '
        Me.lbl長期目標.BackColor = System.Drawing.SystemColors.Window
        Me.lbl長期目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl長期目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl長期目標.Location = New System.Drawing.Point(0, 0)
        Me.lbl長期目標.Name = "lbl長期目標"
        Me.lbl長期目標.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl長期目標.Size = New System.Drawing.Size(151, 36)
        Me.lbl長期目標.TabIndex = 5
        Me.lbl長期目標.Text = "壹貳參肆伍陸漆捌玖〇壹貳"
        '
        '画面_Pnl追加行
        '
        Me.画面_Pnl追加行.Location = New System.Drawing.Point(300, 0)
        Me.画面_Pnl追加行.Name = "画面_Pnl追加行"
        Me.画面_Pnl追加行.Size = New System.Drawing.Size(644, 35)
        Me.画面_Pnl追加行.TabIndex = 0
        '
        'My施設計画書_モニタリング_総括_目標
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lbl短期目標)
        Me.Controls.Add(Me.lbl長期目標)
        Me.Controls.Add(Me.画面_Pnl追加行)
        Me.Name = "My施設計画書_モニタリング_総括_目標"
        Me.Size = New System.Drawing.Size(944, 38)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 画面_Pnl追加行 As Panel
    Friend WithEvents lbl長期目標 As Label
    Friend WithEvents lbl短期目標 As Label
End Class
