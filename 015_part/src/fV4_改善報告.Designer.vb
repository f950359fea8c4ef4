<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_改善報告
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_改善報告))
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.警告List = New 施設版.MyGradSelectList()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.My日付表示パネル1 = New 施設版.My日付表示パネル()
        Me.btn設定 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk提案 = New System.Windows.Forms.CheckBox()
        Me.chk事故 = New System.Windows.Forms.CheckBox()
        Me.chk予防 = New System.Windows.Forms.CheckBox()
        Me.chkヒヤリハット = New System.Windows.Forms.CheckBox()
        Me.chk苦情 = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(866, 58)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(54, 22)
        Me.btn印刷.TabIndex = 542
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(806, 58)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(54, 22)
        Me.btn新規.TabIndex = 636
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.lbl氏名)
        Me.Panel2.Controls.Add(Me.警告List)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(20, 168)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(959, 472)
        Me.Panel2.TabIndex = 700
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(857, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 12)
        Me.Label5.TabIndex = 709
        Me.Label5.Text = "フォロー数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(677, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 708
        Me.Label4.Text = "発見日時"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(575, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 707
        Me.Label3.Text = "報告者"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(437, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 706
        Me.Label2.Text = "分類"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(163, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 705
        Me.Label1.Text = "件名"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(875, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(79, 21)
        Me.PictureBox3.TabIndex = 704
        Me.PictureBox3.TabStop = False
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl氏名.ForeColor = System.Drawing.Color.Black
        Me.lbl氏名.Location = New System.Drawing.Point(9, 4)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(53, 12)
        Me.lbl氏名.TabIndex = 310
        Me.lbl氏名.Text = "処理状態"
        '
        '警告List
        '
        Me.警告List._MyIs有効_ホイール = False
        Me.警告List._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.警告List._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.警告List._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.警告List._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.警告List._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.警告List._My無効_左上枠色 = System.Drawing.Color.White
        Me.警告List._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.警告List._My無効_表面色 = System.Drawing.Color.White
        Me.警告List._My行の高さ = 17
        Me.警告List._My行表示_無変化 = False
        Me.警告List._My行間 = 0
        Me.警告List._My行頭Index = -1
        Me.警告List._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.警告List._My通常_左上枠色 = System.Drawing.Color.White
        Me.警告List._My通常_文字色 = System.Drawing.Color.Black
        Me.警告List._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.警告List._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.警告List._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.警告List._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.警告List._My選択中_文字色 = System.Drawing.Color.White
        Me.警告List._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.警告List.ListIndex = -1
        Me.警告List.ListIndexWithNoEvent = -1
        Me.警告List.Location = New System.Drawing.Point(1, 22)
        Me.警告List.Name = "警告List"
        Me.警告List.Size = New System.Drawing.Size(956, 448)
        Me.警告List.TabIndex = 309
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(878, 21)
        Me.PictureBox2.TabIndex = 290
        Me.PictureBox2.TabStop = False
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = 施設版.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2011, 1, 11, 19, 54, 5, 923)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = 施設版.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 702
        '
        'btn設定
        '
        Me.btn設定.Location = New System.Drawing.Point(926, 58)
        Me.btn設定.Name = "btn設定"
        Me.btn設定.Size = New System.Drawing.Size(54, 22)
        Me.btn設定.TabIndex = 703
        Me.btn設定.Tag = ""
        Me.btn設定.Text = "設定"
        Me.btn設定.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.chk提案)
        Me.GroupBox1.Controls.Add(Me.chk事故)
        Me.GroupBox1.Controls.Add(Me.chk予防)
        Me.GroupBox1.Controls.Add(Me.chkヒヤリハット)
        Me.GroupBox1.Controls.Add(Me.chk苦情)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 114)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 37)
        Me.GroupBox1.TabIndex = 704
        Me.GroupBox1.TabStop = False
        '
        'chk提案
        '
        Me.chk提案.AutoSize = True
        Me.chk提案.Location = New System.Drawing.Point(317, 15)
        Me.chk提案.Name = "chk提案"
        Me.chk提案.Size = New System.Drawing.Size(56, 16)
        Me.chk提案.TabIndex = 4
        Me.chk提案.Tag = ""
        Me.chk提案.Text = "提　案"
        Me.chk提案.UseVisualStyleBackColor = True
        '
        'chk事故
        '
        Me.chk事故.AutoSize = True
        Me.chk事故.Location = New System.Drawing.Point(11, 15)
        Me.chk事故.Name = "chk事故"
        Me.chk事故.Size = New System.Drawing.Size(56, 16)
        Me.chk事故.TabIndex = 0
        Me.chk事故.Tag = ""
        Me.chk事故.Text = "事　故"
        Me.chk事故.UseVisualStyleBackColor = True
        '
        'chk予防
        '
        Me.chk予防.AutoSize = True
        Me.chk予防.Location = New System.Drawing.Point(238, 15)
        Me.chk予防.Name = "chk予防"
        Me.chk予防.Size = New System.Drawing.Size(56, 16)
        Me.chk予防.TabIndex = 3
        Me.chk予防.Tag = ""
        Me.chk予防.Text = "予　防"
        Me.chk予防.UseVisualStyleBackColor = True
        '
        'chkヒヤリハット
        '
        Me.chkヒヤリハット.AutoSize = True
        Me.chkヒヤリハット.Location = New System.Drawing.Point(83, 15)
        Me.chkヒヤリハット.Name = "chkヒヤリハット"
        Me.chkヒヤリハット.Size = New System.Drawing.Size(74, 16)
        Me.chkヒヤリハット.TabIndex = 1
        Me.chkヒヤリハット.Tag = ""
        Me.chkヒヤリハット.Text = "ヒヤリハット"
        Me.chkヒヤリハット.UseVisualStyleBackColor = True
        '
        'chk苦情
        '
        Me.chk苦情.AutoSize = True
        Me.chk苦情.Location = New System.Drawing.Point(166, 15)
        Me.chk苦情.Name = "chk苦情"
        Me.chk苦情.Size = New System.Drawing.Size(56, 16)
        Me.chk苦情.TabIndex = 2
        Me.chk苦情.Tag = ""
        Me.chk苦情.Text = "苦　情"
        Me.chk苦情.UseVisualStyleBackColor = True
        '
        'fV4_改善報告
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn設定)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_改善報告"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents 警告List As 施設版.MyGradSelectList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents My日付表示パネル1 As 施設版.My日付表示パネル
    Friend WithEvents btn設定 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk提案 As System.Windows.Forms.CheckBox
    Friend WithEvents chk事故 As System.Windows.Forms.CheckBox
    Friend WithEvents chk予防 As System.Windows.Forms.CheckBox
    Friend WithEvents chkヒヤリハット As System.Windows.Forms.CheckBox
    Friend WithEvents chk苦情 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
