<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_利用者情報_注意事項
    Inherits AbstractDlg印刷_ダイアログ

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.combo作成者 = New 施設版.MyCombo職員情報_検索()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmb分類 = New System.Windows.Forms.ComboBox()
        Me.gb枠外作成年月日 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.date枠外作成年月日 = New 施設版.MyDate()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.dateRegFrom = New 施設版.MyDate()
        Me.dateRegTo = New 施設版.MyDate()
        Me.rdoUserAll = New System.Windows.Forms.RadioButton()
        Me.rdoUserSel = New System.Windows.Forms.RadioButton()
        Me.lbl利用者 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gb枠外作成年月日.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(252, 280)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(152, 280)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(12, 265)
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.rdoUserAll)
        Me.Panel2.Controls.Add(Me.rdoUserSel)
        Me.Panel2.Location = New System.Drawing.Point(12, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 62)
        Me.Panel2.TabIndex = 259
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.combo作成者)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 46)
        Me.GroupBox2.TabIndex = 296
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "担当者"
        '
        'combo作成者
        '
        Me.combo作成者._Isリスト先頭に空行あり = True
        Me.combo作成者._Selected職員Key = ""
        Me.combo作成者._指定サービス種類 = Nothing
        Me.combo作成者._空行のキャプション = ""
        Me.combo作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo作成者.FormattingEnabled = True
        Me.combo作成者.Location = New System.Drawing.Point(15, 15)
        Me.combo作成者.Name = "combo作成者"
        Me.combo作成者.Size = New System.Drawing.Size(121, 20)
        Me.combo作成者.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb分類)
        Me.GroupBox4.Location = New System.Drawing.Point(179, 90)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(173, 46)
        Me.GroupBox4.TabIndex = 295
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "分類"
        '
        'cmb分類
        '
        Me.cmb分類.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb分類.DropDownHeight = 92
        Me.cmb分類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb分類.DropDownWidth = 127
        Me.cmb分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb分類.FormattingEnabled = True
        Me.cmb分類.IntegralHeight = False
        Me.cmb分類.Location = New System.Drawing.Point(25, 15)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(127, 20)
        Me.cmb分類.TabIndex = 291
        Me.cmb分類.Tag = ""
        '
        'gb枠外作成年月日
        '
        Me.gb枠外作成年月日.Controls.Add(Me.Label4)
        Me.gb枠外作成年月日.Controls.Add(Me.date枠外作成年月日)
        Me.gb枠外作成年月日.Location = New System.Drawing.Point(12, 204)
        Me.gb枠外作成年月日.Name = "gb枠外作成年月日"
        Me.gb枠外作成年月日.Size = New System.Drawing.Size(200, 43)
        Me.gb枠外作成年月日.TabIndex = 297
        Me.gb枠外作成年月日.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "印刷日："
        '
        'date枠外作成年月日
        '
        Me.date枠外作成年月日._MyIsReadOnly = False
        Me.date枠外作成年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date枠外作成年月日._MyIsボタン表示 = True
        Me.date枠外作成年月日._My日付 = New Date(CType(0, Long))
        Me.date枠外作成年月日.BackColor = System.Drawing.Color.White
        Me.date枠外作成年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date枠外作成年月日.Location = New System.Drawing.Point(59, 15)
        Me.date枠外作成年月日.Name = "date枠外作成年月日"
        Me.date枠外作成年月日.Size = New System.Drawing.Size(124, 19)
        Me.date枠外作成年月日.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dateRegTo)
        Me.GroupBox3.Controls.Add(Me.dateRegFrom)
        Me.GroupBox3.Controls.Add(Me.中止日付)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 142)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(340, 46)
        Me.GroupBox3.TabIndex = 298
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "登録日"
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(145, 22)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(17, 12)
        Me.中止日付.TabIndex = 299
        Me.中止日付.Text = "～"
        '
        'dateRegFrom
        '
        Me.dateRegFrom._MyIsReadOnly = False
        Me.dateRegFrom._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.dateRegFrom._MyIsボタン表示 = True
        Me.dateRegFrom._My日付 = New Date(CType(0, Long))
        Me.dateRegFrom.BackColor = System.Drawing.Color.White
        Me.dateRegFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dateRegFrom.Location = New System.Drawing.Point(15, 18)
        Me.dateRegFrom.Name = "dateRegFrom"
        Me.dateRegFrom.Size = New System.Drawing.Size(124, 19)
        Me.dateRegFrom.TabIndex = 300
        '
        'dateRegTo
        '
        Me.dateRegTo._MyIsReadOnly = False
        Me.dateRegTo._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.dateRegTo._MyIsボタン表示 = True
        Me.dateRegTo._My日付 = New Date(CType(0, Long))
        Me.dateRegTo.BackColor = System.Drawing.Color.White
        Me.dateRegTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dateRegTo.Location = New System.Drawing.Point(168, 18)
        Me.dateRegTo.Name = "dateRegTo"
        Me.dateRegTo.Size = New System.Drawing.Size(124, 19)
        Me.dateRegTo.TabIndex = 301
        '
        'rdoUserAll
        '
        Me.rdoUserAll.AutoSize = True
        Me.rdoUserAll.Checked = True
        Me.rdoUserAll.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoUserAll.Location = New System.Drawing.Point(13, 9)
        Me.rdoUserAll.Name = "rdoUserAll"
        Me.rdoUserAll.Size = New System.Drawing.Size(119, 16)
        Me.rdoUserAll.TabIndex = 407
        Me.rdoUserAll.TabStop = True
        Me.rdoUserAll.Text = "全利用者一括印刷"
        Me.rdoUserAll.UseVisualStyleBackColor = True
        '
        'rdoUserSel
        '
        Me.rdoUserSel.AutoSize = True
        Me.rdoUserSel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoUserSel.Location = New System.Drawing.Point(13, 33)
        Me.rdoUserSel.Name = "rdoUserSel"
        Me.rdoUserSel.Size = New System.Drawing.Size(107, 16)
        Me.rdoUserSel.TabIndex = 406
        Me.rdoUserSel.Text = "利用者指定印刷"
        Me.rdoUserSel.UseVisualStyleBackColor = True
        '
        'lbl利用者
        '
        Me.lbl利用者.ForeColor = System.Drawing.Color.Blue
        Me.lbl利用者.Location = New System.Drawing.Point(0, 3)
        Me.lbl利用者.Name = "lbl利用者"
        Me.lbl利用者.Size = New System.Drawing.Size(175, 14)
        Me.lbl利用者.TabIndex = 0
        Me.lbl利用者.Text = "（利用者を選択してください）"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl利用者)
        Me.Panel1.Location = New System.Drawing.Point(137, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(180, 19)
        Me.Panel1.TabIndex = 408
        '
        'Dlg印刷_利用者情報_注意事項
        '
        Me.ClientSize = New System.Drawing.Size(385, 316)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.gb枠外作成年月日)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Dlg印刷_利用者情報_注意事項"
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.GroupBox4, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.gb枠外作成年月日.ResumeLayout(False)
        Me.gb枠外作成年月日.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb分類 As System.Windows.Forms.ComboBox
    Protected WithEvents gb枠外作成年月日 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents date枠外作成年月日 As 施設版.MyDate
    Protected Friend WithEvents combo作成者 As 施設版.MyCombo職員情報_検索
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents rdoUserAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUserSel As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dateRegTo As 施設版.MyDate
    Friend WithEvents dateRegFrom As 施設版.MyDate
    Friend WithEvents 中止日付 As System.Windows.Forms.Label
End Class
