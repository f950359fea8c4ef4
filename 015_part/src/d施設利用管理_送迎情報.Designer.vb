<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d施設利用管理_送迎情報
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(d施設利用管理_送迎情報))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtメモ = New System.Windows.Forms.TextBox()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cbo送迎車 = New System.Windows.Forms.ComboBox()
        Me.lbl運転手 = New System.Windows.Forms.Label()
        Me.btnクリア運転手 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.lbl同行者 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblヘッダ = New System.Windows.Forms.Label()
        Me.lbl利用者名 = New System.Windows.Forms.Label()
        Me.btnクリア同行者 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "運転手"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "送迎車"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "同行者"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "送迎時のメモ"
        '
        'txtメモ
        '
        Me.txtメモ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtメモ.Location = New System.Drawing.Point(116, 196)
        Me.txtメモ.MaxLength = 1000
        Me.txtメモ.Multiline = True
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtメモ.Size = New System.Drawing.Size(602, 103)
        Me.txtメモ.TabIndex = 10
        Me.txtメモ.Text = resources.GetString("txtメモ.Text")
        '
        'btn保存
        '
        Me.btn保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn保存.Location = New System.Drawing.Point(562, 320)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 19)
        Me.btn保存.TabIndex = 12
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(646, 320)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 19)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cbo送迎車
        '
        Me.cbo送迎車.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo送迎車.FormattingEnabled = True
        Me.cbo送迎車.Location = New System.Drawing.Point(116, 69)
        Me.cbo送迎車.Name = "cbo送迎車"
        Me.cbo送迎車.Size = New System.Drawing.Size(150, 20)
        Me.cbo送迎車.TabIndex = 2
        '
        'lbl運転手
        '
        Me.lbl運転手.BackColor = System.Drawing.SystemColors.Window
        Me.lbl運転手.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl運転手.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl運転手.Location = New System.Drawing.Point(116, 113)
        Me.lbl運転手.Name = "lbl運転手"
        Me.lbl運転手.Size = New System.Drawing.Size(190, 20)
        Me.lbl運転手.TabIndex = 4
        Me.lbl運転手.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnクリア運転手
        '
        Me.btnクリア運転手.Location = New System.Drawing.Point(312, 113)
        Me.btnクリア運転手.Name = "btnクリア運転手"
        Me.btnクリア運転手.Size = New System.Drawing.Size(52, 19)
        Me.btnクリア運転手.TabIndex = 5
        Me.btnクリア運転手.Text = "クリア"
        Me.btnクリア運転手.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn削除.Location = New System.Drawing.Point(116, 320)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 19)
        Me.btn削除.TabIndex = 11
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'lbl同行者
        '
        Me.lbl同行者.BackColor = System.Drawing.SystemColors.Window
        Me.lbl同行者.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl同行者.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl同行者.Location = New System.Drawing.Point(116, 152)
        Me.lbl同行者.Name = "lbl同行者"
        Me.lbl同行者.Size = New System.Drawing.Size(235, 20)
        Me.lbl同行者.TabIndex = 7
        Me.lbl同行者.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblヘッダ)
        Me.Panel1.Controls.Add(Me.lbl利用者名)
        Me.Panel1.Location = New System.Drawing.Point(25, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 27)
        Me.Panel1.TabIndex = 0
        '
        'lblヘッダ
        '
        Me.lblヘッダ.AutoSize = True
        Me.lblヘッダ.Location = New System.Drawing.Point(3, 6)
        Me.lblヘッダ.Name = "lblヘッダ"
        Me.lblヘッダ.Size = New System.Drawing.Size(185, 12)
        Me.lblヘッダ.TabIndex = 0
        Me.lblヘッダ.Text = "平成26年08月04日　入所・迎　09:00"
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(228, 4)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(168, 15)
        Me.lbl利用者名.TabIndex = 1
        Me.lbl利用者名.Text = "介護 太郎ああああああああ"
        '
        'btnクリア同行者
        '
        Me.btnクリア同行者.Location = New System.Drawing.Point(357, 153)
        Me.btnクリア同行者.Name = "btnクリア同行者"
        Me.btnクリア同行者.Size = New System.Drawing.Size(52, 19)
        Me.btnクリア同行者.TabIndex = 8
        Me.btnクリア同行者.Text = "クリア"
        Me.btnクリア同行者.UseVisualStyleBackColor = True
        '
        'd施設利用管理_送迎情報
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(741, 357)
        Me.Controls.Add(Me.btnクリア同行者)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl同行者)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btnクリア運転手)
        Me.Controls.Add(Me.lbl運転手)
        Me.Controls.Add(Me.cbo送迎車)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtメモ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d施設利用管理_送迎情報"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "送迎車／運転手／同行者／メモの設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cbo送迎車 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl運転手 As System.Windows.Forms.Label
    Friend WithEvents btnクリア運転手 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents lbl同行者 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblヘッダ As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents btnクリア同行者 As System.Windows.Forms.Button
End Class
