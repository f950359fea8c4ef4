<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbstractDlg印刷_サービス計画_施設サービス計画
    Inherits 施設版.AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系

    'Form はコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chk利用者同意署名 = New System.Windows.Forms.CheckBox
        Me.chk担当者会議_出席者捺印欄 = New System.Windows.Forms.CheckBox
        Me.chk交付者署名 = New System.Windows.Forms.CheckBox
        Me.chk計画書1事業者用 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chk日課計画表 = New System.Windows.Forms.CheckBox
        Me.chk週間計画表 = New System.Windows.Forms.CheckBox
        Me.chkサービス計画書2 = New System.Windows.Forms.CheckBox
        Me.chk照会内容 = New System.Windows.Forms.CheckBox
        Me.chk担当者会議 = New System.Windows.Forms.CheckBox
        Me.chkサービス計画書1 = New System.Windows.Forms.CheckBox
        Me.chk作成年月日_未入力でも印刷する = New System.Windows.Forms.CheckBox
        Me.grp計画書タイトル = New System.Windows.Forms.GroupBox
        Me.txt短期_予防 = New System.Windows.Forms.TextBox
        Me.txt短期 = New System.Windows.Forms.TextBox
        Me.txt入居_予防 = New System.Windows.Forms.TextBox
        Me.txt入居 = New System.Windows.Forms.TextBox
        Me.rdo短期_予防 = New System.Windows.Forms.RadioButton
        Me.rdo短期 = New System.Windows.Forms.RadioButton
        Me.rdo入居_予防 = New System.Windows.Forms.RadioButton
        Me.rdo入居 = New System.Windows.Forms.RadioButton
        Me.rdo施設サービス計画書 = New System.Windows.Forms.RadioButton
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb枠外作成年月日.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grp計画書タイトル.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Location = New System.Drawing.Point(15, 545)
        '
        'gb枠外作成年月日
        '
        Me.gb枠外作成年月日.Controls.Add(Me.chk作成年月日_未入力でも印刷する)
        Me.gb枠外作成年月日.Location = New System.Drawing.Point(15, 132)
        Me.gb枠外作成年月日.Size = New System.Drawing.Size(492, 44)
        Me.gb枠外作成年月日.Controls.SetChildIndex(Me.chk作成年月日_未入力でも印刷する, 0)
        '
        'gb個人情報保護用印刷
        '
        Me.gb個人情報保護用印刷.Location = New System.Drawing.Point(268, 759)
        Me.gb個人情報保護用印刷.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(415, 612)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(315, 612)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(15, 597)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chk利用者同意署名)
        Me.GroupBox7.Controls.Add(Me.chk担当者会議_出席者捺印欄)
        Me.GroupBox7.Controls.Add(Me.chk交付者署名)
        Me.GroupBox7.Controls.Add(Me.chk計画書1事業者用)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 444)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(492, 86)
        Me.GroupBox7.TabIndex = 264
        Me.GroupBox7.TabStop = False
        '
        'chk利用者同意署名
        '
        Me.chk利用者同意署名.AutoSize = True
        Me.chk利用者同意署名.Location = New System.Drawing.Point(8, 62)
        Me.chk利用者同意署名.Name = "chk利用者同意署名"
        Me.chk利用者同意署名.Size = New System.Drawing.Size(214, 16)
        Me.chk利用者同意署名.TabIndex = 2
        Me.chk利用者同意署名.Text = "利用者の同意日、署名捺印欄を設ける"
        Me.chk利用者同意署名.UseVisualStyleBackColor = True
        '
        'chk担当者会議_出席者捺印欄
        '
        Me.chk担当者会議_出席者捺印欄.AutoSize = True
        Me.chk担当者会議_出席者捺印欄.Location = New System.Drawing.Point(253, 18)
        Me.chk担当者会議_出席者捺印欄.Name = "chk担当者会議_出席者捺印欄"
        Me.chk担当者会議_出席者捺印欄.Size = New System.Drawing.Size(209, 16)
        Me.chk担当者会議_出席者捺印欄.TabIndex = 1
        Me.chk担当者会議_出席者捺印欄.Text = "担当者会議で出席者の捺印欄を印刷"
        Me.chk担当者会議_出席者捺印欄.UseVisualStyleBackColor = True
        '
        'chk交付者署名
        '
        Me.chk交付者署名.AutoSize = True
        Me.chk交付者署名.Location = New System.Drawing.Point(8, 40)
        Me.chk交付者署名.Name = "chk交付者署名"
        Me.chk交付者署名.Size = New System.Drawing.Size(214, 16)
        Me.chk交付者署名.TabIndex = 0
        Me.chk交付者署名.Text = "交付日、交付者の署名捺印欄を設ける"
        Me.chk交付者署名.UseVisualStyleBackColor = True
        '
        'chk計画書1事業者用
        '
        Me.chk計画書1事業者用.AutoSize = True
        Me.chk計画書1事業者用.Location = New System.Drawing.Point(8, 18)
        Me.chk計画書1事業者用.Name = "chk計画書1事業者用"
        Me.chk計画書1事業者用.Size = New System.Drawing.Size(197, 16)
        Me.chk計画書1事業者用.TabIndex = 0
        Me.chk計画書1事業者用.Text = "計画書（１）・（２）の事業所用を印刷"
        Me.chk計画書1事業者用.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chk日課計画表)
        Me.GroupBox5.Controls.Add(Me.chk週間計画表)
        Me.GroupBox5.Controls.Add(Me.chkサービス計画書2)
        Me.GroupBox5.Controls.Add(Me.chk照会内容)
        Me.GroupBox5.Controls.Add(Me.chk担当者会議)
        Me.GroupBox5.Controls.Add(Me.chkサービス計画書1)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 184)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(492, 93)
        Me.GroupBox5.TabIndex = 263
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "印刷対象"
        '
        'chk日課計画表
        '
        Me.chk日課計画表.AutoSize = True
        Me.chk日課計画表.Location = New System.Drawing.Point(8, 58)
        Me.chk日課計画表.Name = "chk日課計画表"
        Me.chk日課計画表.Size = New System.Drawing.Size(84, 16)
        Me.chk日課計画表.TabIndex = 3
        Me.chk日課計画表.Text = "日課計画表"
        Me.chk日課計画表.UseVisualStyleBackColor = True
        '
        'chk週間計画表
        '
        Me.chk週間計画表.AutoSize = True
        Me.chk週間計画表.Location = New System.Drawing.Point(306, 24)
        Me.chk週間計画表.Name = "chk週間計画表"
        Me.chk週間計画表.Size = New System.Drawing.Size(84, 16)
        Me.chk週間計画表.TabIndex = 2
        Me.chk週間計画表.Text = "週間計画表"
        Me.chk週間計画表.UseVisualStyleBackColor = True
        '
        'chkサービス計画書2
        '
        Me.chkサービス計画書2.AutoSize = True
        Me.chkサービス計画書2.Location = New System.Drawing.Point(157, 24)
        Me.chkサービス計画書2.Name = "chkサービス計画書2"
        Me.chkサービス計画書2.Size = New System.Drawing.Size(117, 16)
        Me.chkサービス計画書2.TabIndex = 2
        Me.chkサービス計画書2.Text = "サービス計画書（２）"
        Me.chkサービス計画書2.UseVisualStyleBackColor = True
        '
        'chk照会内容
        '
        Me.chk照会内容.AutoSize = True
        Me.chk照会内容.Location = New System.Drawing.Point(306, 58)
        Me.chk照会内容.Name = "chk照会内容"
        Me.chk照会内容.Size = New System.Drawing.Size(72, 16)
        Me.chk照会内容.TabIndex = 1
        Me.chk照会内容.Text = "照会内容"
        Me.chk照会内容.UseVisualStyleBackColor = True
        '
        'chk担当者会議
        '
        Me.chk担当者会議.AutoSize = True
        Me.chk担当者会議.Location = New System.Drawing.Point(157, 58)
        Me.chk担当者会議.Name = "chk担当者会議"
        Me.chk担当者会議.Size = New System.Drawing.Size(108, 16)
        Me.chk担当者会議.TabIndex = 1
        Me.chk担当者会議.Text = "担当者会議要点"
        Me.chk担当者会議.UseVisualStyleBackColor = True
        '
        'chkサービス計画書1
        '
        Me.chkサービス計画書1.AutoSize = True
        Me.chkサービス計画書1.Location = New System.Drawing.Point(8, 24)
        Me.chkサービス計画書1.Name = "chkサービス計画書1"
        Me.chkサービス計画書1.Size = New System.Drawing.Size(117, 16)
        Me.chkサービス計画書1.TabIndex = 1
        Me.chkサービス計画書1.Text = "サービス計画書（１）"
        Me.chkサービス計画書1.UseVisualStyleBackColor = True
        '
        'chk作成年月日_未入力でも印刷する
        '
        Me.chk作成年月日_未入力でも印刷する.AutoSize = True
        Me.chk作成年月日_未入力でも印刷する.Location = New System.Drawing.Point(272, 19)
        Me.chk作成年月日_未入力でも印刷する.Name = "chk作成年月日_未入力でも印刷する"
        Me.chk作成年月日_未入力でも印刷する.Size = New System.Drawing.Size(122, 16)
        Me.chk作成年月日_未入力でも印刷する.TabIndex = 265
        Me.chk作成年月日_未入力でも印刷する.Text = "未入力でも印刷する"
        Me.chk作成年月日_未入力でも印刷する.UseVisualStyleBackColor = True
        '
        'grp計画書タイトル
        '
        Me.grp計画書タイトル.Controls.Add(Me.txt短期_予防)
        Me.grp計画書タイトル.Controls.Add(Me.txt短期)
        Me.grp計画書タイトル.Controls.Add(Me.txt入居_予防)
        Me.grp計画書タイトル.Controls.Add(Me.txt入居)
        Me.grp計画書タイトル.Controls.Add(Me.rdo短期_予防)
        Me.grp計画書タイトル.Controls.Add(Me.rdo短期)
        Me.grp計画書タイトル.Controls.Add(Me.rdo入居_予防)
        Me.grp計画書タイトル.Controls.Add(Me.rdo入居)
        Me.grp計画書タイトル.Controls.Add(Me.rdo施設サービス計画書)
        Me.grp計画書タイトル.Location = New System.Drawing.Point(15, 289)
        Me.grp計画書タイトル.Name = "grp計画書タイトル"
        Me.grp計画書タイトル.Size = New System.Drawing.Size(492, 153)
        Me.grp計画書タイトル.TabIndex = 265
        Me.grp計画書タイトル.TabStop = False
        Me.grp計画書タイトル.Text = "計画書タイトル"
        '
        'txt短期_予防
        '
        Me.txt短期_予防.Location = New System.Drawing.Point(123, 121)
        Me.txt短期_予防.MaxLength = 25
        Me.txt短期_予防.Name = "txt短期_予防"
        Me.txt短期_予防.Size = New System.Drawing.Size(328, 19)
        Me.txt短期_予防.TabIndex = 8
        '
        'txt短期
        '
        Me.txt短期.Location = New System.Drawing.Point(123, 96)
        Me.txt短期.MaxLength = 25
        Me.txt短期.Name = "txt短期"
        Me.txt短期.Size = New System.Drawing.Size(328, 19)
        Me.txt短期.TabIndex = 6
        '
        'txt入居_予防
        '
        Me.txt入居_予防.Location = New System.Drawing.Point(123, 71)
        Me.txt入居_予防.MaxLength = 25
        Me.txt入居_予防.Name = "txt入居_予防"
        Me.txt入居_予防.Size = New System.Drawing.Size(328, 19)
        Me.txt入居_予防.TabIndex = 4
        '
        'txt入居
        '
        Me.txt入居.Location = New System.Drawing.Point(123, 46)
        Me.txt入居.MaxLength = 25
        Me.txt入居.Name = "txt入居"
        Me.txt入居.Size = New System.Drawing.Size(328, 19)
        Me.txt入居.TabIndex = 2
        '
        'rdo短期_予防
        '
        Me.rdo短期_予防.AutoSize = True
        Me.rdo短期_予防.Location = New System.Drawing.Point(8, 121)
        Me.rdo短期_予防.Name = "rdo短期_予防"
        Me.rdo短期_予防.Size = New System.Drawing.Size(107, 16)
        Me.rdo短期_予防.TabIndex = 7
        Me.rdo短期_予防.TabStop = True
        Me.rdo短期_予防.Text = "短期（介護予防）"
        Me.rdo短期_予防.UseVisualStyleBackColor = True
        '
        'rdo短期
        '
        Me.rdo短期.AutoSize = True
        Me.rdo短期.Location = New System.Drawing.Point(8, 96)
        Me.rdo短期.Name = "rdo短期"
        Me.rdo短期.Size = New System.Drawing.Size(47, 16)
        Me.rdo短期.TabIndex = 5
        Me.rdo短期.TabStop = True
        Me.rdo短期.Text = "短期"
        Me.rdo短期.UseVisualStyleBackColor = True
        '
        'rdo入居_予防
        '
        Me.rdo入居_予防.AutoSize = True
        Me.rdo入居_予防.Location = New System.Drawing.Point(8, 71)
        Me.rdo入居_予防.Name = "rdo入居_予防"
        Me.rdo入居_予防.Size = New System.Drawing.Size(107, 16)
        Me.rdo入居_予防.TabIndex = 3
        Me.rdo入居_予防.TabStop = True
        Me.rdo入居_予防.Text = "入居（介護予防）"
        Me.rdo入居_予防.UseVisualStyleBackColor = True
        '
        'rdo入居
        '
        Me.rdo入居.AutoSize = True
        Me.rdo入居.Location = New System.Drawing.Point(8, 46)
        Me.rdo入居.Name = "rdo入居"
        Me.rdo入居.Size = New System.Drawing.Size(47, 16)
        Me.rdo入居.TabIndex = 1
        Me.rdo入居.TabStop = True
        Me.rdo入居.Text = "入居"
        Me.rdo入居.UseVisualStyleBackColor = True
        '
        'rdo施設サービス計画書
        '
        Me.rdo施設サービス計画書.AutoSize = True
        Me.rdo施設サービス計画書.Location = New System.Drawing.Point(8, 21)
        Me.rdo施設サービス計画書.Name = "rdo施設サービス計画書"
        Me.rdo施設サービス計画書.Size = New System.Drawing.Size(120, 16)
        Me.rdo施設サービス計画書.TabIndex = 0
        Me.rdo施設サービス計画書.TabStop = True
        Me.rdo施設サービス計画書.Text = "施設サービス計画書"
        Me.rdo施設サービス計画書.UseVisualStyleBackColor = True
        '
        'AbstractDlg印刷_サービス計画_施設サービス計画
        '
        Me.ClientSize = New System.Drawing.Size(522, 647)
        Me.Controls.Add(Me.grp計画書タイトル)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Name = "AbstractDlg印刷_サービス計画_施設サービス計画"
        Me.Controls.SetChildIndex(Me.GroupBox5, 0)
        Me.Controls.SetChildIndex(Me.GroupBox7, 0)
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.gb対象帳票作成日, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.Controls.SetChildIndex(Me.grp計画書タイトル, 0)
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb枠外作成年月日.ResumeLayout(False)
        Me.gb枠外作成年月日.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grp計画書タイトル.ResumeLayout(False)
        Me.grp計画書タイトル.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chk利用者同意署名 As System.Windows.Forms.CheckBox
    Friend WithEvents chk担当者会議_出席者捺印欄 As System.Windows.Forms.CheckBox
    Friend WithEvents chk交付者署名 As System.Windows.Forms.CheckBox
    Friend WithEvents chk計画書1事業者用 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chk週間計画表 As System.Windows.Forms.CheckBox
    Friend WithEvents chkサービス計画書2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk照会内容 As System.Windows.Forms.CheckBox
    Friend WithEvents chk担当者会議 As System.Windows.Forms.CheckBox
    Friend WithEvents chkサービス計画書1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk作成年月日_未入力でも印刷する As System.Windows.Forms.CheckBox
    Friend WithEvents chk日課計画表 As System.Windows.Forms.CheckBox
    Friend WithEvents grp計画書タイトル As GroupBox
    Friend WithEvents txt短期_予防 As TextBox
    Friend WithEvents txt短期 As TextBox
    Friend WithEvents txt入居_予防 As TextBox
    Friend WithEvents txt入居 As TextBox
    Friend WithEvents rdo短期_予防 As RadioButton
    Friend WithEvents rdo短期 As RadioButton
    Friend WithEvents rdo入居_予防 As RadioButton
    Friend WithEvents rdo入居 As RadioButton
    Friend WithEvents rdo施設サービス計画書 As RadioButton
End Class
