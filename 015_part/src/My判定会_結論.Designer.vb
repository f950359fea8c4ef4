<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My判定会_結論
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.TransTextbox1 = New 施設版.TransTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.radio入所可 = New System.Windows.Forms.RadioButton()
        Me.radio保留 = New System.Windows.Forms.RadioButton()
        Me.radio入所不可 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'TransTextbox1
        '
        Me.TransTextbox1._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox1._MyText = ""
        Me.TransTextbox1._ReadOnly = False
        Me.TransTextbox1.Location = New System.Drawing.Point(3, 29)
        Me.TransTextbox1.MaxLength = 32767
        Me.TransTextbox1.Name = "TransTextbox1"
        Me.TransTextbox1.Size = New System.Drawing.Size(353, 72)
        Me.TransTextbox1.TabIndex = 413
        Me.TransTextbox1.入力行数 = 2
        Me.TransTextbox1.行数 = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 414
        Me.Label1.Text = "利用者名："
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl氏名.Location = New System.Drawing.Point(65, 10)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(59, 12)
        Me.lbl氏名.TabIndex = 415
        Me.lbl氏名.Text = "山田 太郎"
        '
        'radio入所可
        '
        Me.radio入所可.AutoSize = True
        Me.radio入所可.Location = New System.Drawing.Point(171, 8)
        Me.radio入所可.Name = "radio入所可"
        Me.radio入所可.Size = New System.Drawing.Size(59, 16)
        Me.radio入所可.TabIndex = 416
        Me.radio入所可.TabStop = True
        Me.radio入所可.Text = "入所可"
        Me.radio入所可.UseVisualStyleBackColor = True
        '
        'radio保留
        '
        Me.radio保留.AutoSize = True
        Me.radio保留.Location = New System.Drawing.Point(233, 8)
        Me.radio保留.Name = "radio保留"
        Me.radio保留.Size = New System.Drawing.Size(47, 16)
        Me.radio保留.TabIndex = 417
        Me.radio保留.TabStop = True
        Me.radio保留.Text = "保留"
        Me.radio保留.UseVisualStyleBackColor = True
        '
        'radio入所不可
        '
        Me.radio入所不可.AutoSize = True
        Me.radio入所不可.Location = New System.Drawing.Point(283, 8)
        Me.radio入所不可.Name = "radio入所不可"
        Me.radio入所不可.Size = New System.Drawing.Size(71, 16)
        Me.radio入所不可.TabIndex = 418
        Me.radio入所不可.TabStop = True
        Me.radio入所不可.Text = "入所不可"
        Me.radio入所不可.UseVisualStyleBackColor = True
        '
        'My判定会_結論
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.radio入所不可)
        Me.Controls.Add(Me.radio保留)
        Me.Controls.Add(Me.radio入所可)
        Me.Controls.Add(Me.lbl氏名)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TransTextbox1)
        Me.Name = "My判定会_結論"
        Me.Size = New System.Drawing.Size(357, 104)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TransTextbox1 As 施設版.TransTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents radio入所可 As System.Windows.Forms.RadioButton
    Friend WithEvents radio保留 As System.Windows.Forms.RadioButton
    Friend WithEvents radio入所不可 As System.Windows.Forms.RadioButton

End Class
