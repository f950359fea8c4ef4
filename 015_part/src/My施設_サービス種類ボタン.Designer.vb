<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設_サービス種類ボタン
    Inherits System.Windows.Forms.UserControl

    'UserControl は dispose を上書きしてコンポーネント一覧をクリーンアップします。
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
        Me.btn種類_51 = New MyButton()
        Me.btn種類_21 = New MyButton()
        Me.btn種類_99 = New MyButton()
        Me.SuspendLayout()
        '
        'btn種類_51
        '
        Me.btn種類_51._MyIs選択中ダブルクリック不可 = False
        Me.btn種類_51._MyIs選択状態 = False
        Me.btn種類_51._Myツールチップ = ""
        Me.btn種類_51._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_51._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_51._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_51._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_51._Myボタンタイプ = FCLib.en.ButtonType.四角ボタン
        Me.btn種類_51._My文字列 = "福祉施設"
        Me.btn種類_51._My文字列フォント = Nothing
        Me.btn種類_51._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn種類_51._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_51._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_51._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn種類_51._My無効_表面色 = System.Drawing.Color.White
        Me.btn種類_51._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn種類_51._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_51._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_51._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn種類_51._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_51._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_51._My選択中_文字色 = System.Drawing.Color.White
        Me.btn種類_51._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_51.Location = New System.Drawing.Point(58, 0)
        Me.btn種類_51.Name = "btn種類_51"
        Me.btn種類_51.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_51.TabIndex = 450
        '
        'btn種類_21
        '
        Me.btn種類_21._MyIs選択中ダブルクリック不可 = False
        Me.btn種類_21._MyIs選択状態 = False
        Me.btn種類_21._Myツールチップ = ""
        Me.btn種類_21._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_21._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_21._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_21._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_21._Myボタンタイプ = FCLib.en.ButtonType.四角ボタン
        Me.btn種類_21._My文字列 = "短期生活"
        Me.btn種類_21._My文字列フォント = Nothing
        Me.btn種類_21._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn種類_21._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_21._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_21._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn種類_21._My無効_表面色 = System.Drawing.Color.White
        Me.btn種類_21._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btn種類_21._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_21._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_21._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.btn種類_21._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_21._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_21._My選択中_文字色 = System.Drawing.Color.White
        Me.btn種類_21._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_21.Location = New System.Drawing.Point(0, 0)
        Me.btn種類_21.Name = "btn種類_21"
        Me.btn種類_21.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_21.TabIndex = 451
        '
        'btn種類_99
        '
        Me.btn種類_99._MyIs選択中ダブルクリック不可 = False
        Me.btn種類_99._MyIs選択状態 = False
        Me.btn種類_99._Myツールチップ = ""
        Me.btn種類_99._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_99._Myボタンタイプ = FCLib.en.ButtonType.四角ボタン
        Me.btn種類_99._My文字列 = "保険外"
        Me.btn種類_99._My文字列フォント = Nothing
        Me.btn種類_99._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn種類_99._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn種類_99._My無効_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn種類_99._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_99._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._My通常_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_99._My選択中_文字色 = System.Drawing.Color.White
        Me.btn種類_99._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_99.Location = New System.Drawing.Point(118, 0)
        Me.btn種類_99.Name = "btn種類_99"
        Me.btn種類_99.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_99.TabIndex = 452
        '
        'My施設_サービス種類ボタン
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.btn種類_99)
        Me.Controls.Add(Me.btn種類_21)
        Me.Controls.Add(Me.btn種類_51)
        Me.Name = "My施設_サービス種類ボタン"
        Me.Size = New System.Drawing.Size(174, 47)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn種類_51 As MyButton
    Friend WithEvents btn種類_21 As MyButton
    Friend WithEvents btn種類_99 As MyButton
End Class
