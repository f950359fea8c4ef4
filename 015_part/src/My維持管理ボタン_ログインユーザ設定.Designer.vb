<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My維持管理ボタン_ログインユーザ設定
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
        Me.Bitmapボタン = New 施設版.MyTabButton()
        Me.SuspendLayout()
        '
        'Bitmapボタン
        '
        Me.Bitmapボタン._MyIs選択済みのためクリック無視 = False
        Me.Bitmapボタン._MyIs選択状態 = False
        Me.Bitmapボタン._MyToolTip = ""
        Me.Bitmapボタン.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bitmapボタン.Location = New System.Drawing.Point(0, 0)
        Me.Bitmapボタン.Name = "Bitmapボタン"
        Me.Bitmapボタン.Size = New System.Drawing.Size(184, 22)
        Me.Bitmapボタン.TabIndex = 7
        Me.Bitmapボタン.Tag = "TOP"
        '
        'My維持管理ボタン_ログインユーザ設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Bitmapボタン)
        Me.Name = "My維持管理ボタン_ログインユーザ設定"
        Me.Size = New System.Drawing.Size(184, 22)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bitmapボタン As 施設版.MyTabButton

End Class
