<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f入所判定リスト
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox()
        Me.lbl年月 = New System.Windows.Forms.Label()
        Me.chk無効 = New System.Windows.Forms.CheckBox()
        Me.panel氏名リスト = New System.Windows.Forms.Panel()
        Me.MyNameList1 = New 施設版.MyNameList()
        Me.panelオプション = New System.Windows.Forms.Panel()
        Me.lbl役職 = New System.Windows.Forms.Label()
        Me.cmb役職 = New System.Windows.Forms.ComboBox()
        Me.MyBtnRight = New 施設版.MyButton()
        Me.MyBtnLeft = New 施設版.MyButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel氏名リスト.SuspendLayout()
        Me.panelオプション.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(6, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 2)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'cmb対象年月
        '
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.Location = New System.Drawing.Point(33, 9)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(99, 20)
        Me.cmb対象年月.TabIndex = 4
        '
        'lbl年月
        '
        Me.lbl年月.AutoSize = True
        Me.lbl年月.Location = New System.Drawing.Point(4, 14)
        Me.lbl年月.Name = "lbl年月"
        Me.lbl年月.Size = New System.Drawing.Size(29, 12)
        Me.lbl年月.TabIndex = 3
        Me.lbl年月.Text = "年月"
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(164, 11)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 2
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'panel氏名リスト
        '
        Me.panel氏名リスト.Controls.Add(Me.MyNameList1)
        Me.panel氏名リスト.Location = New System.Drawing.Point(2, 64)
        Me.panel氏名リスト.Name = "panel氏名リスト"
        Me.panel氏名リスト.Size = New System.Drawing.Size(240, 570)
        Me.panel氏名リスト.TabIndex = 9
        '
        'MyNameList1
        '
        Me.MyNameList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyNameList1.ListIndex = -1
        Me.MyNameList1.Location = New System.Drawing.Point(0, 0)
        Me.MyNameList1.Name = "MyNameList1"
        Me.MyNameList1.Size = New System.Drawing.Size(240, 570)
        Me.MyNameList1.TabIndex = 2
        '
        'panelオプション
        '
        Me.panelオプション.Controls.Add(Me.lbl役職)
        Me.panelオプション.Controls.Add(Me.cmb役職)
        Me.panelオプション.Controls.Add(Me.MyBtnRight)
        Me.panelオプション.Controls.Add(Me.MyBtnLeft)
        Me.panelオプション.Controls.Add(Me.PictureBox1)
        Me.panelオプション.Controls.Add(Me.cmb対象年月)
        Me.panelオプション.Controls.Add(Me.lbl年月)
        Me.panelオプション.Controls.Add(Me.chk無効)
        Me.panelオプション.Location = New System.Drawing.Point(2, 1)
        Me.panelオプション.Name = "panelオプション"
        Me.panelオプション.Size = New System.Drawing.Size(240, 63)
        Me.panelオプション.TabIndex = 10
        '
        'lbl役職
        '
        Me.lbl役職.AutoSize = True
        Me.lbl役職.Location = New System.Drawing.Point(4, 36)
        Me.lbl役職.Name = "lbl役職"
        Me.lbl役職.Size = New System.Drawing.Size(29, 12)
        Me.lbl役職.TabIndex = 11
        Me.lbl役職.Text = "役職"
        '
        'cmb役職
        '
        Me.cmb役職.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb役職.FormattingEnabled = True
        Me.cmb役職.Location = New System.Drawing.Point(33, 31)
        Me.cmb役職.Name = "cmb役職"
        Me.cmb役職.Size = New System.Drawing.Size(125, 20)
        Me.cmb役職.TabIndex = 10
        '
        'MyBtnRight
        '
        Me.MyBtnRight._MyIs選択状態 = False
        Me.MyBtnRight._Myツールチップ = ""
        Me.MyBtnRight._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(160, 160, 160)
        Me.MyBtnRight._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnRight._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtnRight._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._Myボタンタイプ = FCLib.en.ButtonType.通常
        Me.MyBtnRight._My文字列 = ">>"
        Me.MyBtnRight._My文字列フォント = Nothing
        Me.MyBtnRight._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtnRight._My無効_右下枠色 = System.Drawing.Color.FromArgb(160, 160, 160)
        Me.MyBtnRight._My無効_左上枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnRight._My無効_文字色 = System.Drawing.Color.FromArgb(200, 200, 200)
        Me.MyBtnRight._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._My通常_右下枠色 = System.Drawing.Color.FromArgb(160, 160, 160)
        Me.MyBtnRight._My通常_左上枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnRight._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtnRight._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._My選択中_右下枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnRight._My選択中_左上枠色 = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.MyBtnRight._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtnRight._My選択中_表面色 = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.MyBtnRight.Location = New System.Drawing.Point(214, 4)
        Me.MyBtnRight.Name = "MyBtnRight"
        Me.MyBtnRight.Size = New System.Drawing.Size(22, 16)
        Me.MyBtnRight.TabIndex = 9
        Me.MyBtnRight.Visible = False
        '
        'MyBtnLeft
        '
        Me.MyBtnLeft._MyIs選択状態 = False
        Me.MyBtnLeft._Myツールチップ = ""
        Me.MyBtnLeft._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(160, 160, 160)
        Me.MyBtnLeft._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnLeft._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtnLeft._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._Myボタンタイプ = FCLib.en.ButtonType.通常
        Me.MyBtnLeft._My文字列 = "<<"
        Me.MyBtnLeft._My文字列フォント = Nothing
        Me.MyBtnLeft._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtnLeft._My無効_右下枠色 = System.Drawing.Color.FromArgb(160, 160, 160)
        Me.MyBtnLeft._My無効_左上枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnLeft._My無効_文字色 = System.Drawing.Color.FromArgb(200, 200, 200)
        Me.MyBtnLeft._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._My通常_右下枠色 = System.Drawing.Color.FromArgb(160, 160, 160)
        Me.MyBtnLeft._My通常_左上枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnLeft._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtnLeft._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._My選択中_右下枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
        Me.MyBtnLeft._My選択中_左上枠色 = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.MyBtnLeft._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtnLeft._My選択中_表面色 = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.MyBtnLeft.Location = New System.Drawing.Point(5, 4)
        Me.MyBtnLeft.Name = "MyBtnLeft"
        Me.MyBtnLeft.Size = New System.Drawing.Size(22, 16)
        Me.MyBtnLeft.TabIndex = 8
        Me.MyBtnLeft.Visible = False
        '
        'f入所判定リスト
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(244, 635)
        Me.Controls.Add(Me.panel氏名リスト)
        Me.Controls.Add(Me.panelオプション)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f入所判定リスト"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "利用者リスト"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel氏名リスト.ResumeLayout(False)
        Me.panelオプション.ResumeLayout(False)
        Me.panelオプション.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents cmb対象年月 As ComboBox
    Friend WithEvents lbl年月 As Label
    Friend WithEvents chk無効 As CheckBox
    Friend WithEvents MyBtnLeft As MyButton
    Friend WithEvents MyNameList1 As MyNameList
    Friend WithEvents panel氏名リスト As Panel
    Friend WithEvents MyBtnRight As MyButton
    Friend WithEvents panelオプション As Panel
    Friend WithEvents lbl役職 As Label
    Friend WithEvents cmb役職 As ComboBox
End Class
