<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgプランの新規作成
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCopyMsg = New System.Windows.Forms.Label()
        Me.chk夜間基本 = New System.Windows.Forms.CheckBox()
        Me.chk福祉用具 = New System.Windows.Forms.CheckBox()
        Me.chk週間 = New System.Windows.Forms.CheckBox()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnキャンセル, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(134, 140)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(210, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(7, 3)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 22)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCopyMsg)
        Me.GroupBox1.Controls.Add(Me.chk夜間基本)
        Me.GroupBox1.Controls.Add(Me.chk福祉用具)
        Me.GroupBox1.Controls.Add(Me.chk週間)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 117)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "前月からの複写オプション"
        '
        'lblCopyMsg
        '
        Me.lblCopyMsg.AutoSize = True
        Me.lblCopyMsg.Location = New System.Drawing.Point(16, 94)
        Me.lblCopyMsg.Name = "lblCopyMsg"
        Me.lblCopyMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblCopyMsg.TabIndex = 3
        '
        'chk夜間基本
        '
        Me.chk夜間基本.AutoSize = True
        Me.chk夜間基本.Location = New System.Drawing.Point(17, 68)
        Me.chk夜間基本.Name = "chk夜間基本"
        Me.chk夜間基本.Size = New System.Drawing.Size(216, 16)
        Me.chk夜間基本.TabIndex = 2
        Me.chk夜間基本.Text = "夜間対応型訪問介護の基本を引き継ぐ"
        Me.chk夜間基本.UseVisualStyleBackColor = True
        '
        'chk福祉用具
        '
        Me.chk福祉用具.AutoSize = True
        Me.chk福祉用具.Location = New System.Drawing.Point(17, 46)
        Me.chk福祉用具.Name = "chk福祉用具"
        Me.chk福祉用具.Size = New System.Drawing.Size(146, 16)
        Me.chk福祉用具.TabIndex = 1
        Me.chk福祉用具.Text = "福祉用具貸与を引き継ぐ"
        Me.chk福祉用具.UseVisualStyleBackColor = True
        '
        'chk週間
        '
        Me.chk週間.AutoSize = True
        Me.chk週間.Location = New System.Drawing.Point(17, 24)
        Me.chk週間.Name = "chk週間"
        Me.chk週間.Size = New System.Drawing.Size(156, 16)
        Me.chk週間.TabIndex = 0
        Me.chk週間.Text = "週間スケジュールを複写する"
        Me.chk週間.UseVisualStyleBackColor = True
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnキャンセル.Location = New System.Drawing.Point(118, 3)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(89, 21)
        Me.btnキャンセル.TabIndex = 1
        Me.btnキャンセル.Text = "キャンセル"
        '
        'dlgプランの新規作成
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(356, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Text = "当月のスケジュールを作成します..."
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgプランの新規作成"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk福祉用具 As System.Windows.Forms.CheckBox
    Friend WithEvents chk週間 As System.Windows.Forms.CheckBox
    Friend WithEvents chk夜間基本 As System.Windows.Forms.CheckBox
    Friend WithEvents lblCopyMsg As System.Windows.Forms.Label
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button

End Class
