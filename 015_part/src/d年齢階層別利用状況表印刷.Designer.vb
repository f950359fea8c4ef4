<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d年齢階層別利用状況表印刷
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ChkTanki = New System.Windows.Forms.CheckBox
        Me.ChkNyusho = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RbtnKikan = New System.Windows.Forms.RadioButton
        Me.RbtnKijun = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GrpKaisoSettei = New System.Windows.Forms.GroupBox
        Me.GrpKaiso = New System.Windows.Forms.GroupBox
        Me.LblKaiso5 = New System.Windows.Forms.Label
        Me.LblKaiso4 = New System.Windows.Forms.Label
        Me.LblKaiso3 = New System.Windows.Forms.Label
        Me.LblKaiso2 = New System.Windows.Forms.Label
        Me.LblKaiso1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtMax = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtHani = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RbtnMiman = New System.Windows.Forms.RadioButton
        Me.RbtnIka = New System.Windows.Forms.RadioButton
        Me.TxtMin = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MdtKijunbi = New MyDate
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpKaisoSettei.SuspendLayout()
        Me.GrpKaiso.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "基準日："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ChkTanki)
        Me.GroupBox2.Controls.Add(Me.ChkNyusho)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(277, 65)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "対象サービス"
        '
        'ChkTanki
        '
        Me.ChkTanki.AutoSize = True
        Me.ChkTanki.Checked = True
        Me.ChkTanki.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTanki.Location = New System.Drawing.Point(20, 40)
        Me.ChkTanki.Name = "ChkTanki"
        Me.ChkTanki.Size = New System.Drawing.Size(85, 16)
        Me.ChkTanki.TabIndex = 1
        Me.ChkTanki.Text = "ショートステイ"
        Me.ChkTanki.UseVisualStyleBackColor = True
        '
        'ChkNyusho
        '
        Me.ChkNyusho.AutoSize = True
        Me.ChkNyusho.Checked = True
        Me.ChkNyusho.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkNyusho.Location = New System.Drawing.Point(20, 18)
        Me.ChkNyusho.Name = "ChkNyusho"
        Me.ChkNyusho.Size = New System.Drawing.Size(48, 16)
        Me.ChkNyusho.TabIndex = 0
        Me.ChkNyusho.Text = "入所"
        Me.ChkNyusho.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.RbtnKikan)
        Me.GroupBox1.Controls.Add(Me.RbtnKijun)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 65)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "対象期間"
        '
        'RbtnKikan
        '
        Me.RbtnKikan.AutoSize = True
        Me.RbtnKikan.Location = New System.Drawing.Point(20, 40)
        Me.RbtnKikan.Name = "RbtnKikan"
        Me.RbtnKikan.Size = New System.Drawing.Size(136, 16)
        Me.RbtnKikan.TabIndex = 1
        Me.RbtnKikan.TabStop = True
        Me.RbtnKikan.Text = "基準日を含む月の状況"
        Me.RbtnKikan.UseVisualStyleBackColor = True
        '
        'RbtnKijun
        '
        Me.RbtnKijun.AutoSize = True
        Me.RbtnKijun.Checked = True
        Me.RbtnKijun.Location = New System.Drawing.Point(20, 18)
        Me.RbtnKijun.Name = "RbtnKijun"
        Me.RbtnKijun.Size = New System.Drawing.Size(117, 16)
        Me.RbtnKijun.TabIndex = 0
        Me.RbtnKijun.TabStop = True
        Me.RbtnKijun.Text = "基準日時点の状況"
        Me.RbtnKijun.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(84, 341)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(98, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ(プレビュー)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(108, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(97, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GrpKaisoSettei
        '
        Me.GrpKaisoSettei.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpKaisoSettei.Controls.Add(Me.GrpKaiso)
        Me.GrpKaisoSettei.Controls.Add(Me.Label6)
        Me.GrpKaisoSettei.Controls.Add(Me.TxtMax)
        Me.GrpKaisoSettei.Controls.Add(Me.Label7)
        Me.GrpKaisoSettei.Controls.Add(Me.Label5)
        Me.GrpKaisoSettei.Controls.Add(Me.Label4)
        Me.GrpKaisoSettei.Controls.Add(Me.TxtHani)
        Me.GrpKaisoSettei.Controls.Add(Me.Label3)
        Me.GrpKaisoSettei.Controls.Add(Me.GroupBox4)
        Me.GrpKaisoSettei.Controls.Add(Me.TxtMin)
        Me.GrpKaisoSettei.Controls.Add(Me.Label1)
        Me.GrpKaisoSettei.Location = New System.Drawing.Point(14, 201)
        Me.GrpKaisoSettei.Name = "GrpKaisoSettei"
        Me.GrpKaisoSettei.Size = New System.Drawing.Size(277, 131)
        Me.GrpKaisoSettei.TabIndex = 4
        Me.GrpKaisoSettei.TabStop = False
        Me.GrpKaisoSettei.Text = "階層設定"
        '
        'GrpKaiso
        '
        Me.GrpKaiso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpKaiso.Controls.Add(Me.LblKaiso5)
        Me.GrpKaiso.Controls.Add(Me.LblKaiso4)
        Me.GrpKaiso.Controls.Add(Me.LblKaiso3)
        Me.GrpKaiso.Controls.Add(Me.LblKaiso2)
        Me.GrpKaiso.Controls.Add(Me.LblKaiso1)
        Me.GrpKaiso.Location = New System.Drawing.Point(141, 13)
        Me.GrpKaiso.Name = "GrpKaiso"
        Me.GrpKaiso.Size = New System.Drawing.Size(127, 108)
        Me.GrpKaiso.TabIndex = 7
        Me.GrpKaiso.TabStop = False
        Me.GrpKaiso.Text = "年齢階層"
        '
        'LblKaiso5
        '
        Me.LblKaiso5.Location = New System.Drawing.Point(6, 90)
        Me.LblKaiso5.Margin = New System.Windows.Forms.Padding(3)
        Me.LblKaiso5.Name = "LblKaiso5"
        Me.LblKaiso5.Size = New System.Drawing.Size(115, 14)
        Me.LblKaiso5.TabIndex = 13
        Me.LblKaiso5.Text = "階層5"
        '
        'LblKaiso4
        '
        Me.LblKaiso4.Location = New System.Drawing.Point(6, 72)
        Me.LblKaiso4.Margin = New System.Windows.Forms.Padding(3)
        Me.LblKaiso4.Name = "LblKaiso4"
        Me.LblKaiso4.Size = New System.Drawing.Size(115, 14)
        Me.LblKaiso4.TabIndex = 12
        Me.LblKaiso4.Text = "階層4"
        '
        'LblKaiso3
        '
        Me.LblKaiso3.Location = New System.Drawing.Point(6, 54)
        Me.LblKaiso3.Margin = New System.Windows.Forms.Padding(3)
        Me.LblKaiso3.Name = "LblKaiso3"
        Me.LblKaiso3.Size = New System.Drawing.Size(115, 14)
        Me.LblKaiso3.TabIndex = 11
        Me.LblKaiso3.Text = "階層3"
        '
        'LblKaiso2
        '
        Me.LblKaiso2.Location = New System.Drawing.Point(6, 36)
        Me.LblKaiso2.Margin = New System.Windows.Forms.Padding(3)
        Me.LblKaiso2.Name = "LblKaiso2"
        Me.LblKaiso2.Size = New System.Drawing.Size(115, 14)
        Me.LblKaiso2.TabIndex = 10
        Me.LblKaiso2.Text = "階層2"
        '
        'LblKaiso1
        '
        Me.LblKaiso1.Location = New System.Drawing.Point(6, 18)
        Me.LblKaiso1.Margin = New System.Windows.Forms.Padding(3)
        Me.LblKaiso1.Name = "LblKaiso1"
        Me.LblKaiso1.Size = New System.Drawing.Size(115, 14)
        Me.LblKaiso1.TabIndex = 6
        Me.LblKaiso1.Text = "階層1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(117, 71)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "歳"
        '
        'TxtMax
        '
        Me.TxtMax.Location = New System.Drawing.Point(85, 68)
        Me.TxtMax.MaxLength = 3
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.Size = New System.Drawing.Size(26, 19)
        Me.TxtMax.TabIndex = 5
        Me.TxtMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 71)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "最大値："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(117, 21)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "歳"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(117, 46)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "歳"
        '
        'TxtHani
        '
        Me.TxtHani.Location = New System.Drawing.Point(85, 43)
        Me.TxtHani.MaxLength = 3
        Me.TxtHani.Name = "TxtHani"
        Me.TxtHani.Size = New System.Drawing.Size(26, 19)
        Me.TxtHani.TabIndex = 3
        Me.TxtHani.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 46)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "階層範囲："
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RbtnMiman)
        Me.GroupBox4.Controls.Add(Me.RbtnIka)
        Me.GroupBox4.Location = New System.Drawing.Point(21, 87)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(108, 33)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'RbtnMiman
        '
        Me.RbtnMiman.AutoSize = True
        Me.RbtnMiman.Location = New System.Drawing.Point(59, 11)
        Me.RbtnMiman.Name = "RbtnMiman"
        Me.RbtnMiman.Size = New System.Drawing.Size(47, 16)
        Me.RbtnMiman.TabIndex = 1
        Me.RbtnMiman.Text = "未満"
        Me.RbtnMiman.UseVisualStyleBackColor = True
        '
        'RbtnIka
        '
        Me.RbtnIka.AutoSize = True
        Me.RbtnIka.Checked = True
        Me.RbtnIka.Location = New System.Drawing.Point(6, 11)
        Me.RbtnIka.Name = "RbtnIka"
        Me.RbtnIka.Size = New System.Drawing.Size(47, 16)
        Me.RbtnIka.TabIndex = 0
        Me.RbtnIka.TabStop = True
        Me.RbtnIka.Text = "以下"
        Me.RbtnIka.UseVisualStyleBackColor = True
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(85, 18)
        Me.TxtMin.MaxLength = 3
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Size = New System.Drawing.Size(26, 19)
        Me.TxtMin.TabIndex = 1
        Me.TxtMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "最小値："
        '
        'MdtKijunbi
        '
        Me.MdtKijunbi._MyIsReadOnly = False
        Me.MdtKijunbi._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MdtKijunbi._MyIsボタン表示 = True
        Me.MdtKijunbi._My日付 = New Date(CType(0, Long))
        Me.MdtKijunbi.BackColor = System.Drawing.Color.White
        Me.MdtKijunbi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MdtKijunbi.Location = New System.Drawing.Point(67, 23)
        Me.MdtKijunbi.Name = "MdtKijunbi"
        Me.MdtKijunbi.Size = New System.Drawing.Size(126, 19)
        Me.MdtKijunbi.TabIndex = 1
        '
        'd年齢階層別利用状況表印刷
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(305, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpKaisoSettei)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MdtKijunbi)
        Me.Controls.Add(Me.Label2)
        Me.Text = "年齢階層別利用状況表印刷"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d年齢階層別利用状況表印刷"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GrpKaisoSettei.ResumeLayout(False)
        Me.GrpKaisoSettei.PerformLayout()
        Me.GrpKaiso.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MdtKijunbi As MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTanki As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNyusho As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnKikan As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnKijun As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GrpKaisoSettei As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtMax As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtHani As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnMiman As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnIka As System.Windows.Forms.RadioButton
    Friend WithEvents TxtMin As System.Windows.Forms.TextBox
    Friend WithEvents LblKaiso5 As System.Windows.Forms.Label
    Friend WithEvents LblKaiso4 As System.Windows.Forms.Label
    Friend WithEvents LblKaiso3 As System.Windows.Forms.Label
    Friend WithEvents LblKaiso2 As System.Windows.Forms.Label
    Friend WithEvents LblKaiso1 As System.Windows.Forms.Label
    Friend WithEvents GrpKaiso As System.Windows.Forms.GroupBox
End Class
