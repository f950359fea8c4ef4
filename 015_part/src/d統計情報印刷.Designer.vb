<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d統計情報印刷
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
        Me.BtnShichoson = New System.Windows.Forms.Button()
        Me.BtnNenrei = New System.Windows.Forms.Button()
        Me.BtnZaisho = New System.Windows.Forms.Button()
        Me.BtnNyutaishoShukei = New System.Windows.Forms.Button()
        Me.BtnNyutaishoIchiran = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnShichoson
        '
        Me.BtnShichoson.Location = New System.Drawing.Point(12, 27)
        Me.BtnShichoson.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnShichoson.Name = "BtnShichoson"
        Me.BtnShichoson.Size = New System.Drawing.Size(260, 30)
        Me.BtnShichoson.TabIndex = 0
        Me.BtnShichoson.Text = "市町村別利用状況表（入所・ショートステイ）"
        Me.BtnShichoson.UseVisualStyleBackColor = True
        '
        'BtnNenrei
        '
        Me.BtnNenrei.Location = New System.Drawing.Point(12, 74)
        Me.BtnNenrei.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnNenrei.Name = "BtnNenrei"
        Me.BtnNenrei.Size = New System.Drawing.Size(260, 30)
        Me.BtnNenrei.TabIndex = 1
        Me.BtnNenrei.Text = "年齢階層別利用状況表（入所・ショートステイ）"
        Me.BtnNenrei.UseVisualStyleBackColor = True
        '
        'BtnZaisho
        '
        Me.BtnZaisho.Location = New System.Drawing.Point(12, 121)
        Me.BtnZaisho.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnZaisho.Name = "BtnZaisho"
        Me.BtnZaisho.Size = New System.Drawing.Size(260, 30)
        Me.BtnZaisho.TabIndex = 2
        Me.BtnZaisho.Text = "在所期間別利用状況表（入所）"
        Me.BtnZaisho.UseVisualStyleBackColor = True
        '
        'BtnNyutaishoShukei
        '
        Me.BtnNyutaishoShukei.Location = New System.Drawing.Point(12, 168)
        Me.BtnNyutaishoShukei.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnNyutaishoShukei.Name = "BtnNyutaishoShukei"
        Me.BtnNyutaishoShukei.Size = New System.Drawing.Size(260, 30)
        Me.BtnNyutaishoShukei.TabIndex = 3
        Me.BtnNyutaishoShukei.Text = "入退所者数集計表（入所）"
        Me.BtnNyutaishoShukei.UseVisualStyleBackColor = True
        '
        'BtnNyutaishoIchiran
        '
        Me.BtnNyutaishoIchiran.Location = New System.Drawing.Point(12, 215)
        Me.BtnNyutaishoIchiran.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnNyutaishoIchiran.Name = "BtnNyutaishoIchiran"
        Me.BtnNyutaishoIchiran.Size = New System.Drawing.Size(260, 30)
        Me.BtnNyutaishoIchiran.TabIndex = 4
        Me.BtnNyutaishoIchiran.Text = "入退所者一覧表（入所）"
        Me.BtnNyutaishoIchiran.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(155, 262)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(117, 30)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "キャンセル"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'd統計情報印刷
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(284, 313)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnNyutaishoIchiran)
        Me.Controls.Add(Me.BtnNyutaishoShukei)
        Me.Controls.Add(Me.BtnZaisho)
        Me.Controls.Add(Me.BtnNenrei)
        Me.Controls.Add(Me.BtnShichoson)
        Me.Text = "統計情報印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d統計情報印刷"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnShichoson As Button
    Friend WithEvents BtnNenrei As Button
    Friend WithEvents BtnZaisho As Button
    Friend WithEvents BtnNyutaishoShukei As Button
    Friend WithEvents BtnNyutaishoIchiran As Button
    Friend WithEvents BtnCancel As Button
End Class
