<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyGyo_R4_判定会議_出席者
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
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn削除 = New 施設版.MyButton()
        Me.SuspendLayout()
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(150, 9)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(143, 20)
        Me.ComboBox2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn削除
        '
        Me.btn削除._MyIs選択状態 = False
        Me.btn削除._Myツールチップ = ""
        Me.btn削除._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn削除._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn削除._Myボタンタイプ = FCLib.en.ButtonType.Ethernet
        Me.btn削除._My文字列 = "×"
        Me.btn削除._My文字列フォント = Nothing
        Me.btn削除._My文字表示位置 = FCLib.en.文字列表示位置.センター
        Me.btn削除._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn削除._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn削除._My無効_表面色 = System.Drawing.Color.White
        Me.btn削除._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn削除._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My通常_文字色 = System.Drawing.Color.Black
        Me.btn削除._My通常_表面色 = System.Drawing.Color.White
        Me.btn削除._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn削除._My選択中_文字色 = System.Drawing.Color.White
        Me.btn削除._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn削除.Location = New System.Drawing.Point(304, 9)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(20, 20)
        Me.btn削除.TabIndex = 44
        '
        'MyGyo_R4_判定会議_出席者
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "MyGyo_R4_判定会議_出席者"
        Me.Size = New System.Drawing.Size(336, 38)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btn削除 As MyButton
End Class
