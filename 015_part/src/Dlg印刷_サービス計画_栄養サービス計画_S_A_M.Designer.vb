<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_サービス計画_栄養サービス計画_S_A_M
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl利用者 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyDate1 = New 施設版.MyDate()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyCombo職員情報1 = New 施設版.MyCombo職員情報()
        Me.cmb実施日From = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb実施日To = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(314, 220)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(214, 220)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(15, 205)
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(15, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 62)
        Me.Panel2.TabIndex = 259
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl利用者)
        Me.Panel1.Location = New System.Drawing.Point(165, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(156, 19)
        Me.Panel1.TabIndex = 398
        '
        'lbl利用者
        '
        Me.lbl利用者.ForeColor = System.Drawing.Color.Blue
        Me.lbl利用者.Location = New System.Drawing.Point(2, 3)
        Me.lbl利用者.Name = "lbl利用者"
        Me.lbl利用者.Size = New System.Drawing.Size(149, 14)
        Me.lbl利用者.TabIndex = 0
        Me.lbl利用者.Text = "（利用者を選択してください）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 15)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "選択された利用者："
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(105, 118)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 260
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 261
        Me.Label1.Text = "作成年月日"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 262
        Me.Label3.Text = "記入者名"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = 0
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(105, 84)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(121, 20)
        Me.MyCombo職員情報1.TabIndex = 263
        '
        'cmb実施日From
        '
        Me.cmb実施日From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb実施日From.FormattingEnabled = True
        Me.cmb実施日From.Items.AddRange(New Object() {"平成23年04月01日"})
        Me.cmb実施日From.Location = New System.Drawing.Point(105, 153)
        Me.cmb実施日From.Name = "cmb実施日From"
        Me.cmb実施日From.Size = New System.Drawing.Size(121, 20)
        Me.cmb実施日From.TabIndex = 264
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 265
        Me.Label4.Text = "印刷対象"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(232, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 266
        Me.Label5.Text = "～"
        '
        'cmb実施日To
        '
        Me.cmb実施日To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb実施日To.FormattingEnabled = True
        Me.cmb実施日To.Items.AddRange(New Object() {"平成24年04月01日"})
        Me.cmb実施日To.Location = New System.Drawing.Point(253, 154)
        Me.cmb実施日To.Name = "cmb実施日To"
        Me.cmb実施日To.Size = New System.Drawing.Size(121, 20)
        Me.cmb実施日To.TabIndex = 267
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 268
        Me.Label6.Text = "（実施日）"
        '
        'Dlg印刷_サービス計画_栄養サービス計画_S_A_M
        '
        Me.ClientSize = New System.Drawing.Size(423, 257)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmb実施日To)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb実施日From)
        Me.Controls.Add(Me.MyCombo職員情報1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MyDate1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Dlg印刷_サービス計画_栄養サービス計画_S_A_M"
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.MyDate1, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.MyCombo職員情報1, 0)
        Me.Controls.SetChildIndex(Me.cmb実施日From, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.cmb実施日To, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As 施設版.MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyCombo職員情報1 As 施設版.MyCombo職員情報
    Friend WithEvents cmb実施日From As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb実施日To As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
