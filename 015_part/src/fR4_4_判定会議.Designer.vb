<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_4_判定会議
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblサービス = New System.Windows.Forms.Label()
        Me.lbl利用 = New System.Windows.Forms.Label()
        Me.gb判定理由 = New System.Windows.Forms.GroupBox()
        Me.txt判定理由 = New 施設版.TransTextbox()
        Me.gb会議録 = New System.Windows.Forms.GroupBox()
        Me.txt会議録 = New 施設版.TransTextbox()
        Me.gb判定結果 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.gb出席者 = New System.Windows.Forms.GroupBox()
        Me.MyButton1 = New 施設版.MyButton()
        Me.MyPanel_R4_判定会議_出席者1 = New 施設版.MyPanel_R4_判定会議_出席者()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MyDate1 = New 施設版.MyDate()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gb判定理由.SuspendLayout()
        Me.gb会議録.SuspendLayout()
        Me.gb判定結果.SuspendLayout()
        Me.gb出席者.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(214, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 526)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.gb判定理由)
        Me.Panel2.Controls.Add(Me.gb会議録)
        Me.Panel2.Controls.Add(Me.gb判定結果)
        Me.Panel2.Controls.Add(Me.gb出席者)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(740, 456)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblサービス)
        Me.GroupBox3.Controls.Add(Me.lbl利用)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(251, 39)
        Me.GroupBox3.TabIndex = 83
        Me.GroupBox3.TabStop = False
        '
        'lblサービス
        '
        Me.lblサービス.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblサービス.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblサービス.Location = New System.Drawing.Point(8, 14)
        Me.lblサービス.Name = "lblサービス"
        Me.lblサービス.Size = New System.Drawing.Size(125, 18)
        Me.lblサービス.TabIndex = 17
        Me.lblサービス.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl利用
        '
        Me.lbl利用.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl利用.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl利用.Location = New System.Drawing.Point(172, 14)
        Me.lbl利用.Name = "lbl利用"
        Me.lbl利用.Size = New System.Drawing.Size(73, 18)
        Me.lbl利用.TabIndex = 16
        Me.lbl利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gb判定理由
        '
        Me.gb判定理由.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb判定理由.Controls.Add(Me.txt判定理由)
        Me.gb判定理由.Location = New System.Drawing.Point(6, 283)
        Me.gb判定理由.Name = "gb判定理由"
        Me.gb判定理由.Size = New System.Drawing.Size(646, 71)
        Me.gb判定理由.TabIndex = 82
        Me.gb判定理由.TabStop = False
        Me.gb判定理由.Text = "判定理由"
        '
        'txt判定理由
        '
        Me.txt判定理由._BackColor = System.Drawing.SystemColors.Window
        Me.txt判定理由._MyText = ""
        Me.txt判定理由._ReadOnly = False
        Me.txt判定理由.Location = New System.Drawing.Point(7, 15)
        Me.txt判定理由.MaxLength = 32767
        Me.txt判定理由.Name = "txt判定理由"
        Me.txt判定理由.Size = New System.Drawing.Size(633, 48)
        Me.txt判定理由.TabIndex = 0
        Me.txt判定理由.Tag = "判定理由,varchar"
        Me.txt判定理由.入力行数 = 2
        Me.txt判定理由.行数 = 3
        '
        'gb会議録
        '
        Me.gb会議録.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb会議録.Controls.Add(Me.txt会議録)
        Me.gb会議録.Location = New System.Drawing.Point(6, 206)
        Me.gb会議録.Name = "gb会議録"
        Me.gb会議録.Size = New System.Drawing.Size(646, 71)
        Me.gb会議録.TabIndex = 81
        Me.gb会議録.TabStop = False
        Me.gb会議録.Text = "会議録"
        '
        'txt会議録
        '
        Me.txt会議録._BackColor = System.Drawing.SystemColors.Window
        Me.txt会議録._MyText = ""
        Me.txt会議録._ReadOnly = False
        Me.txt会議録.Location = New System.Drawing.Point(7, 15)
        Me.txt会議録.MaxLength = 32767
        Me.txt会議録.Name = "txt会議録"
        Me.txt会議録.Size = New System.Drawing.Size(633, 48)
        Me.txt会議録.TabIndex = 0
        Me.txt会議録.Tag = "会議録,varchar"
        Me.txt会議録.入力行数 = 2
        Me.txt会議録.行数 = 3
        '
        'gb判定結果
        '
        Me.gb判定結果.Controls.Add(Me.RadioButton8)
        Me.gb判定結果.Controls.Add(Me.RadioButton4)
        Me.gb判定結果.Controls.Add(Me.RadioButton5)
        Me.gb判定結果.Controls.Add(Me.RadioButton6)
        Me.gb判定結果.Location = New System.Drawing.Point(6, 151)
        Me.gb判定結果.Name = "gb判定結果"
        Me.gb判定結果.Size = New System.Drawing.Size(547, 39)
        Me.gb判定結果.TabIndex = 3
        Me.gb判定結果.TabStop = False
        Me.gb判定結果.Text = "判定結果"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(151, 18)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton8.TabIndex = 7
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "判定結果,varchar,100,2"
        Me.RadioButton8.Text = "適当（専門棟）"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(295, 17)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "判定結果,varchar,100,3"
        Me.RadioButton4.Text = "不適当"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(401, 17)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "判定結果,varchar,100,4"
        Me.RadioButton5.Text = "保留または延期"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(21, 17)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "判定結果,varchar,100,1"
        Me.RadioButton6.Text = "適当（一般棟）"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'gb出席者
        '
        Me.gb出席者.Controls.Add(Me.MyButton1)
        Me.gb出席者.Controls.Add(Me.MyPanel_R4_判定会議_出席者1)
        Me.gb出席者.Location = New System.Drawing.Point(6, 61)
        Me.gb出席者.Name = "gb出席者"
        Me.gb出席者.Size = New System.Drawing.Size(724, 84)
        Me.gb出席者.TabIndex = 2
        Me.gb出席者.TabStop = False
        Me.gb出席者.Text = "出席者"
        '
        'MyButton1
        '
        Me.MyButton1._MyIs選択状態 = False
        Me.MyButton1._Myツールチップ = ""
        Me.MyButton1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton1._Myボタンタイプ = FCLib.en.ButtonType.解除ボタン
        Me.MyButton1._My文字列 = "＋"
        Me.MyButton1._My文字列フォント = Nothing
        Me.MyButton1._My文字表示位置 = FCLib.en.文字列表示位置.MiddleCenter
        Me.MyButton1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton1._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton1._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton1.Location = New System.Drawing.Point(681, 18)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(23, 22)
        Me.MyButton1.TabIndex = 3
        '
        'MyPanel_R4_判定会議_出席者1
        '
        Me.MyPanel_R4_判定会議_出席者1.AutoSize = True
        Me.MyPanel_R4_判定会議_出席者1.Location = New System.Drawing.Point(11, 39)
        Me.MyPanel_R4_判定会議_出席者1.Name = "MyPanel_R4_判定会議_出席者1"
        Me.MyPanel_R4_判定会議_出席者1.Size = New System.Drawing.Size(126, 21)
        Me.MyPanel_R4_判定会議_出席者1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyDate1)
        Me.GroupBox2.Location = New System.Drawing.Point(530, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 39)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "開催日"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate1.Location = New System.Drawing.Point(39, 14)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 2
        Me.MyDate1.Tag = "開催日,datetime"
        '
        'MyR4_verticalPageButtion1
        '
        Me.MyR4_verticalPageButtion1._ボタン状態 = 施設版.MyR4_verticalPageButtion.enIsボタン状態.インテーク
        Me.MyR4_verticalPageButtion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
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
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 10
        '
        'fR4_4_判定会議
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.MyR4_verticalPageButtion1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fR4_4_判定会議"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.gb判定理由.ResumeLayout(False)
        Me.gb会議録.ResumeLayout(False)
        Me.gb判定結果.ResumeLayout(False)
        Me.gb判定結果.PerformLayout()
        Me.gb出席者.ResumeLayout(False)
        Me.gb出席者.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyR4_verticalPageButtion1 As 施設版.MyR4_verticalPageButtion
    Friend WithEvents gb出席者 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents gb判定結果 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents gb会議録 As System.Windows.Forms.GroupBox
    Friend WithEvents txt会議録 As TransTextbox
    Friend WithEvents gb判定理由 As System.Windows.Forms.GroupBox
    Friend WithEvents txt判定理由 As TransTextbox
    Friend WithEvents MyPanel_R4_判定会議_出席者1 As MyPanel_R4_判定会議_出席者
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents MyButton1 As MyButton
    Friend WithEvents lblサービス As System.Windows.Forms.Label
    Friend WithEvents lbl利用 As System.Windows.Forms.Label
End Class
