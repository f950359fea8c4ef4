<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My栄養ケア計画_計画書_パネルV5
    Inherits My詳細行パネル_基本


    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBase = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBase
        '
        Me.PanelBase.AutoSize = True
        Me.PanelBase.Controls.Add(Me.Panel1)
        Me.PanelBase.Location = New System.Drawing.Point(0, 0)
        Me.PanelBase.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBase.Name = "PanelBase"
        Me.PanelBase.Size = New System.Drawing.Size(634, 40)
        Me.PanelBase.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 36)
        Me.Panel1.TabIndex = 0
        '
        'My栄養ケア計画_計画書_パネルV5
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.PanelBase)
        Me.Name = "My栄養ケア計画_計画書_パネルV5"
        Me.Size = New System.Drawing.Size(634, 40)
        Me.PanelBase.ResumeLayout(False)
        Me.PanelBase.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBase As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel


End Class
