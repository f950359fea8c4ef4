<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dFTPによる月額利用型アクティベーション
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblVersion確認メッセージ = New System.Windows.Forms.Label()
        Me.My3Dパネル1 = New My3Dパネル()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblVersion確認メッセージ)
        Me.Panel1.Controls.Add(Me.My3Dパネル1)
        Me.Panel1.Location = New System.Drawing.Point(9, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(414, 85)
        Me.Panel1.TabIndex = 3
        '
        'lblVersion確認メッセージ
        '
        Me.lblVersion確認メッセージ.AutoSize = True
        Me.lblVersion確認メッセージ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVersion確認メッセージ.Location = New System.Drawing.Point(21, 34)
        Me.lblVersion確認メッセージ.Name = "lblVersion確認メッセージ"
        Me.lblVersion確認メッセージ.Size = New System.Drawing.Size(349, 13)
        Me.lblVersion確認メッセージ.TabIndex = 3
        Me.lblVersion確認メッセージ.Text = "アクティベーションの確認をしています。しばらくお待ちください..."
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = FCLib.en.PanelType.通常
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = FCLib.en.文字列表示位置.上_左
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.White
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.My3Dパネル1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.My3Dパネル1.Location = New System.Drawing.Point(0, 0)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(414, 85)
        Me.My3Dパネル1.TabIndex = 2
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'dFTPによる月額利用型アクティベーション
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(435, 114)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Text = "月額利用型アクティベーション確認中..."
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dFTPによる月額利用型アクティベーション"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblVersion確認メッセージ As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル1 As My3Dパネル
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
