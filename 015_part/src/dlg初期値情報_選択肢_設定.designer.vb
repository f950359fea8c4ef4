<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg初期値情報_選択肢_設定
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
        Me.pnl画面 = New System.Windows.Forms.Panel()
        Me.lbBunrui = New System.Windows.Forms.DataGridView()
        Me.btn下 = New System.Windows.Forms.Button()
        Me.btn上 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn編集 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.txtBunrui = New System.Windows.Forms.TextBox()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.pnl画面.SuspendLayout()
        CType(Me.lbBunrui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl画面
        '
        Me.pnl画面.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl画面.Controls.Add(Me.lbBunrui)
        Me.pnl画面.Controls.Add(Me.btn下)
        Me.pnl画面.Controls.Add(Me.btn上)
        Me.pnl画面.Controls.Add(Me.btn削除)
        Me.pnl画面.Controls.Add(Me.btn編集)
        Me.pnl画面.Controls.Add(Me.btn新規)
        Me.pnl画面.Controls.Add(Me.txtBunrui)
        Me.pnl画面.Location = New System.Drawing.Point(13, 13)
        Me.pnl画面.Name = "pnl画面"
        Me.pnl画面.Size = New System.Drawing.Size(600, 390)
        Me.pnl画面.TabIndex = 0
        '
        'lbBunrui
        '
        Me.lbBunrui.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lbBunrui.Location = New System.Drawing.Point(51, 108)
        Me.lbBunrui.Name = "lbBunrui"
        Me.lbBunrui.RowTemplate.Height = 21
        Me.lbBunrui.Size = New System.Drawing.Size(350, 260)
        Me.lbBunrui.TabIndex = 9
        Me.lbBunrui.TabStop = False
        '
        'btn下
        '
        Me.btn下.Location = New System.Drawing.Point(430, 140)
        Me.btn下.Name = "btn下"
        Me.btn下.Size = New System.Drawing.Size(75, 23)
        Me.btn下.TabIndex = 8
        Me.btn下.Text = "下へ"
        Me.btn下.UseVisualStyleBackColor = True
        '
        'btn上
        '
        Me.btn上.Location = New System.Drawing.Point(430, 110)
        Me.btn上.Name = "btn上"
        Me.btn上.Size = New System.Drawing.Size(75, 23)
        Me.btn上.TabIndex = 7
        Me.btn上.Text = "上へ"
        Me.btn上.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(430, 330)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(75, 23)
        Me.btn削除.TabIndex = 5
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn編集
        '
        Me.btn編集.Location = New System.Drawing.Point(430, 60)
        Me.btn編集.Name = "btn編集"
        Me.btn編集.Size = New System.Drawing.Size(75, 23)
        Me.btn編集.TabIndex = 4
        Me.btn編集.Text = "上書"
        Me.btn編集.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(430, 30)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(75, 23)
        Me.btn新規.TabIndex = 3
        Me.btn新規.Text = "登録"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'txtBunrui
        '
        Me.txtBunrui.Location = New System.Drawing.Point(51, 42)
        Me.txtBunrui.Name = "txtBunrui"
        Me.txtBunrui.Size = New System.Drawing.Size(280, 19)
        Me.txtBunrui.TabIndex = 2
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(390, 420)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(75, 23)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Location = New System.Drawing.Point(490, 420)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(75, 23)
        Me.btnキャンセル.TabIndex = 2
        Me.btnキャンセル.Text = "キャンセル"
        Me.btnキャンセル.UseVisualStyleBackColor = True
        '
        'dlg初期値情報_選択肢_設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(634, 471)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnキャンセル)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.pnl画面)
        Me.Text = "設定"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg初期値情報_選択肢_設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.pnl画面.ResumeLayout(False)
        Me.pnl画面.PerformLayout()
        CType(Me.lbBunrui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl画面 As System.Windows.Forms.Panel
    Friend WithEvents txtBunrui As System.Windows.Forms.TextBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn編集 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn下 As System.Windows.Forms.Button
    Friend WithEvents btn上 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents lbBunrui As DataGridView
End Class
