<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_バイタル_管理表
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.終了年月日 = New MyDate()
        Me.開始年月日 = New MyDate()
        Me.MyComboButton1 = New MyComboButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(246, 103)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(91, 23)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(140, 103)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(91, 23)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.終了年月日)
        Me.GroupBox1.Controls.Add(Me.開始年月日)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 63)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "出力対象期間"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(150, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "～"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(13, 19)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(87, 16)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "入所・ショート"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        '終了年月日
        '
        Me.終了年月日._MyIsReadOnly = False
        Me.終了年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.終了年月日._MyIsボタン表示 = True
        Me.終了年月日._My日付 = New Date(CType(0, Long))
        Me.終了年月日.BackColor = System.Drawing.Color.White
        Me.終了年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.終了年月日.Location = New System.Drawing.Point(173, 28)
        Me.終了年月日.Name = "終了年月日"
        Me.終了年月日.Size = New System.Drawing.Size(126, 19)
        Me.終了年月日.TabIndex = 22
        '
        '開始年月日
        '
        Me.開始年月日._MyIsReadOnly = False
        Me.開始年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.開始年月日._MyIsボタン表示 = True
        Me.開始年月日._My日付 = New Date(CType(0, Long))
        Me.開始年月日.BackColor = System.Drawing.Color.White
        Me.開始年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.開始年月日.Location = New System.Drawing.Point(18, 28)
        Me.開始年月日.Name = "開始年月日"
        Me.開始年月日.Size = New System.Drawing.Size(126, 19)
        Me.開始年月日.TabIndex = 17
        '
        'MyComboButton1
        '
        Me.MyComboButton1._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton1._MyIs非選択状態なし = False
        Me.MyComboButton1._MyTag = ""
        Me.MyComboButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton1._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton1._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton1._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton1._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton1._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton1._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton1._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton1._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton1._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton1._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton1._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton1._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton1._My非選択時_文字列 = ""
        Me.MyComboButton1._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton1.Is直接値入力あり = False
        Me.MyComboButton1.Items = Nothing
        Me.MyComboButton1.Location = New System.Drawing.Point(0, 0)
        Me.MyComboButton1.Name = "MyComboButton1"
        Me.MyComboButton1.SelectedIndex = -1
        Me.MyComboButton1.SelectedItem = Nothing
        Me.MyComboButton1.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton1.TabIndex = 0
        Me.MyComboButton1.直接値入力_単位 = Nothing
        '
        'Dlg印刷_バイタル_管理表
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(355, 145)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_バイタル_管理表"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バイタル管理表 印刷"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents 開始年月日 As Global.施設版.MyDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyComboButton1 As Global.施設版.MyComboButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents 終了年月日 As Global.施設版.MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
