<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_バイタル_記入リスト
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dlg印刷_バイタル_記入リスト))
        Me.Grp出力対象フロア = New System.Windows.Forms.GroupBox()
        Me.cmb対象フロア = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.MyDate1 = New 施設版.MyDate()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MyComboButton1 = New 施設版.MyComboButton()
        Me.MyHistoryCombo2 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo3 = New 施設版.MyHistoryCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rb通所 = New System.Windows.Forms.RadioButton()
        Me.rb入所ショート = New System.Windows.Forms.RadioButton()
        Me.Grpサービス = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Grp出力対象フロア.SuspendLayout()
        Me.Grpサービス.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grp出力対象フロア
        '
        Me.Grp出力対象フロア.Controls.Add(Me.cmb対象フロア)
        Me.Grp出力対象フロア.Location = New System.Drawing.Point(45, 108)
        Me.Grp出力対象フロア.Name = "Grp出力対象フロア"
        Me.Grp出力対象フロア.Size = New System.Drawing.Size(157, 63)
        Me.Grp出力対象フロア.TabIndex = 14
        Me.Grp出力対象フロア.TabStop = False
        Me.Grp出力対象フロア.Text = "出力対象フロア"
        '
        'cmb対象フロア
        '
        Me.cmb対象フロア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb対象フロア.DropDownHeight = 92
        Me.cmb対象フロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象フロア.DropDownWidth = 114
        Me.cmb対象フロア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象フロア.FormattingEnabled = True
        Me.cmb対象フロア.IntegralHeight = False
        Me.cmb対象フロア.Location = New System.Drawing.Point(23, 28)
        Me.cmb対象フロア.Name = "cmb対象フロア"
        Me.cmb対象フロア.Size = New System.Drawing.Size(114, 20)
        Me.cmb対象フロア.TabIndex = 340
        Me.cmb対象フロア.Tag = ""
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(389, 260)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(256, 260)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(128, 23)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(62, 61)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 17
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(45, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 63)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "記録日"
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
        Me.MyComboButton1.Location = New System.Drawing.Point(0, 0)
        Me.MyComboButton1.Name = "MyComboButton1"
        Me.MyComboButton1.SelectedIndex = -1
        Me.MyComboButton1.SelectedItem = Nothing
        Me.MyComboButton1.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton1.TabIndex = 0
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 20
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "バイタル記入リスト承認欄"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(204, 205)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(101, 20)
        Me.MyHistoryCombo2.TabIndex = 600
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 20
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "バイタル記入リスト承認欄"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(62, 205)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(100, 19)
        Me.MyHistoryCombo1.TabIndex = 599
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 20
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "バイタル記入リスト承認欄"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(352, 205)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(100, 19)
        Me.MyHistoryCombo3.TabIndex = 601
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 602
        Me.Label1.Text = "承認欄1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(217, 181)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 603
        Me.Label2.Text = "承認欄2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(363, 181)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 604
        Me.Label3.Text = "承認欄3"
        '
        'rb通所
        '
        Me.rb通所.AutoSize = True
        Me.rb通所.Location = New System.Drawing.Point(116, 19)
        Me.rb通所.Name = "rb通所"
        Me.rb通所.Size = New System.Drawing.Size(47, 16)
        Me.rb通所.TabIndex = 1
        Me.rb通所.TabStop = True
        Me.rb通所.Text = "通所"
        Me.rb通所.UseVisualStyleBackColor = True
        '
        'rb入所ショート
        '
        Me.rb入所ショート.AutoSize = True
        Me.rb入所ショート.Location = New System.Drawing.Point(13, 19)
        Me.rb入所ショート.Name = "rb入所ショート"
        Me.rb入所ショート.Size = New System.Drawing.Size(87, 16)
        Me.rb入所ショート.TabIndex = 0
        Me.rb入所ショート.TabStop = True
        Me.rb入所ショート.Text = "入所・ショート"
        Me.rb入所ショート.UseVisualStyleBackColor = True
        '
        'Grpサービス
        '
        Me.Grpサービス.Controls.Add(Me.rb通所)
        Me.Grpサービス.Controls.Add(Me.rb入所ショート)
        Me.Grpサービス.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grpサービス.Location = New System.Drawing.Point(256, 40)
        Me.Grpサービス.Name = "Grpサービス"
        Me.Grpサービス.Size = New System.Drawing.Size(181, 56)
        Me.Grpサービス.TabIndex = 611
        Me.Grpサービス.TabStop = False
        Me.Grpサービス.Text = "サービス"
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
        'Dlg印刷_バイタル_記入リスト
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(533, 305)
        Me.Controls.Add(Me.Grpサービス)
        Me.Controls.Add(Me.MyDate1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MyHistoryCombo3)
        Me.Controls.Add(Me.MyHistoryCombo1)
        Me.Controls.Add(Me.MyHistoryCombo2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Grp出力対象フロア)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_バイタル_記入リスト"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バイタル 記入リスト 印刷"
        Me.Grp出力対象フロア.ResumeLayout(False)
        Me.Grpサービス.ResumeLayout(False)
        Me.Grpサービス.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grp出力対象フロア As System.Windows.Forms.GroupBox
    Friend WithEvents cmb対象フロア As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents MyDate1 As 施設版.MyDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyComboButton1 As 施設版.MyComboButton
    Friend WithEvents MyHistoryCombo1 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As 施設版.MyHistoryCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo2 As 施設版.MyHistoryCombo
    Friend WithEvents rb通所 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入所ショート As System.Windows.Forms.RadioButton
    Friend WithEvents Grpサービス As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
End Class
