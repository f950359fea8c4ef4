<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_日常業務_報告連絡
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtWakugaiInsatuBi = New 施設版.MyDate()
        Me.gb計画書1作成日 = New System.Windows.Forms.GroupBox()
        Me.cmb計画作成者 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbBusu = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Date対象日 = New 施設版.MyDate()
        Me.GroupBox3.SuspendLayout()
        Me.gb計画書1作成日.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtWakugaiInsatuBi)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 60)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(233, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "（指定無しの場合は欄のみ印刷されます）"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "枠外作成年月日："
        '
        'txtWakugaiInsatuBi
        '
        Me.txtWakugaiInsatuBi._MyIsボタン表示 = True
        Me.txtWakugaiInsatuBi._My日付 = New Date(CType(0, Long))
        Me.txtWakugaiInsatuBi.BackColor = System.Drawing.Color.White
        Me.txtWakugaiInsatuBi.Location = New System.Drawing.Point(106, 16)
        Me.txtWakugaiInsatuBi.Name = "txtWakugaiInsatuBi"
        Me.txtWakugaiInsatuBi.Size = New System.Drawing.Size(124, 19)
        Me.txtWakugaiInsatuBi.TabIndex = 0
        '
        'gb計画書1作成日
        '
        Me.gb計画書1作成日.Controls.Add(Me.cmb計画作成者)
        Me.gb計画書1作成日.Location = New System.Drawing.Point(14, 130)
        Me.gb計画書1作成日.Name = "gb計画書1作成日"
        Me.gb計画書1作成日.Size = New System.Drawing.Size(264, 46)
        Me.gb計画書1作成日.TabIndex = 4
        Me.gb計画書1作成日.TabStop = False
        Me.gb計画書1作成日.Text = "作成者"
        '
        'cmb計画作成者
        '
        Me.cmb計画作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成者.FormattingEnabled = True
        Me.cmb計画作成者.Location = New System.Drawing.Point(8, 17)
        Me.cmb計画作成者.Name = "cmb計画作成者"
        Me.cmb計画作成者.Size = New System.Drawing.Size(228, 20)
        Me.cmb計画作成者.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbBusu)
        Me.GroupBox6.Location = New System.Drawing.Point(14, 182)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(97, 48)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "印刷時の部数"
        '
        'cmbBusu
        '
        Me.cmbBusu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBusu.FormattingEnabled = True
        Me.cmbBusu.Location = New System.Drawing.Point(8, 18)
        Me.cmbBusu.Name = "cmbBusu"
        Me.cmbBusu.Size = New System.Drawing.Size(83, 20)
        Me.cmbBusu.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(280, 198)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(150, 198)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(128, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Date対象日)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 46)
        Me.GroupBox2.TabIndex = 292
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "対象日"
        '
        'Date対象日
        '
        Me.Date対象日._MyIsボタン表示 = True
        Me.Date対象日._My日付 = New Date(CType(0, Long))
        Me.Date対象日.BackColor = System.Drawing.Color.White
        Me.Date対象日.Location = New System.Drawing.Point(54, 18)
        Me.Date対象日.Name = "Date対象日"
        Me.Date対象日.Size = New System.Drawing.Size(124, 19)
        Me.Date対象日.TabIndex = 1
        '
        'Dlg印刷_日常業務_報告連絡
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(386, 232)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.gb計画書1作成日)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_日常業務_報告連絡"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "報告連絡  印刷"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gb計画書1作成日.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWakugaiInsatuBi As 施設版.MyDate
    Friend WithEvents gb計画書1作成日 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb計画作成者 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbBusu As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Date対象日 As 施設版.MyDate
End Class
