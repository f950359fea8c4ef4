<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyGyo_R4_同居家族
    Inherits System.Windows.Forms.UserControl

    'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.btn削除 = New MyButton()
        Me.hist続柄 = New MyHistoryCombo()
        Me.txt年齢 = New System.Windows.Forms.TextBox()
        Me.txt氏名 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btn削除
        '
        Me.btn削除._MyIs選択状態 = False
        Me.btn削除._Myツールチップ = ""
        Me.btn削除._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn削除._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn削除._Myボタンタイプ = FCLib.en.ButtonType.Normal
        Me.btn削除._My文字列 = "×"
        Me.btn削除._My文字列フォント = Nothing
        Me.btn削除._My文字表示位置 = FCLib.en.文字列表示位置.中央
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
        Me.btn削除.Location = New System.Drawing.Point(295, 4)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(20, 20)
        Me.btn削除.TabIndex = 43
        '
        'hist続柄
        '
        Me.hist続柄._MyMax漢字文字数 = 8
        Me.hist続柄._Myかな漢字モード = True
        Me.hist続柄._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist続柄._Myツールチップ = Nothing
        Me.hist続柄._Myデータ取得または設定 = ""
        Me.hist続柄._Myヒストリ項目名 = "続柄"
        Me.hist続柄.BackColor = System.Drawing.Color.White
        Me.hist続柄.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist続柄.Location = New System.Drawing.Point(170, 4)
        Me.hist続柄.Name = "hist続柄"
        Me.hist続柄.Size = New System.Drawing.Size(121, 20)
        Me.hist続柄.TabIndex = 35
        Me.hist続柄.Tag = ""
        '
        'txt年齢
        '
        Me.txt年齢.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年齢.Location = New System.Drawing.Point(142, 4)
        Me.txt年齢.MaxLength = 3
        Me.txt年齢.Name = "txt年齢"
        Me.txt年齢.Size = New System.Drawing.Size(26, 19)
        Me.txt年齢.TabIndex = 44
        '
        'txt氏名
        '
        Me.txt氏名.Location = New System.Drawing.Point(3, 4)
        Me.txt氏名.MaxLength = 11
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Size = New System.Drawing.Size(136, 19)
        Me.txt氏名.TabIndex = 45
        '
        'MyGyo_R4_同居家族
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txt氏名)
        Me.Controls.Add(Me.txt年齢)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.hist続柄)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "MyGyo_R4_同居家族"
        Me.Size = New System.Drawing.Size(323, 28)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn削除 As MyButton
    Friend WithEvents hist続柄 As MyHistoryCombo
    Friend WithEvents txt年齢 As TextBox
    Friend WithEvents txt氏名 As TextBox
End Class
