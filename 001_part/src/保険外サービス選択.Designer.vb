<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 保険外サービス選択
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
        Me.btn終了 = New System.Windows.Forms.Button()
        Me.btn有料サービス_居宅版 = New System.Windows.Forms.Button()
        Me.btn単独付帯サービス_居宅版 = New System.Windows.Forms.Button()
        Me.grp住宅版 = New System.Windows.Forms.GroupBox()
        Me.btn単独付帯サービス_住宅版 = New System.Windows.Forms.Button()
        Me.btn居住サービス_住宅版 = New System.Windows.Forms.Button()
        Me.btn有料サービス_住宅版 = New System.Windows.Forms.Button()
        Me.lbl対象年月 = New System.Windows.Forms.Label()
        Me.grp居宅版 = New System.Windows.Forms.GroupBox()
        Me.grp施設版 = New System.Windows.Forms.GroupBox()
        Me.btn居住サービス_施設版 = New System.Windows.Forms.Button()
        Me.btn単独付帯サービス_施設版 = New System.Windows.Forms.Button()
        Me.一括登録の使い方 = New System.Windows.Forms.Button()
        Me.grp住宅版.SuspendLayout()
        Me.grp居宅版.SuspendLayout()
        Me.grp施設版.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn終了
        '
        Me.btn終了.Location = New System.Drawing.Point(173, 206)
        Me.btn終了.Name = "btn終了"
        Me.btn終了.Size = New System.Drawing.Size(115, 43)
        Me.btn終了.TabIndex = 2
        Me.btn終了.Text = "終了"
        Me.btn終了.UseVisualStyleBackColor = True
        '
        'btn有料サービス_居宅版
        '
        Me.btn有料サービス_居宅版.Location = New System.Drawing.Point(15, 67)
        Me.btn有料サービス_居宅版.Name = "btn有料サービス_居宅版"
        Me.btn有料サービス_居宅版.Size = New System.Drawing.Size(195, 32)
        Me.btn有料サービス_居宅版.TabIndex = 1
        Me.btn有料サービス_居宅版.Text = "有料サービス"
        Me.btn有料サービス_居宅版.UseVisualStyleBackColor = True
        '
        'btn単独付帯サービス_居宅版
        '
        Me.btn単独付帯サービス_居宅版.Location = New System.Drawing.Point(15, 18)
        Me.btn単独付帯サービス_居宅版.Name = "btn単独付帯サービス_居宅版"
        Me.btn単独付帯サービス_居宅版.Size = New System.Drawing.Size(195, 32)
        Me.btn単独付帯サービス_居宅版.TabIndex = 0
        Me.btn単独付帯サービス_居宅版.Text = "付帯または単独サービス"
        Me.btn単独付帯サービス_居宅版.UseVisualStyleBackColor = True
        '
        'grp住宅版
        '
        Me.grp住宅版.Controls.Add(Me.btn単独付帯サービス_住宅版)
        Me.grp住宅版.Controls.Add(Me.btn居住サービス_住宅版)
        Me.grp住宅版.Controls.Add(Me.btn有料サービス_住宅版)
        Me.grp住宅版.Location = New System.Drawing.Point(41, 35)
        Me.grp住宅版.Name = "grp住宅版"
        Me.grp住宅版.Size = New System.Drawing.Size(229, 152)
        Me.grp住宅版.TabIndex = 1
        Me.grp住宅版.TabStop = False
        '
        'btn単独付帯サービス_住宅版
        '
        Me.btn単独付帯サービス_住宅版.Location = New System.Drawing.Point(15, 18)
        Me.btn単独付帯サービス_住宅版.Name = "btn単独付帯サービス_住宅版"
        Me.btn単独付帯サービス_住宅版.Size = New System.Drawing.Size(195, 32)
        Me.btn単独付帯サービス_住宅版.TabIndex = 0
        Me.btn単独付帯サービス_住宅版.Text = "付帯または単独サービス"
        Me.btn単独付帯サービス_住宅版.UseVisualStyleBackColor = True
        '
        'btn居住サービス_住宅版
        '
        Me.btn居住サービス_住宅版.Location = New System.Drawing.Point(15, 108)
        Me.btn居住サービス_住宅版.Name = "btn居住サービス_住宅版"
        Me.btn居住サービス_住宅版.Size = New System.Drawing.Size(195, 32)
        Me.btn居住サービス_住宅版.TabIndex = 2
        Me.btn居住サービス_住宅版.Text = "居住サービス"
        Me.btn居住サービス_住宅版.UseVisualStyleBackColor = True
        '
        'btn有料サービス_住宅版
        '
        Me.btn有料サービス_住宅版.Location = New System.Drawing.Point(15, 63)
        Me.btn有料サービス_住宅版.Name = "btn有料サービス_住宅版"
        Me.btn有料サービス_住宅版.Size = New System.Drawing.Size(195, 32)
        Me.btn有料サービス_住宅版.TabIndex = 1
        Me.btn有料サービス_住宅版.Text = "有料サービス"
        Me.btn有料サービス_住宅版.UseVisualStyleBackColor = True
        '
        'lbl対象年月
        '
        Me.lbl対象年月.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl対象年月.Location = New System.Drawing.Point(38, 18)
        Me.lbl対象年月.Name = "lbl対象年月"
        Me.lbl対象年月.Size = New System.Drawing.Size(236, 14)
        Me.lbl対象年月.TabIndex = 399
        Me.lbl対象年月.Text = "一括登録するサービスを選択してください。"
        Me.lbl対象年月.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp居宅版
        '
        Me.grp居宅版.Controls.Add(Me.btn有料サービス_居宅版)
        Me.grp居宅版.Controls.Add(Me.btn単独付帯サービス_居宅版)
        Me.grp居宅版.Location = New System.Drawing.Point(41, 50)
        Me.grp居宅版.Name = "grp居宅版"
        Me.grp居宅版.Size = New System.Drawing.Size(229, 118)
        Me.grp居宅版.TabIndex = 0
        Me.grp居宅版.TabStop = False
        '
        'grp施設版
        '
        Me.grp施設版.Controls.Add(Me.btn居住サービス_施設版)
        Me.grp施設版.Controls.Add(Me.btn単独付帯サービス_施設版)
        Me.grp施設版.Location = New System.Drawing.Point(41, 53)
        Me.grp施設版.Name = "grp施設版"
        Me.grp施設版.Size = New System.Drawing.Size(229, 118)
        Me.grp施設版.TabIndex = 400
        Me.grp施設版.TabStop = False
        '
        'btn居住サービス_施設版
        '
        Me.btn居住サービス_施設版.Location = New System.Drawing.Point(15, 67)
        Me.btn居住サービス_施設版.Name = "btn居住サービス_施設版"
        Me.btn居住サービス_施設版.Size = New System.Drawing.Size(195, 32)
        Me.btn居住サービス_施設版.TabIndex = 1
        Me.btn居住サービス_施設版.Text = "居住サービス"
        Me.btn居住サービス_施設版.UseVisualStyleBackColor = True
        '
        'btn単独付帯サービス_施設版
        '
        Me.btn単独付帯サービス_施設版.Location = New System.Drawing.Point(15, 18)
        Me.btn単独付帯サービス_施設版.Name = "btn単独付帯サービス_施設版"
        Me.btn単独付帯サービス_施設版.Size = New System.Drawing.Size(195, 32)
        Me.btn単独付帯サービス_施設版.TabIndex = 0
        Me.btn単独付帯サービス_施設版.Text = "付帯または単独サービス"
        Me.btn単独付帯サービス_施設版.UseVisualStyleBackColor = True
        '
        '一括登録の使い方
        '
        Me.一括登録の使い方.Location = New System.Drawing.Point(28, 206)
        Me.一括登録の使い方.Name = "一括登録の使い方"
        Me.一括登録の使い方.Size = New System.Drawing.Size(115, 43)
        Me.一括登録の使い方.TabIndex = 413
        Me.一括登録の使い方.Tag = "保存"
        Me.一括登録の使い方.Text = "新金額一括登録の使い方"
        Me.一括登録の使い方.UseVisualStyleBackColor = True
        '
        '保険外サービス選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 268)
        Me.Controls.Add(Me.一括登録の使い方)
        Me.Controls.Add(Me.grp施設版)
        Me.Controls.Add(Me.grp居宅版)
        Me.Controls.Add(Me.lbl対象年月)
        Me.Controls.Add(Me.btn終了)
        Me.Controls.Add(Me.grp住宅版)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "保険外サービス選択"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "保険外サービス　一括登録"
        Me.grp住宅版.ResumeLayout(False)
        Me.grp居宅版.ResumeLayout(False)
        Me.grp施設版.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn終了 As System.Windows.Forms.Button
    Friend WithEvents btn有料サービス_居宅版 As System.Windows.Forms.Button
    Friend WithEvents btn単独付帯サービス_居宅版 As System.Windows.Forms.Button
    Friend WithEvents grp住宅版 As System.Windows.Forms.GroupBox
    Friend WithEvents btn居住サービス_住宅版 As System.Windows.Forms.Button
    Friend WithEvents btn有料サービス_住宅版 As System.Windows.Forms.Button
    Friend WithEvents btn単独付帯サービス_住宅版 As System.Windows.Forms.Button
    Friend WithEvents lbl対象年月 As System.Windows.Forms.Label
    Friend WithEvents grp居宅版 As System.Windows.Forms.GroupBox
    Friend WithEvents grp施設版 As System.Windows.Forms.GroupBox
    Friend WithEvents btn居住サービス_施設版 As System.Windows.Forms.Button
    Friend WithEvents btn単独付帯サービス_施設版 As System.Windows.Forms.Button
    Friend WithEvents 一括登録の使い方 As System.Windows.Forms.Button
End Class
