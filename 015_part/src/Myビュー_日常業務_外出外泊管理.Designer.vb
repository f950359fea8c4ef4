<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Myビュー_日常業務_外出外泊管理
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.picゲージ = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pic時間軸 = New System.Windows.Forms.PictureBox()
        Me.picスケジュール1 = New System.Windows.Forms.PictureBox()
        Me.pic見出し1 = New System.Windows.Forms.PictureBox()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        CType(Me.picゲージ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pic時間軸, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picスケジュール1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic見出し1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picゲージ
        '
        Me.picゲージ.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.picゲージ.Location = New System.Drawing.Point(0, 0)
        Me.picゲージ.Name = "picゲージ"
        Me.picゲージ.Size = New System.Drawing.Size(700, 19)
        Me.picゲージ.TabIndex = 2
        Me.picゲージ.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pic時間軸)
        Me.Panel1.Controls.Add(Me.picスケジュール1)
        Me.Panel1.Controls.Add(Me.pic見出し1)
        Me.Panel1.Controls.Add(Me.VScrollBar1)
        Me.Panel1.Location = New System.Drawing.Point(0, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(697, 401)
        Me.Panel1.TabIndex = 3
        '
        'pic時間軸
        '
        Me.pic時間軸.Location = New System.Drawing.Point(486, 8)
        Me.pic時間軸.Name = "pic時間軸"
        Me.pic時間軸.Size = New System.Drawing.Size(3, 459)
        Me.pic時間軸.TabIndex = 13
        Me.pic時間軸.TabStop = False
        Me.pic時間軸.Visible = False
        '
        'picスケジュール1
        '
        Me.picスケジュール1.Location = New System.Drawing.Point(94, 2)
        Me.picスケジュール1.Name = "picスケジュール1"
        Me.picスケジュール1.Size = New System.Drawing.Size(582, 396)
        Me.picスケジュール1.TabIndex = 12
        Me.picスケジュール1.TabStop = False
        '
        'pic見出し1
        '
        Me.pic見出し1.Location = New System.Drawing.Point(1, 2)
        Me.pic見出し1.Name = "pic見出し1"
        Me.pic見出し1.Size = New System.Drawing.Size(89, 396)
        Me.pic見出し1.TabIndex = 11
        Me.pic見出し1.TabStop = False
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(679, 2)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(18, 396)
        Me.VScrollBar1.TabIndex = 10
        '
        'Myビュー_日常業務デイ_施設系
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.picゲージ)
        Me.Name = "Myビュー_日常業務デイ_施設系"
        Me.Size = New System.Drawing.Size(700, 417)
        CType(Me.picゲージ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pic時間軸, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picスケジュール1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic見出し1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents picゲージ As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pic時間軸 As System.Windows.Forms.PictureBox
    Friend WithEvents picスケジュール1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic見出し1 As System.Windows.Forms.PictureBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar

End Class
