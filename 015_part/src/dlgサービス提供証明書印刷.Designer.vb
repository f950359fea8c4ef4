<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgサービス提供証明書印刷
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgサービス提供証明書印刷))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.chk利用者全額負担 = New System.Windows.Forms.CheckBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl件数 = New System.Windows.Forms.Label()
        Me.btn全員を選択 = New System.Windows.Forms.Button()
        Me.btn全員のチェックなし = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.My一覧SelectList1 = New My一覧SelectList()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(270, 434)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'chk利用者全額負担
        '
        Me.chk利用者全額負担.AutoSize = True
        Me.chk利用者全額負担.Location = New System.Drawing.Point(16, 440)
        Me.chk利用者全額負担.Name = "chk利用者全額負担"
        Me.chk利用者全額負担.Size = New System.Drawing.Size(211, 16)
        Me.chk利用者全額負担.TabIndex = 404
        Me.chk利用者全額負担.Text = "全額利用者負担（給付率を0%）で計算"
        Me.chk利用者全額負担.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label3)
        Me.Panel14.Controls.Add(Me.Label2)
        Me.Panel14.Controls.Add(Me.Label1)
        Me.Panel14.Controls.Add(Me.My一覧SelectList1)
        Me.Panel14.Controls.Add(Me.Label19)
        Me.Panel14.Controls.Add(Me.PictureBox3)
        Me.Panel14.Location = New System.Drawing.Point(16, 15)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(398, 363)
        Me.Panel14.TabIndex = 405
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(48, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 181
        Me.Label19.Text = "氏名"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(430, 19)
        Me.PictureBox3.TabIndex = 182
        Me.PictureBox3.TabStop = False
        '
        'lbl件数
        '
        Me.lbl件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl件数.Location = New System.Drawing.Point(12, 383)
        Me.lbl件数.Name = "lbl件数"
        Me.lbl件数.Size = New System.Drawing.Size(400, 14)
        Me.lbl件数.TabIndex = 406
        Me.lbl件数.Text = "1/1 件"
        Me.lbl件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn全員を選択
        '
        Me.btn全員を選択.Location = New System.Drawing.Point(16, 398)
        Me.btn全員を選択.Name = "btn全員を選択"
        Me.btn全員を選択.Size = New System.Drawing.Size(98, 23)
        Me.btn全員を選択.TabIndex = 407
        Me.btn全員を選択.Text = "全員を選択"
        Me.btn全員を選択.UseVisualStyleBackColor = True
        '
        'btn全員のチェックなし
        '
        Me.btn全員のチェックなし.Location = New System.Drawing.Point(134, 398)
        Me.btn全員のチェックなし.Name = "btn全員のチェックなし"
        Me.btn全員のチェックなし.Size = New System.Drawing.Size(107, 23)
        Me.btn全員のチェックなし.TabIndex = 408
        Me.btn全員のチェックなし.Text = "全員のチェックなし"
        Me.btn全員のチェックなし.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(141, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 184
        Me.Label1.Text = "保険者番号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(210, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 185
        Me.Label2.Text = "被保険者番号"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(311, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 186
        Me.Label3.Text = "要介護度"
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(1, 20)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(395, 340)
        Me.My一覧SelectList1.TabIndex = 183
        '
        'dlgサービス提供証明書印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(428, 472)
        Me.Controls.Add(Me.btn全員のチェックなし)
        Me.Controls.Add(Me.btn全員を選択)
        Me.Controls.Add(Me.lbl件数)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.chk利用者全額負担)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgサービス提供証明書印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "サービス提供証明書印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents chk利用者全額負担 As CheckBox
    Friend WithEvents Panel14 As Panel
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents Label19 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents lbl件数 As Label
    Friend WithEvents btn全員を選択 As Button
    Friend WithEvents btn全員のチェックなし As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
