<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class fR4_3_専門職コメント
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.My詳細行パネル_R4_3_専門職コメント1 = New 施設版.My詳細行パネル_R4_3_専門職コメント()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.MyDate1 = New 施設版.MyDate()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        Me.btn新規.Visible = False
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Items.AddRange(New Object() {"ID000001"})
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(766, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(218, 20)
        Me.cmbアセスメント作成日.TabIndex = 5
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'MyR4_verticalPageButtion1
        '
        Me.MyR4_verticalPageButtion1._ボタン状態 = 施設版.MyR4_verticalPageButtion.enIsボタン状態.インテーク
        Me.MyR4_verticalPageButtion1.AutoScroll = True
        Me.MyR4_verticalPageButtion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.MyR4_verticalPageButtion1.Location = New System.Drawing.Point(24, 114)
        Me.MyR4_verticalPageButtion1.Name = "MyR4_verticalPageButtion1"
        Me.MyR4_verticalPageButtion1.Size = New System.Drawing.Size(180, 527)
        Me.MyR4_verticalPageButtion1.TabIndex = 0
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.アセスメント
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(0L)
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(0L)
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(0L)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 10
        '
        'My詳細行パネル_R4_3_専門職コメント1
        '
        Me.My詳細行パネル_R4_3_専門職コメント1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My詳細行パネル_R4_3_専門職コメント1.Location = New System.Drawing.Point(210, 114)
        Me.My詳細行パネル_R4_3_専門職コメント1.Name = "My詳細行パネル_R4_3_専門職コメント1"
        Me.My詳細行パネル_R4_3_専門職コメント1.Selected = False
        Me.My詳細行パネル_R4_3_専門職コメント1.Size = New System.Drawing.Size(769, 527)
        Me.My詳細行パネル_R4_3_専門職コメント1.TabIndex = 264
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(692, 607)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 14)
        Me.Label1.TabIndex = 266
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb担当者
        '
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(831, 604)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(143, 20)
        Me.cmb担当者.TabIndex = 265
        Me.cmb担当者.Tag = "担当者ID"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(0L)
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(543, 605)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 267
        Me.MyDate1.Tag = "年月日"
        '
        'fR4_3_専門職コメント
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.MyDate1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb担当者)
        Me.Controls.Add(Me.My詳細行パネル_R4_3_専門職コメント1)
        Me.Controls.Add(Me.MyR4_verticalPageButtion1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fR4_3_専門職コメント"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents MyR4_verticalPageButtion1 As MyR4_verticalPageButtion
    Friend WithEvents My詳細行パネル_R4_3_専門職コメント1 As My詳細行パネル_R4_3_専門職コメント
    Friend WithEvents Label1 As Label
    Friend WithEvents cmb担当者 As ComboBox
    Friend WithEvents MyDate1 As MyDate
End Class
