<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My日常業務_報告連絡PageButton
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn報告連絡 = New 施設版.MyButton()
        Me.btn苦情処理 = New 施設版.MyButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn報告連絡)
        Me.GroupBox1.Controls.Add(Me.btn苦情処理)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(620, 42)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        '
        'btn報告連絡
        '
        Me.btn報告連絡._MyIs選択状態 = False
        Me.btn報告連絡._Myツールチップ = ""
        Me.btn報告連絡._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn報告連絡._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn報告連絡._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn報告連絡._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn報告連絡._Myボタンタイプ = FCLib.en.ButtonType.横長ボタン
        Me.btn報告連絡._My文字列 = "報告連絡"
        Me.btn報告連絡._My文字列フォント = Nothing
        Me.btn報告連絡._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn報告連絡._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn報告連絡._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn報告連絡._My無効_文字色 = System.Drawing.Color.White
        Me.btn報告連絡._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn報告連絡._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn報告連絡._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn報告連絡._My通常_文字色 = System.Drawing.Color.Black
        Me.btn報告連絡._My通常_表面色 = System.Drawing.Color.White
        Me.btn報告連絡._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn報告連絡._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn報告連絡._My選択中_文字色 = System.Drawing.Color.White
        Me.btn報告連絡._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn報告連絡.Location = New System.Drawing.Point(6, 11)
        Me.btn報告連絡.Name = "btn報告連絡"
        Me.btn報告連絡.Size = New System.Drawing.Size(120, 21)
        Me.btn報告連絡.TabIndex = 0
        Me.btn報告連絡.Tag = ""
        '
        'btn苦情処理
        '
        Me.btn苦情処理._MyIs選択状態 = False
        Me.btn苦情処理._Myツールチップ = ""
        Me.btn苦情処理._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn苦情処理._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn苦情処理._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn苦情処理._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn苦情処理._Myボタンタイプ = FCLib.en.ButtonType.横長ボタン
        Me.btn苦情処理._My文字列 = "苦情処理"
        Me.btn苦情処理._My文字列フォント = Nothing
        Me.btn苦情処理._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn苦情処理._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn苦情処理._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn苦情処理._My無効_文字色 = System.Drawing.Color.White
        Me.btn苦情処理._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn苦情処理._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn苦情処理._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn苦情処理._My通常_文字色 = System.Drawing.Color.Black
        Me.btn苦情処理._My通常_表面色 = System.Drawing.Color.White
        Me.btn苦情処理._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn苦情処理._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn苦情処理._My選択中_文字色 = System.Drawing.Color.White
        Me.btn苦情処理._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn苦情処理.Location = New System.Drawing.Point(132, 11)
        Me.btn苦情処理.Name = "btn苦情処理"
        Me.btn苦情処理.Size = New System.Drawing.Size(120, 21)
        Me.btn苦情処理.TabIndex = 2
        Me.btn苦情処理.Tag = "2"
        '
        'My日常業務_報告連絡PageButton
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My日常業務_報告連絡PageButton"
        Me.Size = New System.Drawing.Size(620, 42)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn報告連絡 As 施設版.MyButton
    Friend WithEvents btn苦情処理 As 施設版.MyButton

End Class
