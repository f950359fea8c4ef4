<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d施設利用管理_送迎情報_同行者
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
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btn全削除 = New System.Windows.Forms.Button()
        Me.lst同行者 = New System.Windows.Forms.ListBox()
        Me.lblNoItem = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn削除.Location = New System.Drawing.Point(236, 117)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 19)
        Me.btn削除.TabIndex = 1
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(236, 197)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 19)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btn全削除
        '
        Me.btn全削除.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn全削除.Location = New System.Drawing.Point(236, 147)
        Me.btn全削除.Name = "btn全削除"
        Me.btn全削除.Size = New System.Drawing.Size(74, 19)
        Me.btn全削除.TabIndex = 2
        Me.btn全削除.Text = "全削除"
        Me.btn全削除.UseVisualStyleBackColor = True
        '
        'lst同行者
        '
        Me.lst同行者.FormattingEnabled = True
        Me.lst同行者.ItemHeight = 12
        Me.lst同行者.Location = New System.Drawing.Point(19, 19)
        Me.lst同行者.Name = "lst同行者"
        Me.lst同行者.Size = New System.Drawing.Size(206, 148)
        Me.lst同行者.TabIndex = 0
        '
        'lblNoItem
        '
        Me.lblNoItem.BackColor = System.Drawing.SystemColors.Window
        Me.lblNoItem.ForeColor = System.Drawing.Color.Red
        Me.lblNoItem.Location = New System.Drawing.Point(23, 21)
        Me.lblNoItem.Name = "lblNoItem"
        Me.lblNoItem.Size = New System.Drawing.Size(197, 19)
        Me.lblNoItem.TabIndex = 4
        Me.lblNoItem.Text = "（職員情報リストから指定してください）"
        Me.lblNoItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNoItem.Visible = False
        '
        'd施設利用管理_送迎情報_同行者
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(331, 234)
        Me.Controls.Add(Me.lblNoItem)
        Me.Controls.Add(Me.lst同行者)
        Me.Controls.Add(Me.btn全削除)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btn削除)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d施設利用管理_送迎情報_同行者"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "同行者設定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btn全削除 As System.Windows.Forms.Button
    Friend WithEvents lst同行者 As System.Windows.Forms.ListBox
    Friend WithEvents lblNoItem As System.Windows.Forms.Label
End Class
