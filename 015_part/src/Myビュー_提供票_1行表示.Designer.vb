<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myビュー_提供票_1行表示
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.base提供票 = New System.Windows.Forms.Panel()
        Me.pic回数1 = New System.Windows.Forms.PictureBox()
        Me.pic日付1 = New System.Windows.Forms.PictureBox()
        Me.pic単位数1 = New System.Windows.Forms.PictureBox()
        Me.pic見出し1 = New System.Windows.Forms.PictureBox()
        Me.scrl提供票 = New System.Windows.Forms.VScrollBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.スケジュールを削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.base提供票.SuspendLayout()
        CType(Me.pic回数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic日付1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic単位数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic見出し1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'base提供票
        '
        Me.base提供票.Controls.Add(Me.pic回数1)
        Me.base提供票.Controls.Add(Me.pic日付1)
        Me.base提供票.Controls.Add(Me.pic単位数1)
        Me.base提供票.Controls.Add(Me.pic見出し1)
        Me.base提供票.Controls.Add(Me.scrl提供票)
        Me.base提供票.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base提供票.Location = New System.Drawing.Point(0, 0)
        Me.base提供票.Name = "base提供票"
        Me.base提供票.Size = New System.Drawing.Size(930, 290)
        Me.base提供票.TabIndex = 0
        '
        'pic回数1
        '
        Me.pic回数1.Location = New System.Drawing.Point(884, 0)
        Me.pic回数1.Name = "pic回数1"
        Me.pic回数1.Size = New System.Drawing.Size(29, 19)
        Me.pic回数1.TabIndex = 4
        Me.pic回数1.TabStop = False
        '
        'pic日付1
        '
        Me.pic日付1.Location = New System.Drawing.Point(229, 0)
        Me.pic日付1.Name = "pic日付1"
        Me.pic日付1.Size = New System.Drawing.Size(656, 19)
        Me.pic日付1.TabIndex = 3
        Me.pic日付1.TabStop = False
        '
        'pic単位数1
        '
        Me.pic単位数1.Location = New System.Drawing.Point(181, 0)
        Me.pic単位数1.Name = "pic単位数1"
        Me.pic単位数1.Size = New System.Drawing.Size(48, 19)
        Me.pic単位数1.TabIndex = 2
        Me.pic単位数1.TabStop = False
        '
        'pic見出し1
        '
        Me.pic見出し1.Location = New System.Drawing.Point(0, 0)
        Me.pic見出し1.Name = "pic見出し1"
        Me.pic見出し1.Size = New System.Drawing.Size(183, 19)
        Me.pic見出し1.TabIndex = 1
        Me.pic見出し1.TabStop = False
        '
        'scrl提供票
        '
        Me.scrl提供票.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrl提供票.Location = New System.Drawing.Point(914, 0)
        Me.scrl提供票.Name = "scrl提供票"
        Me.scrl提供票.Size = New System.Drawing.Size(16, 290)
        Me.scrl提供票.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.スケジュールを削除ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(185, 26)
        '
        'スケジュールを削除ToolStripMenuItem
        '
        Me.スケジュールを削除ToolStripMenuItem.Name = "スケジュールを削除ToolStripMenuItem"
        Me.スケジュールを削除ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.スケジュールを削除ToolStripMenuItem.Text = "スケジュールを削除"
        '
        'Myビュー_提供票_1行表示
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.base提供票)
        Me.Name = "Myビュー_提供票_1行表示"
        Me.Size = New System.Drawing.Size(930, 290)
        Me.base提供票.ResumeLayout(False)
        CType(Me.pic回数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic日付1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic単位数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic見出し1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents base提供票 As Panel
    Friend WithEvents pic単位数1 As PictureBox
    Friend WithEvents pic見出し1 As PictureBox
    Friend WithEvents scrl提供票 As VScrollBar
    Friend WithEvents pic回数1 As PictureBox
    Friend WithEvents pic日付1 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents スケジュールを削除ToolStripMenuItem As ToolStripMenuItem
End Class
