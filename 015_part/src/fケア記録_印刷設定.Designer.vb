<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fケア記録_印刷設定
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
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.txtタイトル = New System.Windows.Forms.TextBox()
        Me.lbl日付 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.gb印刷設定 = New System.Windows.Forms.GroupBox()
        Me.date作成日 = New 施設版.MyDate()
        Me.txt作成日タイトル = New System.Windows.Forms.TextBox()
        Me.txt日付 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb部数 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.gb印刷設定.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblタイトル
        '
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.Location = New System.Drawing.Point(15, 36)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Size = New System.Drawing.Size(74, 12)
        Me.lblタイトル.TabIndex = 0
        Me.lblタイトル.Text = "帳票のタイトル"
        '
        'txtタイトル
        '
        Me.txtタイトル.BackColor = System.Drawing.Color.White
        Me.txtタイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtタイトル.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtタイトル.Location = New System.Drawing.Point(177, 32)
        Me.txtタイトル.MaxLength = 11
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtタイトル.Size = New System.Drawing.Size(171, 20)
        Me.txtタイトル.TabIndex = 0
        Me.txtタイトル.Tag = ""
        '
        'lbl日付
        '
        Me.lbl日付.AutoSize = True
        Me.lbl日付.Location = New System.Drawing.Point(15, 65)
        Me.lbl日付.Name = "lbl日付"
        Me.lbl日付.Size = New System.Drawing.Size(156, 12)
        Me.lbl日付.TabIndex = 1
        Me.lbl日付.Text = "帳票の「記録日時」列のタイトル"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(314, 293)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(214, 293)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gb印刷設定
        '
        Me.gb印刷設定.Controls.Add(Me.GroupBox6)
        Me.gb印刷設定.Controls.Add(Me.date作成日)
        Me.gb印刷設定.Controls.Add(Me.txt作成日タイトル)
        Me.gb印刷設定.Controls.Add(Me.txt日付)
        Me.gb印刷設定.Controls.Add(Me.lblタイトル)
        Me.gb印刷設定.Controls.Add(Me.Label2)
        Me.gb印刷設定.Controls.Add(Me.Label1)
        Me.gb印刷設定.Controls.Add(Me.txtタイトル)
        Me.gb印刷設定.Controls.Add(Me.lbl日付)
        Me.gb印刷設定.Location = New System.Drawing.Point(22, 14)
        Me.gb印刷設定.Name = "gb印刷設定"
        Me.gb印刷設定.Size = New System.Drawing.Size(386, 209)
        Me.gb印刷設定.TabIndex = 1
        Me.gb印刷設定.TabStop = False
        Me.gb印刷設定.Text = "印刷設定"
        '
        'date作成日
        '
        Me.date作成日._MyIsReadOnly = False
        Me.date作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date作成日._MyIsボタン表示 = True
        Me.date作成日._My日付 = New Date(CType(0, Long))
        Me.date作成日.BackColor = System.Drawing.Color.White
        Me.date作成日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date作成日.Location = New System.Drawing.Point(177, 119)
        Me.date作成日.Name = "date作成日"
        Me.date作成日.Size = New System.Drawing.Size(126, 19)
        Me.date作成日.TabIndex = 4
        '
        'txt作成日タイトル
        '
        Me.txt作成日タイトル.BackColor = System.Drawing.Color.White
        Me.txt作成日タイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt作成日タイトル.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt作成日タイトル.Location = New System.Drawing.Point(177, 90)
        Me.txt作成日タイトル.MaxLength = 3
        Me.txt作成日タイトル.Name = "txt作成日タイトル"
        Me.txt作成日タイトル.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt作成日タイトル.Size = New System.Drawing.Size(48, 20)
        Me.txt作成日タイトル.TabIndex = 3
        Me.txt作成日タイトル.Tag = ""
        '
        'txt日付
        '
        Me.txt日付.BackColor = System.Drawing.Color.White
        Me.txt日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt日付.Location = New System.Drawing.Point(177, 61)
        Me.txt日付.MaxLength = 10
        Me.txt日付.Name = "txt日付"
        Me.txt日付.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt日付.Size = New System.Drawing.Size(154, 20)
        Me.txt日付.TabIndex = 2
        Me.txt日付.Tag = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "作成日"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "帳票の「作成日」のタイトル"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 244)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(309, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "※ 「作成日」のタイトル、「作成日」のいずれか未入力の場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 264)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "帳票に日付を出力しません。"
        '
        'cmb部数
        '
        Me.cmb部数.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb部数.FormattingEnabled = True
        Me.cmb部数.Location = New System.Drawing.Point(9, 16)
        Me.cmb部数.Name = "cmb部数"
        Me.cmb部数.Size = New System.Drawing.Size(83, 20)
        Me.cmb部数.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmb部数)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 152)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(97, 43)
        Me.GroupBox6.TabIndex = 256
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "印刷時の部数"
        '
        'fケア記録_印刷設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(423, 331)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gb印刷設定)
        Me.Text = "ケア記録　印刷設定"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fケア記録_印刷設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.gb印刷設定.ResumeLayout(False)
        Me.gb印刷設定.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblタイトル As System.Windows.Forms.Label
    Friend WithEvents txtタイトル As System.Windows.Forms.TextBox
    Friend WithEvents lbl日付 As System.Windows.Forms.Label
    Protected Friend WithEvents btnCancel As System.Windows.Forms.Button
    Protected Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gb印刷設定 As System.Windows.Forms.GroupBox
    Friend WithEvents txt日付 As System.Windows.Forms.TextBox
    Friend WithEvents txt作成日タイトル As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date作成日 As MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Protected WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb部数 As System.Windows.Forms.ComboBox
End Class
