<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My判定会_意見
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
        Me.cmb判定 = New System.Windows.Forms.ComboBox()
        Me.TransTextbox1 = New TransTextbox()
        Me.lbl職務と氏名 = New System.Windows.Forms.Label()
        Me.lbl更新日時 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmb判定
        '
        Me.cmb判定.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb判定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb判定.FormattingEnabled = True
        Me.cmb判定.Location = New System.Drawing.Point(279, 3)
        Me.cmb判定.Name = "cmb判定"
        Me.cmb判定.Size = New System.Drawing.Size(75, 20)
        Me.cmb判定.TabIndex = 409
        Me.cmb判定.Tag = "報告者,varchar,50"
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
        'lbl職務と氏名
        '
        Me.lbl職務と氏名.AutoSize = True
        Me.lbl職務と氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職務と氏名.Location = New System.Drawing.Point(-1, 10)
        Me.lbl職務と氏名.Name = "lbl職務と氏名"
        Me.lbl職務と氏名.Size = New System.Drawing.Size(41, 12)
        Me.lbl職務と氏名.TabIndex = 414
        Me.lbl職務と氏名.Text = "Label1"
        '
        'lbl更新日時
        '
        Me.lbl更新日時.AutoSize = True
        Me.lbl更新日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl更新日時.Location = New System.Drawing.Point(190, 10)
        Me.lbl更新日時.Name = "lbl更新日時"
        Me.lbl更新日時.Size = New System.Drawing.Size(89, 12)
        Me.lbl更新日時.TabIndex = 415
        Me.lbl更新日時.Text = "xx月XX日 XX:XX"
        '
        'My判定会_意見
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lbl職務と氏名)
        Me.Controls.Add(Me.TransTextbox1)
        Me.Controls.Add(Me.cmb判定)
        Me.Controls.Add(Me.lbl更新日時)
        Me.Name = "My判定会_意見"
        Me.Size = New System.Drawing.Size(357, 104)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb判定 As System.Windows.Forms.ComboBox
    Friend WithEvents TransTextbox1 As TransTextbox
    Friend WithEvents lbl職務と氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl更新日時 As System.Windows.Forms.Label

End Class
