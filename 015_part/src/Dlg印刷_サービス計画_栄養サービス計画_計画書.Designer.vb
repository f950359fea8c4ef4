<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_サービス計画_栄養サービス計画_計画書
    Inherits 施設版.AbstractDlg印刷_ダイアログ

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.gb利用者同意欄文章 = New System.Windows.Forms.GroupBox()
        Me.txt同意欄文章 = New System.Windows.Forms.TextBox()
        Me.gb交付者署名欄 = New System.Windows.Forms.GroupBox()
        Me.txt交付欄文章 = New System.Windows.Forms.TextBox()
        Me.cb交付者署名欄 = New System.Windows.Forms.CheckBox()
        Me.cb押印欄 = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb交付者署名欄.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(314, 202)
        Me.btnCancel.TabIndex = 7
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(214, 202)
        Me.btnOK.TabIndex = 6
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 187)
        Me.GroupBox6.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(15, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 62)
        Me.Panel2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl利用者)
        Me.Panel1.Location = New System.Drawing.Point(165, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(156, 19)
        Me.Panel1.TabIndex = 1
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
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "選択された利用者："
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Controls.Add(Me.txt同意欄文章)
        Me.gb利用者同意欄文章.Location = New System.Drawing.Point(15, 107)
        Me.gb利用者同意欄文章.Name = "gb利用者同意欄文章"
        Me.gb利用者同意欄文章.Size = New System.Drawing.Size(340, 35)
        Me.gb利用者同意欄文章.TabIndex = 3
        Me.gb利用者同意欄文章.TabStop = False
        Me.gb利用者同意欄文章.Text = "利用者同意欄の文章"
        '
        'txt同意欄文章
        '
        Me.txt同意欄文章.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt同意欄文章.Location = New System.Drawing.Point(11, 13)
        Me.txt同意欄文章.MaxLength = 24
        Me.txt同意欄文章.Name = "txt同意欄文章"
        Me.txt同意欄文章.Size = New System.Drawing.Size(297, 19)
        Me.txt同意欄文章.TabIndex = 0
        '
        'gb交付者署名欄
        '
        Me.gb交付者署名欄.Controls.Add(Me.txt交付欄文章)
        Me.gb交付者署名欄.Location = New System.Drawing.Point(15, 145)
        Me.gb交付者署名欄.Name = "gb交付者署名欄"
        Me.gb交付者署名欄.Size = New System.Drawing.Size(340, 35)
        Me.gb交付者署名欄.TabIndex = 4
        Me.gb交付者署名欄.TabStop = False
        Me.gb交付者署名欄.Text = "交付者署名欄の文章"
        '
        'txt交付欄文章
        '
        Me.txt交付欄文章.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt交付欄文章.Location = New System.Drawing.Point(11, 13)
        Me.txt交付欄文章.MaxLength = 24
        Me.txt交付欄文章.Name = "txt交付欄文章"
        Me.txt交付欄文章.Size = New System.Drawing.Size(297, 19)
        Me.txt交付欄文章.TabIndex = 0
        '
        'cb交付者署名欄
        '
        Me.cb交付者署名欄.AutoSize = True
        Me.cb交付者署名欄.Location = New System.Drawing.Point(26, 81)
        Me.cb交付者署名欄.Name = "cb交付者署名欄"
        Me.cb交付者署名欄.Size = New System.Drawing.Size(148, 16)
        Me.cb交付者署名欄.TabIndex = 1
        Me.cb交付者署名欄.Text = "交付者署名欄を表示する"
        Me.cb交付者署名欄.UseVisualStyleBackColor = True
        '
        'cb押印欄
        '
        Me.cb押印欄.AutoSize = True
        Me.cb押印欄.Location = New System.Drawing.Point(218, 81)
        Me.cb押印欄.Name = "cb押印欄"
        Me.cb押印欄.Size = New System.Drawing.Size(112, 16)
        Me.cb押印欄.TabIndex = 2
        Me.cb押印欄.Text = "押印欄を表示する"
        Me.cb押印欄.UseVisualStyleBackColor = True
        '
        'Dlg印刷_サービス計画_栄養サービス計画_計画書
        '
        Me.ClientSize = New System.Drawing.Size(423, 242)
        Me.Controls.Add(Me.cb押印欄)
        Me.Controls.Add(Me.cb交付者署名欄)
        Me.Controls.Add(Me.gb交付者署名欄)
        Me.Controls.Add(Me.gb利用者同意欄文章)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Dlg印刷_サービス計画_栄養サービス計画_計画書"
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.Controls.SetChildIndex(Me.gb交付者署名欄, 0)
        Me.Controls.SetChildIndex(Me.cb交付者署名欄, 0)
        Me.Controls.SetChildIndex(Me.cb押印欄, 0)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb交付者署名欄.ResumeLayout(False)
        Me.gb交付者署名欄.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Protected Friend WithEvents gb利用者同意欄文章 As System.Windows.Forms.GroupBox
    Protected Friend WithEvents txt同意欄文章 As System.Windows.Forms.TextBox
    Protected Friend WithEvents gb交付者署名欄 As System.Windows.Forms.GroupBox
    Protected Friend WithEvents txt交付欄文章 As System.Windows.Forms.TextBox
    Friend WithEvents cb交付者署名欄 As System.Windows.Forms.CheckBox
    Friend WithEvents cb押印欄 As System.Windows.Forms.CheckBox
End Class
