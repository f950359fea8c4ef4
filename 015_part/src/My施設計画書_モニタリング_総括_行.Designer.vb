<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設計画書_モニタリング_総括_行
    Inherits 施設版.My詳細行_基本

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
        Me.chk印刷対象 = New System.Windows.Forms.CheckBox()
        Me.lbl印刷 = New System.Windows.Forms.Label()
        Me.lbl継続 = New System.Windows.Forms.Label()
        Me.lbl所見 = New System.Windows.Forms.Label()
        Me.lbl達成度 = New System.Windows.Forms.Label()
        Me.lbl家族満足度 = New System.Windows.Forms.Label()
        Me.lbl本人満足度 = New System.Windows.Forms.Label()
        Me.lbl評価日付 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chk印刷対象
        '
        Me.chk印刷対象.AutoSize = True
        Me.chk印刷対象.BackColor = System.Drawing.Color.Transparent
        Me.chk印刷対象.Location = New System.Drawing.Point(5, 0)
        Me.chk印刷対象.Name = "chk印刷対象"
        Me.chk印刷対象.Size = New System.Drawing.Size(15, 14)
        Me.chk印刷対象.TabIndex = 7
        Me.chk印刷対象.UseVisualStyleBackColor = False
        '
        'lbl印刷
        '
        Me.lbl印刷.BackColor = System.Drawing.Color.Transparent
        Me.lbl印刷.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl印刷.Location = New System.Drawing.Point(0, 0)
        Me.lbl印刷.Name = "lbl印刷"
        Me.lbl印刷.Size = New System.Drawing.Size(53, 36)
        Me.lbl印刷.TabIndex = 6
        Me.lbl印刷.Text = "   印刷する"
        Me.lbl印刷.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl継続
        '
        Me.lbl継続.BackColor = System.Drawing.Color.Transparent
        Me.lbl継続.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl継続.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl継続.Location = New System.Drawing.Point(610, 0)
        Me.lbl継続.Name = "lbl継続"
        Me.lbl継続.Size = New System.Drawing.Size(34, 36)
        Me.lbl継続.TabIndex = 5
        Me.lbl継続.Text = "壹貳"
        Me.lbl継続.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl所見
        '
        Me.lbl所見.BackColor = System.Drawing.Color.Transparent
        Me.lbl所見.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl所見.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl所見.Location = New System.Drawing.Point(364, 0)
        Me.lbl所見.Name = "lbl所見"
        Me.lbl所見.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl所見.Size = New System.Drawing.Size(247, 36)
        Me.lbl所見.TabIndex = 4
        Me.lbl所見.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇"
        '
        'lbl達成度
        '
        Me.lbl達成度.BackColor = System.Drawing.Color.Transparent
        Me.lbl達成度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl達成度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl達成度.Location = New System.Drawing.Point(298, 0)
        Me.lbl達成度.Name = "lbl達成度"
        Me.lbl達成度.Size = New System.Drawing.Size(67, 36)
        Me.lbl達成度.TabIndex = 3
        Me.lbl達成度.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl家族満足度
        '
        Me.lbl家族満足度.BackColor = System.Drawing.Color.Transparent
        Me.lbl家族満足度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl家族満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl家族満足度.Location = New System.Drawing.Point(232, 0)
        Me.lbl家族満足度.Name = "lbl家族満足度"
        Me.lbl家族満足度.Size = New System.Drawing.Size(67, 36)
        Me.lbl家族満足度.TabIndex = 2
        Me.lbl家族満足度.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl本人満足度
        '
        Me.lbl本人満足度.BackColor = System.Drawing.Color.Transparent
        Me.lbl本人満足度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl本人満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本人満足度.Location = New System.Drawing.Point(166, 0)
        Me.lbl本人満足度.Name = "lbl本人満足度"
        Me.lbl本人満足度.Size = New System.Drawing.Size(67, 36)
        Me.lbl本人満足度.TabIndex = 1
        Me.lbl本人満足度.Text = "壹貳參肆伍"
        Me.lbl本人満足度.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl評価日付
        '
        Me.lbl評価日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl評価日付.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl評価日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl評価日付.Location = New System.Drawing.Point(52, 0)
        Me.lbl評価日付.Name = "lbl評価日付"
        Me.lbl評価日付.Size = New System.Drawing.Size(115, 36)
        Me.lbl評価日付.TabIndex = 0
        Me.lbl評価日付.Text = "壹貳參肆伍陸漆捌玖"
        Me.lbl評価日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'My施設計画書_モニタリング_総括_行
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.chk印刷対象)
        Me.Controls.Add(Me.lbl印刷)
        Me.Controls.Add(Me.lbl継続)
        Me.Controls.Add(Me.lbl所見)
        Me.Controls.Add(Me.lbl達成度)
        Me.Controls.Add(Me.lbl家族満足度)
        Me.Controls.Add(Me.lbl本人満足度)
        Me.Controls.Add(Me.lbl評価日付)
        Me.Name = "My施設計画書_モニタリング_総括_行"
        Me.Size = New System.Drawing.Size(644, 38)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl評価日付 As System.Windows.Forms.Label
    Friend WithEvents lbl本人満足度 As System.Windows.Forms.Label
    Friend WithEvents lbl家族満足度 As System.Windows.Forms.Label
    Friend WithEvents lbl達成度 As System.Windows.Forms.Label
    Friend WithEvents lbl所見 As System.Windows.Forms.Label
    Friend WithEvents lbl継続 As System.Windows.Forms.Label
    Friend WithEvents lbl印刷 As System.Windows.Forms.Label
    Friend WithEvents chk印刷対象 As System.Windows.Forms.CheckBox
End Class
