<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_日常業務_報告連絡管理
    Inherits AbstractDlg印刷_日常業務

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
        Me.gb作成者 = New System.Windows.Forms.GroupBox()
        Me.combo作成者 = New 施設版.MyCombo職員情報_検索()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.date枠外作成年月日 = New 施設版.MyDate()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Date対象日 = New 施設版.MyDate()
        Me.gb作成者.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(278, 200)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(178, 200)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(12, 186)
        '
        'gb作成者
        '
        Me.gb作成者.Controls.Add(Me.combo作成者)
        Me.gb作成者.Location = New System.Drawing.Point(12, 124)
        Me.gb作成者.Name = "gb作成者"
        Me.gb作成者.Size = New System.Drawing.Size(158, 46)
        Me.gb作成者.TabIndex = 298
        Me.gb作成者.TabStop = False
        Me.gb作成者.Text = "作成者"
        '
        'combo作成者
        '
        Me.combo作成者._Isリスト先頭に空行あり = True
        Me.combo作成者._Selected職員Key = ""
        Me.combo作成者._指定サービス種類 = 0
        Me.combo作成者._空行のキャプション = ""
        Me.combo作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo作成者.FormattingEnabled = True
        Me.combo作成者.Location = New System.Drawing.Point(12, 17)
        Me.combo作成者.Name = "combo作成者"
        Me.combo作成者.Size = New System.Drawing.Size(121, 20)
        Me.combo作成者.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.date枠外作成年月日)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(158, 48)
        Me.GroupBox3.TabIndex = 297
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "印刷日"
        '
        'date枠外作成年月日
        '
        Me.date枠外作成年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date枠外作成年月日._MyIsボタン表示 = True
        Me.date枠外作成年月日._My日付 = New Date(CType(0, Long))
        Me.date枠外作成年月日.BackColor = System.Drawing.Color.White
        Me.date枠外作成年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date枠外作成年月日.Location = New System.Drawing.Point(12, 18)
        Me.date枠外作成年月日.Name = "date枠外作成年月日"
        Me.date枠外作成年月日.Size = New System.Drawing.Size(124, 19)
        Me.date枠外作成年月日.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Date対象日)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 46)
        Me.GroupBox2.TabIndex = 296
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "対象日"
        '
        'Date対象日
        '
        Me.Date対象日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date対象日._MyIsボタン表示 = True
        Me.Date対象日._My日付 = New Date(CType(0, Long))
        Me.Date対象日.BackColor = System.Drawing.Color.White
        Me.Date対象日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date対象日.Location = New System.Drawing.Point(12, 18)
        Me.Date対象日.Name = "Date対象日"
        Me.Date対象日.Size = New System.Drawing.Size(124, 19)
        Me.Date対象日.TabIndex = 1
        '
        'Dlg印刷_日常業務_報告連絡管理
        '
        Me.ClientSize = New System.Drawing.Size(386, 241)
        Me.Controls.Add(Me.gb作成者)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "Dlg印刷_日常業務_報告連絡管理"
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.gb作成者, 0)
        Me.gb作成者.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb作成者 As System.Windows.Forms.GroupBox
    Protected Friend WithEvents combo作成者 As 施設版.MyCombo職員情報_検索
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents date枠外作成年月日 As 施設版.MyDate
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Date対象日 As 施設版.MyDate
End Class
