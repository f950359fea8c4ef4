<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設利用管理_事業所日報_入退所パネル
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
        Me.TblHeaderパネル = New System.Windows.Forms.TableLayoutPanel()
        Me.LblH5 = New System.Windows.Forms.Label()
        Me.LblH4 = New System.Windows.Forms.Label()
        Me.LblH3 = New System.Windows.Forms.Label()
        Me.LblH2 = New System.Windows.Forms.Label()
        Me.LblH1 = New System.Windows.Forms.Label()
        Me.LblH6 = New System.Windows.Forms.Label()
        Me.TblDetailパネル = New System.Windows.Forms.TableLayoutPanel()
        Me.Lblタイトル = New System.Windows.Forms.Label()
        Me.TblHeaderパネル.SuspendLayout()
        Me.SuspendLayout()
        '
        'TblHeaderパネル
        '
        Me.TblHeaderパネル.AutoSize = True
        Me.TblHeaderパネル.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TblHeaderパネル.ColumnCount = 6
        Me.TblHeaderパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TblHeaderパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 196.0!))
        Me.TblHeaderパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TblHeaderパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TblHeaderパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TblHeaderパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 193.0!))
        Me.TblHeaderパネル.Controls.Add(Me.LblH5, 4, 0)
        Me.TblHeaderパネル.Controls.Add(Me.LblH4, 3, 0)
        Me.TblHeaderパネル.Controls.Add(Me.LblH3, 2, 0)
        Me.TblHeaderパネル.Controls.Add(Me.LblH2, 1, 0)
        Me.TblHeaderパネル.Controls.Add(Me.LblH1, 0, 0)
        Me.TblHeaderパネル.Controls.Add(Me.LblH6, 5, 0)
        Me.TblHeaderパネル.Location = New System.Drawing.Point(0, 21)
        Me.TblHeaderパネル.Name = "TblHeaderパネル"
        Me.TblHeaderパネル.RowCount = 1
        Me.TblHeaderパネル.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TblHeaderパネル.Size = New System.Drawing.Size(816, 22)
        Me.TblHeaderパネル.TabIndex = 0
        '
        'LblH5
        '
        Me.LblH5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblH5.AutoSize = True
        Me.LblH5.Location = New System.Drawing.Point(544, 1)
        Me.LblH5.Name = "LblH5"
        Me.LblH5.Size = New System.Drawing.Size(74, 20)
        Me.LblH5.TabIndex = 4
        Me.LblH5.Text = "部屋"
        Me.LblH5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4
        '
        Me.LblH4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblH4.AutoSize = True
        Me.LblH4.Location = New System.Drawing.Point(463, 1)
        Me.LblH4.Name = "LblH4"
        Me.LblH4.Size = New System.Drawing.Size(74, 20)
        Me.LblH4.TabIndex = 3
        Me.LblH4.Text = "方法"
        Me.LblH4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3
        '
        Me.LblH3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblH3.AutoSize = True
        Me.LblH3.Location = New System.Drawing.Point(382, 1)
        Me.LblH3.Name = "LblH3"
        Me.LblH3.Size = New System.Drawing.Size(74, 20)
        Me.LblH3.TabIndex = 2
        Me.LblH3.Text = "時間"
        Me.LblH3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2
        '
        Me.LblH2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblH2.AutoSize = True
        Me.LblH2.Location = New System.Drawing.Point(185, 1)
        Me.LblH2.Name = "LblH2"
        Me.LblH2.Size = New System.Drawing.Size(190, 20)
        Me.LblH2.TabIndex = 1
        Me.LblH2.Text = "入居前居場所"
        Me.LblH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1
        '
        Me.LblH1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblH1.AutoSize = True
        Me.LblH1.Location = New System.Drawing.Point(4, 1)
        Me.LblH1.Name = "LblH1"
        Me.LblH1.Size = New System.Drawing.Size(174, 20)
        Me.LblH1.TabIndex = 0
        Me.LblH1.Text = "氏名"
        Me.LblH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH6
        '
        Me.LblH6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblH6.AutoSize = True
        Me.LblH6.Location = New System.Drawing.Point(625, 1)
        Me.LblH6.Name = "LblH6"
        Me.LblH6.Size = New System.Drawing.Size(187, 20)
        Me.LblH6.TabIndex = 5
        Me.LblH6.Text = "備考"
        Me.LblH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TblDetailパネル
        '
        Me.TblDetailパネル.AutoSize = True
        Me.TblDetailパネル.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TblDetailパネル.ColumnCount = 7
        Me.TblDetailパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TblDetailパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TblDetailパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TblDetailパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TblDetailパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TblDetailパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TblDetailパネル.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 192.0!))
        Me.TblDetailパネル.Location = New System.Drawing.Point(0, 42)
        Me.TblDetailパネル.Name = "TblDetailパネル"
        Me.TblDetailパネル.RowCount = 1
        Me.TblDetailパネル.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TblDetailパネル.Size = New System.Drawing.Size(815, 30)
        Me.TblDetailパネル.TabIndex = 1
        Me.TblDetailパネル.TabStop = True
        '
        'Lblタイトル
        '
        Me.Lblタイトル.AutoSize = True
        Me.Lblタイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Lblタイトル.Location = New System.Drawing.Point(4, 5)
        Me.Lblタイトル.Name = "Lblタイトル"
        Me.Lblタイトル.Size = New System.Drawing.Size(52, 12)
        Me.Lblタイトル.TabIndex = 0
        Me.Lblタイトル.Text = "■タイトル"
        '
        'My施設利用管理_事業所日報_入退所パネル
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.Controls.Add(Me.Lblタイトル)
        Me.Controls.Add(Me.TblDetailパネル)
        Me.Controls.Add(Me.TblHeaderパネル)
        Me.Name = "My施設利用管理_事業所日報_入退所パネル"
        Me.Size = New System.Drawing.Size(825, 75)
        Me.TblHeaderパネル.ResumeLayout(False)
        Me.TblHeaderパネル.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TblHeaderパネル As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblH6 As System.Windows.Forms.Label
    Friend WithEvents LblH5 As System.Windows.Forms.Label
    Friend WithEvents LblH4 As System.Windows.Forms.Label
    Friend WithEvents LblH3 As System.Windows.Forms.Label
    Friend WithEvents LblH1 As System.Windows.Forms.Label
    Friend WithEvents LblH2 As System.Windows.Forms.Label
    Friend WithEvents TblDetailパネル As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lblタイトル As System.Windows.Forms.Label

End Class
