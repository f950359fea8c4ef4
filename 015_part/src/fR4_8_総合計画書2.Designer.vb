<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_8_総合計画書2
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MyDate1 = New 施設版.MyDate()
        Me.gbサービスの提供 = New System.Windows.Forms.GroupBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gb2_原因疾患 = New System.Windows.Forms.GroupBox()
        Me.txt1_ケア目標長期 = New 施設版.TransTextbox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gb評価日 = New System.Windows.Forms.GroupBox()
        Me.date評価日 = New 施設版.MyDate()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.My詳細行パネル_R4_8_総合計画書2_行1 = New 施設版.My詳細行パネル_R4_8_総合計画書2_行()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbサービスの提供.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.gb2_原因疾患.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gb評価日.SuspendLayout()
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
        Me.PictureBox1.Image = Global.施設版.My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 264
        Me.Label3.Text = "作成日："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyDate1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(217, 45)
        Me.GroupBox1.TabIndex = 266
        Me.GroupBox1.TabStop = False
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate1.Location = New System.Drawing.Point(68, 18)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 265
        Me.MyDate1.Tag = "作成日,datetime"
        '
        'gbサービスの提供
        '
        Me.gbサービスの提供.Controls.Add(Me.CheckBox5)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox2)
        Me.gbサービスの提供.Controls.Add(Me.CheckBox1)
        Me.gbサービスの提供.Controls.Add(Me.Panel3)
        Me.gbサービスの提供.Controls.Add(Me.Label4)
        Me.gbサービスの提供.Controls.Add(Me.Label2)
        Me.gbサービスの提供.Controls.Add(Me.Label5)
        Me.gbサービスの提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbサービスの提供.Location = New System.Drawing.Point(10, 54)
        Me.gbサービスの提供.Name = "gbサービスの提供"
        Me.gbサービスの提供.Size = New System.Drawing.Size(645, 40)
        Me.gbサービスの提供.TabIndex = 267
        Me.gbサービスの提供.TabStop = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(307, 17)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox5.TabIndex = 15
        Me.CheckBox5.Tag = "経口移行,varchar"
        Me.CheckBox5.Text = "経口移行加算"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(144, 17)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox2.TabIndex = 12
        Me.CheckBox2.Tag = "認知症短期集中リハ,varchar"
        Me.CheckBox2.Text = "認知症短期集中リハビリ"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(13, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Tag = "短期集中リハ,varchar"
        Me.CheckBox1.Text = "短期集中リハビリ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Controls.Add(Me.RadioButton3)
        Me.Panel3.Controls.Add(Me.RadioButton2)
        Me.Panel3.Location = New System.Drawing.Point(506, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(132, 20)
        Me.Panel3.TabIndex = 10
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 7
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "経口維持,varchar,20,1"
        Me.RadioButton1.Text = "Ⅰ"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(84, 1)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 9
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "経口維持,varchar,20,なし"
        Me.RadioButton3.Text = "なし"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(44, 1)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 8
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "経口維持,varchar,20,2"
        Me.RadioButton2.Text = "Ⅱ"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(425, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "経口維持加算"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(502, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 12)
        Me.Label2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 12)
        Me.Label5.TabIndex = 0
        '
        'gb2_原因疾患
        '
        Me.gb2_原因疾患.Controls.Add(Me.txt1_ケア目標長期)
        Me.gb2_原因疾患.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb2_原因疾患.Location = New System.Drawing.Point(10, 103)
        Me.gb2_原因疾患.Name = "gb2_原因疾患"
        Me.gb2_原因疾患.Size = New System.Drawing.Size(645, 52)
        Me.gb2_原因疾患.TabIndex = 268
        Me.gb2_原因疾患.TabStop = False
        Me.gb2_原因疾患.Text = "ケア目標（長期）"
        '
        'txt1_ケア目標長期
        '
        Me.txt1_ケア目標長期._BackColor = System.Drawing.SystemColors.Window
        Me.txt1_ケア目標長期._MyText = ""
        Me.txt1_ケア目標長期._ReadOnly = False
        Me.txt1_ケア目標長期.Location = New System.Drawing.Point(6, 19)
        Me.txt1_ケア目標長期.MaxLength = 32767
        Me.txt1_ケア目標長期.Name = "txt1_ケア目標長期"
        Me.txt1_ケア目標長期.Size = New System.Drawing.Size(633, 24)
        Me.txt1_ケア目標長期.TabIndex = 0
        Me.txt1_ケア目標長期.Tag = "ケア目標長期,varchar"
        Me.txt1_ケア目標長期.入力行数 = 2
        Me.txt1_ケア目標長期.行数 = 1
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.gb評価日)
        Me.Panel2.Controls.Add(Me.My詳細行パネル_R4_8_総合計画書2_行1)
        Me.Panel2.Controls.Add(Me.gb2_原因疾患)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.gbサービスの提供)
        Me.Panel2.Location = New System.Drawing.Point(210, 114)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(774, 527)
        Me.Panel2.TabIndex = 276
        '
        'gb評価日
        '
        Me.gb評価日.Controls.Add(Me.date評価日)
        Me.gb評価日.Controls.Add(Me.Label1)
        Me.gb評価日.Location = New System.Drawing.Point(829, 172)
        Me.gb評価日.Name = "gb評価日"
        Me.gb評価日.Size = New System.Drawing.Size(200, 34)
        Me.gb評価日.TabIndex = 273
        Me.gb評価日.TabStop = False
        '
        'date評価日
        '
        Me.date評価日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date評価日._MyIsボタン表示 = True
        Me.date評価日._My日付 = New Date(CType(0, Long))
        Me.date評価日.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date評価日.Location = New System.Drawing.Point(64, 11)
        Me.date評価日.Name = "date評価日"
        Me.date評価日.Size = New System.Drawing.Size(126, 19)
        Me.date評価日.TabIndex = 271
        Me.date評価日.Tag = "評価日,datetime"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 270
        Me.Label1.Tag = ""
        Me.Label1.Text = "評価日："
        '
        'My詳細行パネル_R4_8_総合計画書2_行1
        '
        Me.My詳細行パネル_R4_8_総合計画書2_行1.Location = New System.Drawing.Point(10, 161)
        Me.My詳細行パネル_R4_8_総合計画書2_行1.Name = "My詳細行パネル_R4_8_総合計画書2_行1"
        Me.My詳細行パネル_R4_8_総合計画書2_行1.Selected = False
        Me.My詳細行パネル_R4_8_総合計画書2_行1.Size = New System.Drawing.Size(1028, 239)
        Me.My詳細行パネル_R4_8_総合計画書2_行1.TabIndex = 269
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
        'fR4_8_総合計画書2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MyR4_verticalPageButtion1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fR4_8_総合計画書2"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbサービスの提供.ResumeLayout(False)
        Me.gbサービスの提供.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.gb2_原因疾患.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.gb評価日.ResumeLayout(False)
        Me.gb評価日.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As 施設版.My利用者パネル
    Friend WithEvents MyR4_verticalPageButtion1 As 施設版.MyR4_verticalPageButtion
    Friend WithEvents MyDate1 As 施設版.MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbサービスの提供 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gb2_原因疾患 As System.Windows.Forms.GroupBox
    Friend WithEvents txt1_ケア目標長期 As 施設版.TransTextbox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents My詳細行パネル_R4_8_総合計画書2_行1 As 施設版.My詳細行パネル_R4_8_総合計画書2_行
    Friend WithEvents date評価日 As 施設版.MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gb評価日 As System.Windows.Forms.GroupBox
End Class
