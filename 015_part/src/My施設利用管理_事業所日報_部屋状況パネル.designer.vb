<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設利用管理_事業所日報_部屋状況パネル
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
        Me.PicItem = New System.Windows.Forms.PictureBox()
        CType(Me.PicItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicItem
        '
        Me.PicItem.Location = New System.Drawing.Point(0, 0)
        Me.PicItem.Margin = New System.Windows.Forms.Padding(0)
        Me.PicItem.Name = "PicItem"
        Me.PicItem.Size = New System.Drawing.Size(731, 44)
        Me.PicItem.TabIndex = 2
        Me.PicItem.TabStop = False
        '
        'My施設利用管理_事業所日報_部屋状況パネル
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.Controls.Add(Me.PicItem)
        Me.Name = "My施設利用管理_事業所日報_部屋状況パネル"
        Me.Size = New System.Drawing.Size(731, 44)
        CType(Me.PicItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicItem As System.Windows.Forms.PictureBox

End Class
