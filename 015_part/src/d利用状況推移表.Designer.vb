<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d利用状況推移表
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkTanki = New System.Windows.Forms.CheckBox()
        Me.ChkNyusho = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtTankiNinzu = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtNyushoNinzu = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblTeiinNyusho = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ChkShinseichu = New System.Windows.Forms.CheckBox()
        Me.ChkMuko = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ChkGaihaku = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.MdtPrintDate = New 施設版.MyDate()
        Me.ChkSonota = New System.Windows.Forms.CheckBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "利用状況推移表を出力します。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "印刷日付："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkSonota)
        Me.GroupBox2.Controls.Add(Me.ChkTanki)
        Me.GroupBox2.Controls.Add(Me.ChkNyusho)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(277, 84)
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
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtTankiNinzu)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtNyushoNinzu)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LblTeiinNyusho)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 72)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "定員"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(136, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "人"
        '
        'TxtTankiNinzu
        '
        Me.TxtTankiNinzu.Location = New System.Drawing.Point(99, 40)
        Me.TxtTankiNinzu.Name = "TxtTankiNinzu"
        Me.TxtTankiNinzu.Size = New System.Drawing.Size(31, 19)
        Me.TxtTankiNinzu.TabIndex = 8
        Me.TxtTankiNinzu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(136, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "人"
        '
        'TxtNyushoNinzu
        '
        Me.TxtNyushoNinzu.Location = New System.Drawing.Point(99, 15)
        Me.TxtNyushoNinzu.Name = "TxtNyushoNinzu"
        Me.TxtNyushoNinzu.Size = New System.Drawing.Size(31, 19)
        Me.TxtNyushoNinzu.TabIndex = 7
        Me.TxtNyushoNinzu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 43)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ショートステイ："
        '
        'LblTeiinNyusho
        '
        Me.LblTeiinNyusho.AutoSize = True
        Me.LblTeiinNyusho.Location = New System.Drawing.Point(18, 18)
        Me.LblTeiinNyusho.Margin = New System.Windows.Forms.Padding(3)
        Me.LblTeiinNyusho.Name = "LblTeiinNyusho"
        Me.LblTeiinNyusho.Size = New System.Drawing.Size(35, 12)
        Me.LblTeiinNyusho.TabIndex = 0
        Me.LblTeiinNyusho.Text = "入所："
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ChkShinseichu)
        Me.GroupBox3.Controls.Add(Me.ChkMuko)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 322)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(277, 67)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "集計対象"
        '
        'ChkShinseichu
        '
        Me.ChkShinseichu.AutoSize = True
        Me.ChkShinseichu.Location = New System.Drawing.Point(20, 40)
        Me.ChkShinseichu.Name = "ChkShinseichu"
        Me.ChkShinseichu.Size = New System.Drawing.Size(137, 16)
        Me.ChkShinseichu.TabIndex = 2
        Me.ChkShinseichu.Text = "申請中の利用者を含む"
        Me.ChkShinseichu.UseVisualStyleBackColor = True
        '
        'ChkMuko
        '
        Me.ChkMuko.AutoSize = True
        Me.ChkMuko.Checked = True
        Me.ChkMuko.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkMuko.Location = New System.Drawing.Point(20, 18)
        Me.ChkMuko.Name = "ChkMuko"
        Me.ChkMuko.Size = New System.Drawing.Size(125, 16)
        Me.ChkMuko.TabIndex = 1
        Me.ChkMuko.Text = "無効の利用者を含む"
        Me.ChkMuko.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.ChkGaihaku)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 253)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(277, 63)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "延べ人数"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 40)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "（国保連請求様式に記載する外泊日を参照します）"
        '
        'ChkGaihaku
        '
        Me.ChkGaihaku.AutoSize = True
        Me.ChkGaihaku.Location = New System.Drawing.Point(20, 18)
        Me.ChkGaihaku.Name = "ChkGaihaku"
        Me.ChkGaihaku.Size = New System.Drawing.Size(142, 16)
        Me.ChkGaihaku.TabIndex = 0
        Me.ChkGaihaku.Text = "入院・外泊日数を含める"
        Me.ChkGaihaku.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(82, 404)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 7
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
        'MdtPrintDate
        '
        Me.MdtPrintDate._MyIsReadOnly = False
        Me.MdtPrintDate._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MdtPrintDate._MyIsボタン表示 = True
        Me.MdtPrintDate._My日付 = New Date(CType(0, Long))
        Me.MdtPrintDate.BackColor = System.Drawing.Color.White
        Me.MdtPrintDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MdtPrintDate.Location = New System.Drawing.Point(77, 60)
        Me.MdtPrintDate.Name = "MdtPrintDate"
        Me.MdtPrintDate.NotChanging = False
        Me.MdtPrintDate.Size = New System.Drawing.Size(126, 19)
        Me.MdtPrintDate.TabIndex = 2
        '
        'ChkSonota
        '
        Me.ChkSonota.AutoSize = True
        Me.ChkSonota.Checked = True
        Me.ChkSonota.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSonota.Location = New System.Drawing.Point(20, 62)
        Me.ChkSonota.Name = "ChkSonota"
        Me.ChkSonota.Size = New System.Drawing.Size(174, 16)
        Me.ChkSonota.TabIndex = 3
        Me.ChkSonota.Text = "その他（介護サービスの利用無）"
        Me.ChkSonota.UseVisualStyleBackColor = True
        '
        'd利用状況推移表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 443)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MdtPrintDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Text = "利用状況推移表を出力する"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d利用状況推移表"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MdtPrintDate As 施設版.MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTanki As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNyusho As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtTankiNinzu As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtNyushoNinzu As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblTeiinNyusho As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkShinseichu As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMuko As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ChkGaihaku As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ChkSonota As System.Windows.Forms.CheckBox
End Class
