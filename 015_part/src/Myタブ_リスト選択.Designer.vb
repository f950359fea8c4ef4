<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myタブ_リスト選択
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
        Me.MyImageボタン1 = New MyImageボタン()
        Me.SuspendLayout()
        '
        'MyImageボタン1
        '
        Me.MyImageボタン1._MyIs選択状態 = False
        Me.MyImageボタン1._MyToolTip = Nothing
        Me.MyImageボタン1._Myイメージ_クリック = Global.施設版.My.Resources.Resources.SIDEボタン_0選択リスト_クリック
        Me.MyImageボタン1._Myイメージ_フォーカス = Global.施設版.My.Resources.Resources.SIDEボタン_0選択リスト_MO
        Me.MyImageボタン1._Myイメージ_無効 = Global.施設版.My.Resources.Resources.SIDEボタン_0選択リスト_通常
        Me.MyImageボタン1._Myイメージ_通常 = Global.施設版.My.Resources.Resources.SIDEボタン_0選択リスト_通常
        Me.MyImageボタン1._Myイメージ_選択 = Global.施設版.My.Resources.Resources.SIDEボタン_0選択リスト_選択
        Me.MyImageボタン1._Myボタンタイプ = FCLib.en.ButtonType.通常
        Me.MyImageボタン1._Myボタン現在状態 = FCLib.en.ボタン_表示状態.通常
        Me.MyImageボタン1._My文字列 = Nothing
        Me.MyImageボタン1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyImageボタン1.Location = New System.Drawing.Point(0, 0)
        Me.MyImageボタン1.Name = "MyImageボタン1"
        Me.MyImageボタン1.Size = New System.Drawing.Size(23, 78)
        Me.MyImageボタン1.TabIndex = 0
        '
        'Myタブ_リスト選択
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.MyImageボタン1)
        Me.Name = "Myタブ_リスト選択"
        Me.Size = New System.Drawing.Size(23, 78)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyImageボタン1 As MyImageボタン
End Class
