<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_食事_水分摂取量_記入リスト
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
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rb食事ごと = New System.Windows.Forms.RadioButton()
        Me.rb一日ごと = New System.Windows.Forms.RadioButton()
        Me.Grp出力対象フロア = New System.Windows.Forms.GroupBox()
        Me.cmb対象フロア = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo3 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.MyHistoryCombo2 = New 施設版.MyHistoryCombo()
        Me.Grpサービス = New System.Windows.Forms.GroupBox()
        Me.rb通所 = New System.Windows.Forms.RadioButton()
        Me.rb入所ショート = New System.Windows.Forms.RadioButton()
        Me.date記録年月日 = New 施設版.MyDate()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Grp食事選択 = New System.Windows.Forms.GroupBox()
        Me.chk夕食 = New System.Windows.Forms.CheckBox()
        Me.chkpmおやつ = New System.Windows.Forms.CheckBox()
        Me.chk昼食 = New System.Windows.Forms.CheckBox()
        Me.chkamおやつ = New System.Windows.Forms.CheckBox()
        Me.chk朝食 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7.SuspendLayout()
        Me.Grp出力対象フロア.SuspendLayout()
        Me.Grpサービス.SuspendLayout()
        Me.Grp食事選択.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rb食事ごと)
        Me.GroupBox7.Controls.Add(Me.rb一日ごと)
        Me.GroupBox7.Location = New System.Drawing.Point(45, 59)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(101, 107)
        Me.GroupBox7.TabIndex = 13
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "出力単位"
        '
        'rb食事ごと
        '
        Me.rb食事ごと.AutoSize = True
        Me.rb食事ごと.Location = New System.Drawing.Point(15, 64)
        Me.rb食事ごと.Name = "rb食事ごと"
        Me.rb食事ごと.Size = New System.Drawing.Size(64, 16)
        Me.rb食事ごと.TabIndex = 1
        Me.rb食事ごと.Text = "食事ごと"
        Me.rb食事ごと.UseVisualStyleBackColor = True
        '
        'rb一日ごと
        '
        Me.rb一日ごと.AutoSize = True
        Me.rb一日ごと.Checked = True
        Me.rb一日ごと.Location = New System.Drawing.Point(15, 21)
        Me.rb一日ごと.Name = "rb一日ごと"
        Me.rb一日ごと.Size = New System.Drawing.Size(60, 16)
        Me.rb一日ごと.TabIndex = 0
        Me.rb一日ごと.TabStop = True
        Me.rb一日ごと.Text = "１日ごと"
        Me.rb一日ごと.UseVisualStyleBackColor = True
        '
        'Grp出力対象フロア
        '
        Me.Grp出力対象フロア.Controls.Add(Me.cmb対象フロア)
        Me.Grp出力対象フロア.Location = New System.Drawing.Point(188, 123)
        Me.Grp出力対象フロア.Name = "Grp出力対象フロア"
        Me.Grp出力対象フロア.Size = New System.Drawing.Size(143, 43)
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
        Me.cmb対象フロア.Location = New System.Drawing.Point(15, 17)
        Me.cmb対象フロア.Name = "cmb対象フロア"
        Me.cmb対象フロア.Size = New System.Drawing.Size(114, 20)
        Me.cmb対象フロア.TabIndex = 340
        Me.cmb対象フロア.Tag = ""
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(375, 306)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(242, 306)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(128, 23)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(347, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 610
        Me.Label3.Text = "承認欄3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(201, 239)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 609
        Me.Label2.Text = "承認欄2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(58, 239)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 608
        Me.Label1.Text = "承認欄1"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 20
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "食事記入リスト承認欄"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(336, 263)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(100, 19)
        Me.MyHistoryCombo3.TabIndex = 607
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 20
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "食事記入リスト承認欄"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(46, 263)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(100, 19)
        Me.MyHistoryCombo1.TabIndex = 605
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 20
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "食事記入リスト承認欄"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(188, 263)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(101, 20)
        Me.MyHistoryCombo2.TabIndex = 606
        '
        'Grpサービス
        '
        Me.Grpサービス.Controls.Add(Me.rb通所)
        Me.Grpサービス.Controls.Add(Me.rb入所ショート)
        Me.Grpサービス.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grpサービス.Location = New System.Drawing.Point(189, 61)
        Me.Grpサービス.Name = "Grpサービス"
        Me.Grpサービス.Size = New System.Drawing.Size(181, 56)
        Me.Grpサービス.TabIndex = 611
        Me.Grpサービス.TabStop = False
        Me.Grpサービス.Text = "サービス"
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
        'date記録年月日
        '
        Me.date記録年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date記録年月日._MyIsボタン表示 = True
        Me.date記録年月日._My日付 = New Date(CType(0, Long))
        Me.date記録年月日.BackColor = System.Drawing.Color.White
        Me.date記録年月日.Location = New System.Drawing.Point(86, 19)
        Me.date記録年月日.Name = "date記録年月日"
        Me.date記録年月日.Size = New System.Drawing.Size(125, 19)
        Me.date記録年月日.TabIndex = 613
        Me.date記録年月日.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(44, 23)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 612
        Me.Label35.Text = "記録日"
        '
        'Grp食事選択
        '
        Me.Grp食事選択.Controls.Add(Me.chk夕食)
        Me.Grp食事選択.Controls.Add(Me.chkpmおやつ)
        Me.Grp食事選択.Controls.Add(Me.chk昼食)
        Me.Grp食事選択.Controls.Add(Me.chkamおやつ)
        Me.Grp食事選択.Controls.Add(Me.chk朝食)
        Me.Grp食事選択.Location = New System.Drawing.Point(46, 172)
        Me.Grp食事選択.Name = "Grp食事選択"
        Me.Grp食事選択.Size = New System.Drawing.Size(335, 57)
        Me.Grp食事選択.TabIndex = 614
        Me.Grp食事選択.TabStop = False
        Me.Grp食事選択.Text = "食事選択"
        '
        'chk夕食
        '
        Me.chk夕食.AutoSize = True
        Me.chk夕食.Location = New System.Drawing.Point(273, 25)
        Me.chk夕食.Name = "chk夕食"
        Me.chk夕食.Size = New System.Drawing.Size(48, 16)
        Me.chk夕食.TabIndex = 4
        Me.chk夕食.Text = "夕食"
        Me.chk夕食.UseVisualStyleBackColor = True
        '
        'chkpmおやつ
        '
        Me.chkpmおやつ.AutoSize = True
        Me.chkpmおやつ.Location = New System.Drawing.Point(198, 25)
        Me.chkpmおやつ.Name = "chkpmおやつ"
        Me.chkpmおやつ.Size = New System.Drawing.Size(68, 16)
        Me.chkpmおやつ.TabIndex = 3
        Me.chkpmおやつ.Text = "pmおやつ"
        Me.chkpmおやつ.UseVisualStyleBackColor = True
        '
        'chk昼食
        '
        Me.chk昼食.AutoSize = True
        Me.chk昼食.Location = New System.Drawing.Point(141, 25)
        Me.chk昼食.Name = "chk昼食"
        Me.chk昼食.Size = New System.Drawing.Size(48, 16)
        Me.chk昼食.TabIndex = 2
        Me.chk昼食.Text = "昼食"
        Me.chk昼食.UseVisualStyleBackColor = True
        '
        'chkamおやつ
        '
        Me.chkamおやつ.AutoSize = True
        Me.chkamおやつ.Location = New System.Drawing.Point(66, 25)
        Me.chkamおやつ.Name = "chkamおやつ"
        Me.chkamおやつ.Size = New System.Drawing.Size(68, 16)
        Me.chkamおやつ.TabIndex = 1
        Me.chkamおやつ.Text = "amおやつ"
        Me.chkamおやつ.UseVisualStyleBackColor = True
        '
        'chk朝食
        '
        Me.chk朝食.AutoSize = True
        Me.chk朝食.Location = New System.Drawing.Point(9, 25)
        Me.chk朝食.Name = "chk朝食"
        Me.chk朝食.Size = New System.Drawing.Size(48, 16)
        Me.chk朝食.TabIndex = 0
        Me.chk朝食.Text = "朝食"
        Me.chk朝食.UseVisualStyleBackColor = True
        '
        'Dlg印刷_食事_水分摂取量_記入リスト
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(517, 349)
        Me.Controls.Add(Me.Grp食事選択)
        Me.Controls.Add(Me.date記録年月日)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Grpサービス)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MyHistoryCombo3)
        Me.Controls.Add(Me.MyHistoryCombo1)
        Me.Controls.Add(Me.MyHistoryCombo2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Grp出力対象フロア)
        Me.Controls.Add(Me.GroupBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_食事_水分摂取量_記入リスト"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "食事・水分摂取量 記入リスト 印刷"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Grp出力対象フロア.ResumeLayout(False)
        Me.Grpサービス.ResumeLayout(False)
        Me.Grpサービス.PerformLayout()
        Me.Grp食事選択.ResumeLayout(False)
        Me.Grp食事選択.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb食事ごと As System.Windows.Forms.RadioButton
    Friend WithEvents rb一日ごと As System.Windows.Forms.RadioButton
    Friend WithEvents Grp出力対象フロア As System.Windows.Forms.GroupBox
    Friend WithEvents cmb対象フロア As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo3 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo1 As 施設版.MyHistoryCombo
    Friend WithEvents MyHistoryCombo2 As 施設版.MyHistoryCombo
    Friend WithEvents Grpサービス As System.Windows.Forms.GroupBox
    Friend WithEvents rb通所 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入所ショート As System.Windows.Forms.RadioButton
    Friend WithEvents date記録年月日 As 施設版.MyDate
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Grp食事選択 As System.Windows.Forms.GroupBox
    Friend WithEvents chk夕食 As System.Windows.Forms.CheckBox
    Friend WithEvents chkpmおやつ As System.Windows.Forms.CheckBox
    Friend WithEvents chk昼食 As System.Windows.Forms.CheckBox
    Friend WithEvents chkamおやつ As System.Windows.Forms.CheckBox
    Friend WithEvents chk朝食 As System.Windows.Forms.CheckBox
End Class
