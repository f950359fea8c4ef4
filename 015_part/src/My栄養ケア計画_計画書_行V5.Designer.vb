<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My栄養ケア計画_計画書_行V5
    Inherits My詳細行_基本

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows コンポーネント デザイナーで必要です。
    'Windows コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ttb居宅_計画書2_期間 = New TransTextbox()
        Me.ttb居宅_計画書2_頻度 = New TransTextbox()
        Me.ttb居宅_計画書2_短期目標 = New TransTextbox()
        Me.ttb居宅_計画書2_課題 = New TransTextbox()
        Me.ttb居宅_計画書2_サービス事業所 = New TransTextbox()
        Me.SuspendLayout()
        '
        'ttb居宅_計画書2_期間
        '
        Me.ttb居宅_計画書2_期間._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_期間._hasMaxHeight = False
        Me.ttb居宅_計画書2_期間._MyText = ""
        Me.ttb居宅_計画書2_期間._ReadOnly = False
        Me.ttb居宅_計画書2_期間.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_期間.Location = New System.Drawing.Point(588, 0)
        Me.ttb居宅_計画書2_期間.Margin = New System.Windows.Forms.Padding(0)
        Me.ttb居宅_計画書2_期間.MaxLength = 0
        Me.ttb居宅_計画書2_期間.Name = "ttb居宅_計画書2_期間"
        Me.ttb居宅_計画書2_期間.Size = New System.Drawing.Size(46, 36)
        Me.ttb居宅_計画書2_期間.TabIndex = 10
        Me.ttb居宅_計画書2_期間.Tag = "期間,varchar"
        Me.ttb居宅_計画書2_期間.入力行数 = 2
        Me.ttb居宅_計画書2_期間.行数 = 2
        '
        'ttb居宅_計画書2_頻度
        '
        Me.ttb居宅_計画書2_頻度._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_頻度._hasMaxHeight = False
        Me.ttb居宅_計画書2_頻度._MyText = ""
        Me.ttb居宅_計画書2_頻度._ReadOnly = False
        Me.ttb居宅_計画書2_頻度.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_頻度.Location = New System.Drawing.Point(543, 0)
        Me.ttb居宅_計画書2_頻度.Margin = New System.Windows.Forms.Padding(0)
        Me.ttb居宅_計画書2_頻度.MaxLength = 0
        Me.ttb居宅_計画書2_頻度.Name = "ttb居宅_計画書2_頻度"
        Me.ttb居宅_計画書2_頻度.Size = New System.Drawing.Size(46, 36)
        Me.ttb居宅_計画書2_頻度.TabIndex = 9
        Me.ttb居宅_計画書2_頻度.Tag = "頻度,varchar"
        Me.ttb居宅_計画書2_頻度.入力行数 = 2
        Me.ttb居宅_計画書2_頻度.行数 = 2
        '
        'ttb居宅_計画書2_短期目標
        '
        Me.ttb居宅_計画書2_短期目標._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_短期目標._hasMaxHeight = False
        Me.ttb居宅_計画書2_短期目標._MyText = ""
        Me.ttb居宅_計画書2_短期目標._ReadOnly = False
        Me.ttb居宅_計画書2_短期目標.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_短期目標.Location = New System.Drawing.Point(105, 0)
        Me.ttb居宅_計画書2_短期目標.Margin = New System.Windows.Forms.Padding(0)
        Me.ttb居宅_計画書2_短期目標.MaxLength = 0
        Me.ttb居宅_計画書2_短期目標.Name = "ttb居宅_計画書2_短期目標"
        Me.ttb居宅_計画書2_短期目標.Size = New System.Drawing.Size(346, 36)
        Me.ttb居宅_計画書2_短期目標.TabIndex = 4
        Me.ttb居宅_計画書2_短期目標.Tag = "栄養ケアの具体的内容,varchar"
        Me.ttb居宅_計画書2_短期目標.入力行数 = 2
        Me.ttb居宅_計画書2_短期目標.行数 = 2
        '
        'ttb居宅_計画書2_課題
        '
        Me.ttb居宅_計画書2_課題._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_課題._hasMaxHeight = False
        Me.ttb居宅_計画書2_課題._MyText = ""
        Me.ttb居宅_計画書2_課題._ReadOnly = False
        Me.ttb居宅_計画書2_課題.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_課題.Location = New System.Drawing.Point(0, 0)
        Me.ttb居宅_計画書2_課題.Margin = New System.Windows.Forms.Padding(0)
        Me.ttb居宅_計画書2_課題.MaxLength = 0
        Me.ttb居宅_計画書2_課題.Name = "ttb居宅_計画書2_課題"
        Me.ttb居宅_計画書2_課題.Size = New System.Drawing.Size(106, 36)
        Me.ttb居宅_計画書2_課題.TabIndex = 1
        Me.ttb居宅_計画書2_課題.Tag = "短期目標と期間,varchar"
        Me.ttb居宅_計画書2_課題.入力行数 = 2
        Me.ttb居宅_計画書2_課題.行数 = 2
        '
        'ttb居宅_計画書2_サービス事業所
        '
        Me.ttb居宅_計画書2_サービス事業所._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_サービス事業所._hasMaxHeight = False
        Me.ttb居宅_計画書2_サービス事業所._MyText = ""
        Me.ttb居宅_計画書2_サービス事業所._ReadOnly = False
        Me.ttb居宅_計画書2_サービス事業所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_サービス事業所.Location = New System.Drawing.Point(450, 0)
        Me.ttb居宅_計画書2_サービス事業所.Margin = New System.Windows.Forms.Padding(0)
        Me.ttb居宅_計画書2_サービス事業所.MaxLength = 0
        Me.ttb居宅_計画書2_サービス事業所.Name = "ttb居宅_計画書2_サービス事業所"
        Me.ttb居宅_計画書2_サービス事業所.Size = New System.Drawing.Size(94, 36)
        Me.ttb居宅_計画書2_サービス事業所.TabIndex = 8
        Me.ttb居宅_計画書2_サービス事業所.Tag = "担当者,varchar"
        Me.ttb居宅_計画書2_サービス事業所.入力行数 = 2
        Me.ttb居宅_計画書2_サービス事業所.行数 = 2
        '
        'My栄養ケア計画_計画書_行V5
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.Controls.Add(Me.ttb居宅_計画書2_期間)
        Me.Controls.Add(Me.ttb居宅_計画書2_頻度)
        Me.Controls.Add(Me.ttb居宅_計画書2_サービス事業所)
        Me.Controls.Add(Me.ttb居宅_計画書2_短期目標)
        Me.Controls.Add(Me.ttb居宅_計画書2_課題)
        Me.Name = "My栄養ケア計画_計画書_行V5"
        Me.Size = New System.Drawing.Size(634, 36)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ttb居宅_計画書2_課題 As TransTextbox
    Friend WithEvents ttb居宅_計画書2_短期目標 As TransTextbox
    Friend WithEvents ttb居宅_計画書2_頻度 As TransTextbox
    Friend WithEvents ttb居宅_計画書2_期間 As TransTextbox
    Friend WithEvents ttb居宅_計画書2_サービス事業所 As TransTextbox
End Class
