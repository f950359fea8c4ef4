<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyGyo_R4_添付ファイル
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
        Me.chk確認 = New System.Windows.Forms.CheckBox()
        Me.chk受領 = New System.Windows.Forms.CheckBox()
        Me.chk提出依頼 = New System.Windows.Forms.CheckBox()
        Me.chk不要 = New System.Windows.Forms.CheckBox()
        Me.hist書類名 = New 施設版.MyHistoryCombo()
        Me.btn削除 = New 施設版.MyButton()
        Me.MyFiles1 = New 施設版.MyFiles()
        Me.SuspendLayout()
        '
        'chk確認
        '
        Me.chk確認.AutoSize = True
        Me.chk確認.Location = New System.Drawing.Point(627, 7)
        Me.chk確認.Name = "chk確認"
        Me.chk確認.Size = New System.Drawing.Size(15, 14)
        Me.chk確認.TabIndex = 58
        Me.chk確認.UseVisualStyleBackColor = True
        '
        'chk受領
        '
        Me.chk受領.AutoSize = True
        Me.chk受領.Location = New System.Drawing.Point(566, 7)
        Me.chk受領.Name = "chk受領"
        Me.chk受領.Size = New System.Drawing.Size(15, 14)
        Me.chk受領.TabIndex = 57
        Me.chk受領.UseVisualStyleBackColor = True
        '
        'chk提出依頼
        '
        Me.chk提出依頼.AutoSize = True
        Me.chk提出依頼.Location = New System.Drawing.Point(505, 7)
        Me.chk提出依頼.Name = "chk提出依頼"
        Me.chk提出依頼.Size = New System.Drawing.Size(15, 14)
        Me.chk提出依頼.TabIndex = 56
        Me.chk提出依頼.UseVisualStyleBackColor = True
        '
        'chk不要
        '
        Me.chk不要.AutoSize = True
        Me.chk不要.Location = New System.Drawing.Point(444, 7)
        Me.chk不要.Name = "chk不要"
        Me.chk不要.Size = New System.Drawing.Size(15, 14)
        Me.chk不要.TabIndex = 55
        Me.chk不要.UseVisualStyleBackColor = True
        '
        'hist書類名
        '
        Me.hist書類名._MyMax漢字文字数 = 12
        Me.hist書類名._Myかな漢字モード = True
        Me.hist書類名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist書類名._Myツールチップ = Nothing
        Me.hist書類名._Myデータ取得または設定 = ""
        Me.hist書類名._Myヒストリ項目名 = "R4_書類名"
        Me.hist書類名.BackColor = System.Drawing.Color.White
        Me.hist書類名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist書類名.Location = New System.Drawing.Point(3, 4)
        Me.hist書類名.Name = "hist書類名"
        Me.hist書類名.Size = New System.Drawing.Size(175, 20)
        Me.hist書類名.TabIndex = 47
        '
        'btn削除
        '
        Me.btn削除._MyIs選択状態 = False
        Me.btn削除._Myツールチップ = ""
        Me.btn削除._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn削除._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn削除._Myボタンタイプ = FCLib.en.ButtonType.タブ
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
        Me.btn削除.Location = New System.Drawing.Point(671, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(20, 20)
        Me.btn削除.TabIndex = 45
        '
        'MyFiles1
        '
        Me.MyFiles1._IsDisabled = False
        Me.MyFiles1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MyFiles1.Location = New System.Drawing.Point(184, 2)
        Me.MyFiles1.Name = "MyFiles1"
        Me.MyFiles1.Size = New System.Drawing.Size(243, 24)
        Me.MyFiles1.TabIndex = 0
        '
        'MyGyo_R4_添付ファイル
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chk確認)
        Me.Controls.Add(Me.chk受領)
        Me.Controls.Add(Me.chk提出依頼)
        Me.Controls.Add(Me.chk不要)
        Me.Controls.Add(Me.hist書類名)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.MyFiles1)
        Me.Name = "MyGyo_R4_添付ファイル"
        Me.Size = New System.Drawing.Size(696, 29)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents MyFiles1 As MyFiles
	Friend WithEvents btn削除 As MyButton
	Friend WithEvents hist書類名 As MyHistoryCombo
	Friend WithEvents chk確認 As System.Windows.Forms.CheckBox
	Friend WithEvents chk受領 As System.Windows.Forms.CheckBox
	Friend WithEvents chk提出依頼 As System.Windows.Forms.CheckBox
	Friend WithEvents chk不要 As System.Windows.Forms.CheckBox

End Class
