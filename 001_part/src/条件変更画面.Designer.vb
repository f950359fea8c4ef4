<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 条件変更画面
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb事業者 = New System.Windows.Forms.ComboBox()
        Me.cmb貸与品の種類 = New System.Windows.Forms.ComboBox()
        Me.btn終了 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(19, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 13)
        Me.Label12.TabIndex = 370
        Me.Label12.Text = "提供事業所"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 369
        Me.Label7.Text = "貸与品の種類"
        '
        'cmb事業者
        '
        Me.cmb事業者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業者.DropDownWidth = 530
        Me.cmb事業者.FormattingEnabled = True
        Me.cmb事業者.Location = New System.Drawing.Point(113, 19)
        Me.cmb事業者.MaxDropDownItems = 100
        Me.cmb事業者.Name = "cmb事業者"
        Me.cmb事業者.Size = New System.Drawing.Size(421, 20)
        Me.cmb事業者.TabIndex = 367
        Me.cmb事業者.Tag = "FK_サービス事業者,varchar,50"
        '
        'cmb貸与品の種類
        '
        Me.cmb貸与品の種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb貸与品の種類.FormattingEnabled = True
        Me.cmb貸与品の種類.Items.AddRange(New Object() {"", "1.車いす", "2.車いす付属品", "3.特殊寝台", "4.特殊寝台付属品", "5.床ずれ防止用具", "6.体位変換器", "7.手すり", "8.スロープ", "9.歩行器", "10.歩行補助つえ", "11.徘徊感知機器", "12.移動用リフト", "13.自動排泄処理装置"})
        Me.cmb貸与品の種類.Location = New System.Drawing.Point(113, 49)
        Me.cmb貸与品の種類.MaxDropDownItems = 100
        Me.cmb貸与品の種類.Name = "cmb貸与品の種類"
        Me.cmb貸与品の種類.Size = New System.Drawing.Size(152, 20)
        Me.cmb貸与品の種類.TabIndex = 368
        Me.cmb貸与品の種類.Tag = "貸与品の種類,varchar,50"
        '
        'btn終了
        '
        Me.btn終了.Location = New System.Drawing.Point(400, 65)
        Me.btn終了.Name = "btn終了"
        Me.btn終了.Size = New System.Drawing.Size(123, 32)
        Me.btn終了.TabIndex = 369
        Me.btn終了.Text = "表示条件を変更する"
        Me.btn終了.UseVisualStyleBackColor = True
        '
        '条件変更画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 110)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmb事業者)
        Me.Controls.Add(Me.cmb貸与品の種類)
        Me.Controls.Add(Me.btn終了)
        Me.MaximumSize = New System.Drawing.Size(579, 149)
        Me.MinimumSize = New System.Drawing.Size(579, 149)
        Me.Name = "条件変更画面"
        Me.Text = "条件変更"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label12 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents cmb事業者 As ComboBox
    Friend WithEvents cmb貸与品の種類 As ComboBox
    Friend WithEvents btn終了 As Button
End Class
