<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My栄養ケア計画PageButtonV5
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn栄養ケア計画 = New MyButton()
        Me.btn栄養スクリーニング = New MyButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn栄養ケア計画)
        Me.GroupBox1.Controls.Add(Me.btn栄養スクリーニング)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(593, 42)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        '
        'btn栄養ケア計画
        '
        Me.btn栄養ケア計画._MyIs選択状態 = False
        Me.btn栄養ケア計画._Myツールチップ = ""
        Me.btn栄養ケア計画._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn栄養ケア計画._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn栄養ケア計画._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn栄養ケア計画._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn栄養ケア計画._Myボタンタイプ = FCLib.en.ButtonType.ダイアログタブ
        Me.btn栄養ケア計画._My文字列 = "栄養ケア計画書"
        Me.btn栄養ケア計画._My文字列フォント = Nothing
        Me.btn栄養ケア計画._My文字表示位置 = FCLib.en.文字列表示位置.LeftBottom
        Me.btn栄養ケア計画._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn栄養ケア計画._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn栄養ケア計画._My無効_文字色 = System.Drawing.Color.White
        Me.btn栄養ケア計画._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn栄養ケア計画._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn栄養ケア計画._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn栄養ケア計画._My通常_文字色 = System.Drawing.Color.Black
        Me.btn栄養ケア計画._My通常_表面色 = System.Drawing.Color.White
        Me.btn栄養ケア計画._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn栄養ケア計画._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn栄養ケア計画._My選択中_文字色 = System.Drawing.Color.White
        Me.btn栄養ケア計画._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn栄養ケア計画.Location = New System.Drawing.Point(299, 15)
        Me.btn栄養ケア計画.Name = "btn栄養ケア計画"
        Me.btn栄養ケア計画.Size = New System.Drawing.Size(287, 21)
        Me.btn栄養ケア計画.TabIndex = 2
        Me.btn栄養ケア計画.Tag = "2"
        '
        'btn栄養スクリーニング
        '
        Me.btn栄養スクリーニング._MyIs選択状態 = False
        Me.btn栄養スクリーニング._Myツールチップ = ""
        Me.btn栄養スクリーニング._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn栄養スクリーニング._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn栄養スクリーニング._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn栄養スクリーニング._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn栄養スクリーニング._Myボタンタイプ = FCLib.en.ButtonType.ダイアログタブ
        Me.btn栄養スクリーニング._My文字列 = "スクリーニング・アセスメント・モニタリング"
        Me.btn栄養スクリーニング._My文字列フォント = Nothing
        Me.btn栄養スクリーニング._My文字表示位置 = FCLib.en.文字列表示位置.LeftBottom
        Me.btn栄養スクリーニング._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn栄養スクリーニング._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn栄養スクリーニング._My無効_文字色 = System.Drawing.Color.White
        Me.btn栄養スクリーニング._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn栄養スクリーニング._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn栄養スクリーニング._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn栄養スクリーニング._My通常_文字色 = System.Drawing.Color.Black
        Me.btn栄養スクリーニング._My通常_表面色 = System.Drawing.Color.White
        Me.btn栄養スクリーニング._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn栄養スクリーニング._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn栄養スクリーニング._My選択中_文字色 = System.Drawing.Color.White
        Me.btn栄養スクリーニング._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn栄養スクリーニング.Location = New System.Drawing.Point(6, 15)
        Me.btn栄養スクリーニング.Name = "btn栄養スクリーニング"
        Me.btn栄養スクリーニング.Size = New System.Drawing.Size(287, 21)
        Me.btn栄養スクリーニング.TabIndex = 0
        Me.btn栄養スクリーニング.Tag = "1"
        '
        'My栄養ケア計画PageButtonV5
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My栄養ケア計画PageButtonV5"
        Me.Size = New System.Drawing.Size(593, 42)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btn栄養スクリーニング As MyButton
    Friend WithEvents btn栄養ケア計画 As MyButton
End Class
