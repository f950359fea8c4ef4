<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyGyo_R4_病歴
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
        Me.btn削除 = New 施設版.MyButton()
        Me.txt治療状況 = New 施設版.TransTextbox()
        Me.hist病名 = New 施設版.MyHistoryCombo()
        Me.hist医療機関 = New 施設版.MyHistoryCombo()
        Me.txt発症時日時 = New 施設版.TransTextbox()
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
        Me.btn削除._Myボタンタイプ = FCLib.en.ButtonType.クリア
        Me.btn削除._My文字列 = "×"
        Me.btn削除._My文字列フォント = Nothing
        Me.btn削除._My文字表示位置 = FCLib.en.文字列表示位置.中央左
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
        Me.btn削除.Location = New System.Drawing.Point(670, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(20, 20)
        Me.btn削除.TabIndex = 43
        '
        'txt治療状況
        '
        Me.txt治療状況._BackColor = System.Drawing.SystemColors.Window
        Me.txt治療状況._MyText = ""
        Me.txt治療状況._ReadOnly = False
        Me.txt治療状況.Location = New System.Drawing.Point(282, 3)
        Me.txt治療状況.MaxLength = 32767
        Me.txt治療状況.Name = "txt治療状況"
        Me.txt治療状況.Size = New System.Drawing.Size(181, 24)
        Me.txt治療状況.TabIndex = 42
        Me.txt治療状況.Tag = ""
        Me.txt治療状況.入力行数 = 2
        Me.txt治療状況.行数 = 1
        '
        'hist病名
        '
        Me.hist病名._MyMax漢字文字数 = 15
        Me.hist病名._Myかな漢字モード = True
        Me.hist病名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist病名._Myツールチップ = Nothing
        Me.hist病名._Myデータ取得または設定 = ""
        Me.hist病名._Myヒストリ項目名 = "病名"
        Me.hist病名.BackColor = System.Drawing.Color.White
        Me.hist病名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist病名.Location = New System.Drawing.Point(80, 3)
        Me.hist病名.Name = "hist病名"
        Me.hist病名.Size = New System.Drawing.Size(202, 20)
        Me.hist病名.TabIndex = 5
        Me.hist病名.Tag = ""
        '
        'hist医療機関
        '
        Me.hist医療機関._MyMax漢字文字数 = 15
        Me.hist医療機関._Myかな漢字モード = True
        Me.hist医療機関._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist医療機関._Myツールチップ = Nothing
        Me.hist医療機関._Myデータ取得または設定 = ""
        Me.hist医療機関._Myヒストリ項目名 = "医療機関"
        Me.hist医療機関.BackColor = System.Drawing.Color.White
        Me.hist医療機関.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist医療機関.Location = New System.Drawing.Point(463, 3)
        Me.hist医療機関.Name = "hist医療機関"
        Me.hist医療機関.Size = New System.Drawing.Size(204, 20)
        Me.hist医療機関.TabIndex = 35
        Me.hist医療機関.Tag = ""
        '
        'txt発症時日時
        '
        Me.txt発症時日時._BackColor = System.Drawing.SystemColors.Window
        Me.txt発症時日時._MyText = ""
        Me.txt発症時日時._ReadOnly = False
        Me.txt発症時日時.Location = New System.Drawing.Point(2, 3)
        Me.txt発症時日時.MaxLength = 32767
        Me.txt発症時日時.Name = "txt発症時日時"
        Me.txt発症時日時.Size = New System.Drawing.Size(79, 24)
        Me.txt発症時日時.TabIndex = 50
        Me.txt発症時日時.Tag = "現病名_発症時期治療状況1,varchar,100"
        Me.txt発症時日時.入力行数 = 2
        Me.txt発症時日時.行数 = 1
        '
        'MyGyo_R4_病歴
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txt発症時日時)
        Me.Controls.Add(Me.txt治療状況)
        Me.Controls.Add(Me.hist病名)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.hist医療機関)
        Me.Name = "MyGyo_R4_病歴"
        Me.Size = New System.Drawing.Size(696, 31)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt治療状況 As 施設版.TransTextbox
    Friend WithEvents hist病名 As 施設版.MyHistoryCombo
    Friend WithEvents hist医療機関 As 施設版.MyHistoryCombo
    Friend WithEvents btn削除 As 施設版.MyButton
    Friend WithEvents txt発症時日時 As 施設版.TransTextbox

End Class
