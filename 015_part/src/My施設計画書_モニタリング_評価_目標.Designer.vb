<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設計画書_モニタリング_評価_目標
    Inherits My詳細行_基本

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.  
    'Do not modify it using the code editor.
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
        Me.lbl短期目標.Location = New System.Drawing.Point(153, 0)
        Me.lbl短期目標.Name = "lbl短期目標"
        Me.lbl短期目標.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl短期目標.Size = New System.Drawing.Size(154, 36)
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
        Me.lbl長期目標.Size = New System.Drawing.Size(154, 36)
        Me.lbl長期目標.TabIndex = 5
        '
        '画面_Pnl追加行
        '
        Me.画面_Pnl追加行.Location = New System.Drawing.Point(306, 0)
        Me.画面_Pnl追加行.Name = "画面_Pnl追加行"
        Me.画面_Pnl追加行.Size = New System.Drawing.Size(645, 35)
        Me.画面_Pnl追加行.TabIndex = 0
        '
        'My施設計画書_モニタリング_評価_目標
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lbl短期目標)
        Me.Controls.Add(Me.lbl長期目標)
        Me.Controls.Add(Me.画面_Pnl追加行)
        Me.Name = "My施設計画書_モニタリング_評価_目標"
        Me.Size = New System.Drawing.Size(951, 38)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 画面_Pnl追加行 As System.Windows.Forms.Panel
    Friend WithEvents lbl長期目標 As System.Windows.Forms.Label
    Friend WithEvents lbl短期目標 As System.Windows.Forms.Label

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設計画書_モニタリング_評価_行
    Inherits My詳細行_基本

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl評価日付 = New System.Windows.Forms.Label()
        Me.lbl本人満足度 = New System.Windows.Forms.Label()
        Me.lbl家族満足度 = New System.Windows.Forms.Label()
        Me.lbl達成度 = New System.Windows.Forms.Label()
        Me.lbl所見 = New System.Windows.Forms.Label()
        Me.lbl継続 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl評価日付
        '
        Me.lbl評価日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価日付.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl評価日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl評価日付.Location = New System.Drawing.Point(0, 0)
        Me.lbl評価日付.Name = "lbl評価日付"
        Me.lbl評価日付.Size = New System.Drawing.Size(116, 36)
        Me.lbl評価日付.TabIndex = 0
        Me.lbl評価日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl本人満足度
        '
        Me.lbl本人満足度.BackColor = System.Drawing.Color.Transparent
        Me.lbl本人満足度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl本人満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本人満足度.Location = New System.Drawing.Point(115, 0)
        Me.lbl本人満足度.Name = "lbl本人満足度"
        Me.lbl本人満足度.Size = New System.Drawing.Size(82, 36)
        Me.lbl本人満足度.TabIndex = 1
        Me.lbl本人満足度.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl家族満足度
        '
        Me.lbl家族満足度.BackColor = System.Drawing.Color.Transparent
        Me.lbl家族満足度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl家族満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl家族満足度.Location = New System.Drawing.Point(196, 0)
        Me.lbl家族満足度.Name = "lbl家族満足度"
        Me.lbl家族満足度.Size = New System.Drawing.Size(82, 36)
        Me.lbl家族満足度.TabIndex = 2
        Me.lbl家族満足度.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl達成度
        '
        Me.lbl達成度.BackColor = System.Drawing.Color.Transparent
        Me.lbl達成度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl達成度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl達成度.Location = New System.Drawing.Point(277, 0)
        Me.lbl達成度.Name = "lbl達成度"
        Me.lbl達成度.Size = New System.Drawing.Size(82, 36)
        Me.lbl達成度.TabIndex = 3
        Me.lbl達成度.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl所見
        '
        Me.lbl所見.BackColor = System.Drawing.Color.Transparent
        Me.lbl所見.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl所見.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl所見.Location = New System.Drawing.Point(358, 0)
        Me.lbl所見.Name = "lbl所見"
        Me.lbl所見.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl所見.Size = New System.Drawing.Size(250, 36)
        Me.lbl所見.TabIndex = 4
        '
        'lbl継続
        '
        Me.lbl継続.BackColor = System.Drawing.Color.Transparent
        Me.lbl継続.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl継続.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl継続.Location = New System.Drawing.Point(607, 0)
        Me.lbl継続.Name = "lbl継続"
        Me.lbl継続.Size = New System.Drawing.Size(38, 36)
        Me.lbl継続.TabIndex = 5
        Me.lbl継続.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'My施設計画書_モニタリング_評価_行
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lbl継続)
        Me.Controls.Add(Me.lbl所見)
        Me.Controls.Add(Me.lbl達成度)
        Me.Controls.Add(Me.lbl家族満足度)
        Me.Controls.Add(Me.lbl本人満足度)
        Me.Controls.Add(Me.lbl評価日付)
        Me.Name = "My施設計画書_モニタリング_評価_行"
        Me.Size = New System.Drawing.Size(645, 38)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl評価日付 As System.Windows.Forms.Label
    Friend WithEvents lbl本人満足度 As System.Windows.Forms.Label
    Friend WithEvents lbl家族満足度 As System.Windows.Forms.Label
    Friend WithEvents lbl達成度 As System.Windows.Forms.Label
    Friend WithEvents lbl所見 As System.Windows.Forms.Label
    Friend WithEvents lbl継続 As System.Windows.Forms.Label

End Class
