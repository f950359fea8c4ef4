<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My詳細行_R4_8_総合計画書2_行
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
        Me.TransTextbox1 = New 施設版.TransTextbox()
        Me.TransTextbox2 = New 施設版.TransTextbox()
        Me.TransTextbox3 = New 施設版.TransTextbox()
        Me.TransTextbox4 = New 施設版.TransTextbox()
        Me.TransTextbox5 = New 施設版.TransTextbox()
        Me.TransTextbox6 = New 施設版.TransTextbox()
        Me.SuspendLayout()
        '
        'TransTextbox1
        '
        Me.TransTextbox1._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox1._MyText = ""
        Me.TransTextbox1._ReadOnly = False
        Me.TransTextbox1.Location = New System.Drawing.Point(0, 0)
        Me.TransTextbox1.MaxLength = 32767
        Me.TransTextbox1.Name = "TransTextbox1"
        Me.TransTextbox1.Size = New System.Drawing.Size(128, 48)
        Me.TransTextbox1.TabIndex = 283
        Me.TransTextbox1.Tag = "課題ニード,varchar"
        Me.TransTextbox1.入力行数 = 2
        Me.TransTextbox1.行数 = 3
        '
        'TransTextbox2
        '
        Me.TransTextbox2._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox2._MyText = ""
        Me.TransTextbox2._ReadOnly = False
        Me.TransTextbox2.Location = New System.Drawing.Point(127, 0)
        Me.TransTextbox2.MaxLength = 32767
        Me.TransTextbox2.Name = "TransTextbox2"
        Me.TransTextbox2.Size = New System.Drawing.Size(190, 48)
        Me.TransTextbox2.TabIndex = 284
        Me.TransTextbox2.Tag = "ケア目標短期,varchar"
        Me.TransTextbox2.入力行数 = 2
        Me.TransTextbox2.行数 = 3
        '
        'TransTextbox3
        '
        Me.TransTextbox3._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox3._MyText = ""
        Me.TransTextbox3._ReadOnly = False
        Me.TransTextbox3.Location = New System.Drawing.Point(316, 0)
        Me.TransTextbox3.MaxLength = 32767
        Me.TransTextbox3.Name = "TransTextbox3"
        Me.TransTextbox3.Size = New System.Drawing.Size(127, 48)
        Me.TransTextbox3.TabIndex = 285
        Me.TransTextbox3.Tag = "ケア項目,varchar"
        Me.TransTextbox3.入力行数 = 2
        Me.TransTextbox3.行数 = 3
        '
        'TransTextbox4
        '
        Me.TransTextbox4._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox4._MyText = ""
        Me.TransTextbox4._ReadOnly = False
        Me.TransTextbox4.Location = New System.Drawing.Point(441, 0)
        Me.TransTextbox4.MaxLength = 32767
        Me.TransTextbox4.Name = "TransTextbox4"
        Me.TransTextbox4.Size = New System.Drawing.Size(248, 48)
        Me.TransTextbox4.TabIndex = 286
        Me.TransTextbox4.Tag = "ケア内容,varchar"
        Me.TransTextbox4.入力行数 = 2
        Me.TransTextbox4.行数 = 3
        '
        'TransTextbox5
        '
        Me.TransTextbox5._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox5._MyText = ""
        Me.TransTextbox5._ReadOnly = False
        Me.TransTextbox5.Location = New System.Drawing.Point(687, 0)
        Me.TransTextbox5.MaxLength = 32767
        Me.TransTextbox5.Name = "TransTextbox5"
        Me.TransTextbox5.Size = New System.Drawing.Size(127, 48)
        Me.TransTextbox5.TabIndex = 287
        Me.TransTextbox5.Tag = "担当,varchar"
        Me.TransTextbox5.入力行数 = 2
        Me.TransTextbox5.行数 = 3
        '
        'TransTextbox6
        '
        Me.TransTextbox6._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox6._MyText = ""
        Me.TransTextbox6._ReadOnly = False
        Me.TransTextbox6.Location = New System.Drawing.Point(813, 0)
        Me.TransTextbox6.MaxLength = 32767
        Me.TransTextbox6.Name = "TransTextbox6"
        Me.TransTextbox6.Size = New System.Drawing.Size(190, 48)
        Me.TransTextbox6.TabIndex = 288
        Me.TransTextbox6.Tag = "評価,varchar"
        Me.TransTextbox6.入力行数 = 2
        Me.TransTextbox6.行数 = 3
        '
        'My詳細行_R4_8_総合計画書2_行
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.TransTextbox6)
        Me.Controls.Add(Me.TransTextbox5)
        Me.Controls.Add(Me.TransTextbox4)
        Me.Controls.Add(Me.TransTextbox3)
        Me.Controls.Add(Me.TransTextbox2)
        Me.Controls.Add(Me.TransTextbox1)
        Me.Name = "My詳細行_R4_8_総合計画書2_行"
        Me.Size = New System.Drawing.Size(1004, 49)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TransTextbox1 As 施設版.TransTextbox
    Friend WithEvents TransTextbox2 As 施設版.TransTextbox
    Friend WithEvents TransTextbox3 As 施設版.TransTextbox
    Friend WithEvents TransTextbox4 As 施設版.TransTextbox
    Friend WithEvents TransTextbox5 As 施設版.TransTextbox
    Friend WithEvents TransTextbox6 As 施設版.TransTextbox

End Class
