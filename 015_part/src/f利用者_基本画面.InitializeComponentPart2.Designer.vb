Partial Public Class f利用者_基本画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f利用者_基本画面))
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(937, 260)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "入退所履歴"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Chocolate
        Me.Label64.Location = New System.Drawing.Point(629, 238)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(301, 12)
        Me.Label64.TabIndex = 92
        Me.Label64.Text = "※ 短期入所の入所日付／退所日付は入力しないでください。"
        '
        'btn入退所情報_クリア
        '
        Me.btn入退所情報_クリア.Location = New System.Drawing.Point(865, 197)
        Me.btn入退所情報_クリア.Name = "btn入退所情報_クリア"
        Me.btn入退所情報_クリア.Size = New System.Drawing.Size(64, 22)
        Me.btn入退所情報_クリア.TabIndex = 91
        Me.btn入退所情報_クリア.Tag = ""
        Me.btn入退所情報_クリア.Text = "クリア"
        Me.btn入退所情報_クリア.UseVisualStyleBackColor = True
        '
        'zBase入退所情報
        '
        Me.zBase入退所情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase入退所情報.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase入退所情報.Controls.Add(Me.PictureBox2)
        Me.zBase入退所情報.Controls.Add(Me.Panel8)
        Me.zBase入退所情報.Controls.Add(Me.Label79)
        Me.zBase入退所情報.Controls.Add(Me.Label77)
        Me.zBase入退所情報.Controls.Add(Me.Label67)
        Me.zBase入退所情報.Controls.Add(Me.lst入退所情報)
        Me.zBase入退所情報.Controls.Add(Me.Label61)
        Me.zBase入退所情報.Controls.Add(Me.Label62)
        Me.zBase入退所情報.Controls.Add(Me.Label63)
        Me.zBase入退所情報.Controls.Add(Me.PictureBox5)
        Me.zBase入退所情報.Location = New System.Drawing.Point(24, 20)
        Me.zBase入退所情報.Name = "zBase入退所情報"
        Me.zBase入退所情報.Size = New System.Drawing.Size(900, 93)
        Me.zBase入退所情報.TabIndex = 69
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(871, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(59, 19)
        Me.PictureBox2.TabIndex = 86
        Me.PictureBox2.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.ComboBox1)
        Me.Panel8.Controls.Add(Me.cmb入所前の状況)
        Me.Panel8.Controls.Add(Me.MyDate4)
        Me.Panel8.Controls.Add(Me.MyDate1)
        Me.Panel8.Location = New System.Drawing.Point(574, 201)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(300, 100)
        Me.Panel8.TabIndex = 70
        Me.Panel8.Visible = False
        '
        'MyDate4
        '
        Me.MyDate4._MyIsReadOnly = False
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(CType(0, Long))
        Me.MyDate4.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate4.Location = New System.Drawing.Point(9, 30)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(122, 19)
        Me.MyDate4.TabIndex = 3
        Me.MyDate4.Tag = "施設入所_年月日,datetime"
        Me.MyDate4.Visible = False
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(153, 30)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(122, 19)
        Me.MyDate1.TabIndex = 4
        Me.MyDate1.Tag = "施設退所_年月日,datetime"
        Me.MyDate1.Visible = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(734, 6)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(73, 12)
        Me.Label79.TabIndex = 85
        Me.Label79.Text = "備考(退所後)"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(570, 6)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(75, 12)
        Me.Label77.TabIndex = 83
        Me.Label77.Text = "退所後の状況"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(417, 7)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(73, 12)
        Me.Label67.TabIndex = 43
        Me.Label67.Text = "備考(入所前)"
        '
        'lst入退所情報
        '
        Me.lst入退所情報._Isスクロールバー非表示 = False
        Me.lst入退所情報._Isマウスオーバー時の強制フォーカス禁止 = False
        Me.lst入退所情報._MyIs有効_ホイール = False
        Me.lst入退所情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst入退所情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst入退所情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst入退所情報._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst入退所情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst入退所情報._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst入退所情報._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst入退所情報._My無効_表面色 = System.Drawing.Color.White
        Me.lst入退所情報._My行の高さ = 17
        Me.lst入退所情報._My行表示_無変化 = False
        Me.lst入退所情報._My行間 = 0
        Me.lst入退所情報._My行頭Index = -1
        Me.lst入退所情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst入退所情報._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst入退所情報._My通常_文字色 = System.Drawing.Color.Black
        Me.lst入退所情報._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst入退所情報._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst入退所情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst入退所情報._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst入退所情報._My選択中_文字色 = System.Drawing.Color.White
        Me.lst入退所情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst入退所情報.ListIndex = -1
        Me.lst入退所情報.ListIndexWithNoEvent = -1
        Me.lst入退所情報.Location = New System.Drawing.Point(1, 21)
        Me.lst入退所情報.Name = "lst入退所情報"
        Me.lst入退所情報.Size = New System.Drawing.Size(891, 68)
        Me.lst入退所情報.TabIndex = 40
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(9, 7)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 12)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "入所日付"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(128, 7)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(53, 12)
        Me.Label62.TabIndex = 35
        Me.Label62.Text = "退所日付"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(244, 7)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 12)
        Me.Label63.TabIndex = 35
        Me.Label63.Text = "入所前の状況"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(1, 2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(873, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'btn入退所情報_更新
        '
        Me.btn入退所情報_更新.Location = New System.Drawing.Point(720, 197)
        Me.btn入退所情報_更新.Name = "btn入退所情報_更新"
        Me.btn入退所情報_更新.Size = New System.Drawing.Size(64, 22)
        Me.btn入退所情報_更新.TabIndex = 70
        Me.btn入退所情報_更新.Tag = ""
        Me.btn入退所情報_更新.Text = "確定"
        Me.btn入退所情報_更新.UseVisualStyleBackColor = True
        '
        'btn入退所情報_新規
        '
        Me.btn入退所情報_新規.Location = New System.Drawing.Point(647, 197)
        Me.btn入退所情報_新規.Name = "btn入退所情報_新規"
        Me.btn入退所情報_新規.Size = New System.Drawing.Size(64, 22)
        Me.btn入退所情報_新規.TabIndex = 80
        Me.btn入退所情報_新規.Tag = ""
        Me.btn入退所情報_新規.Text = "新規"
        Me.btn入退所情報_新規.UseVisualStyleBackColor = True
        '
        'btn入退所情報_削除
        '
        Me.btn入退所情報_削除.Location = New System.Drawing.Point(793, 197)
        Me.btn入退所情報_削除.Name = "btn入退所情報_削除"
        Me.btn入退所情報_削除.Size = New System.Drawing.Size(64, 22)
        Me.btn入退所情報_削除.TabIndex = 79
        Me.btn入退所情報_削除.Tag = ""
        Me.btn入退所情報_削除.Text = "行削除"
        Me.btn入退所情報_削除.UseVisualStyleBackColor = True
        '
        'zBase入退所情報_入力
        '
        Me.zBase入退所情報_入力.Controls.Add(Me.hist入退所情報_退所後備考)
        Me.zBase入退所情報_入力.Controls.Add(Me.hist入退所情報_入所前備考)
        Me.zBase入退所情報_入力.Controls.Add(Me.cmb入退所情報_入所前の状況)
        Me.zBase入退所情報_入力.Controls.Add(Me.cmb入退所情報_退所後の状況)
        Me.zBase入退所情報_入力.Controls.Add(Me.Label70)
        Me.zBase入退所情報_入力.Controls.Add(Me.Label82)
        Me.zBase入退所情報_入力.Controls.Add(Me.Label71)
        Me.zBase入退所情報_入力.Controls.Add(Me.date入退所情報_退所日)
        Me.zBase入退所情報_入力.Controls.Add(Me.Label68)
        Me.zBase入退所情報_入力.Controls.Add(Me.date入退所情報_入所日)
        Me.zBase入退所情報_入力.Controls.Add(Me.Label69)
        Me.zBase入退所情報_入力.Controls.Add(Me.Label81)
        Me.zBase入退所情報_入力.Location = New System.Drawing.Point(28, 133)
        Me.zBase入退所情報_入力.Name = "zBase入退所情報_入力"
        Me.zBase入退所情報_入力.Size = New System.Drawing.Size(619, 100)
        Me.zBase入退所情報_入力.TabIndex = 90
        '
        'hist入退所情報_退所後備考
        '
        Me.hist入退所情報_退所後備考._MyMax漢字文字数 = 100
        Me.hist入退所情報_退所後備考._Myかな漢字モード = True
        Me.hist入退所情報_退所後備考._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist入退所情報_退所後備考._Myツールチップ = Nothing
        Me.hist入退所情報_退所後備考._Myデータ取得または設定 = ""
        Me.hist入退所情報_退所後備考._Myヒストリ項目名 = "入退所情報_退所後備考"
        Me.hist入退所情報_退所後備考.BackColor = System.Drawing.Color.White
        Me.hist入退所情報_退所後備考.Location = New System.Drawing.Point(403, 69)
        Me.hist入退所情報_退所後備考.Name = "hist入退所情報_退所後備考"
        Me.hist入退所情報_退所後備考.Size = New System.Drawing.Size(195, 20)
        Me.hist入退所情報_退所後備考.TabIndex = 91
        '
        'hist入退所情報_入所前備考
        '
        Me.hist入退所情報_入所前備考._MyMax漢字文字数 = 100
        Me.hist入退所情報_入所前備考._Myかな漢字モード = True
        Me.hist入退所情報_入所前備考._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist入退所情報_入所前備考._Myツールチップ = Nothing
        Me.hist入退所情報_入所前備考._Myデータ取得または設定 = ""
        Me.hist入退所情報_入所前備考._Myヒストリ項目名 = "入退所情報_入所前備考"
        Me.hist入退所情報_入所前備考.BackColor = System.Drawing.Color.White
        Me.hist入退所情報_入所前備考.Location = New System.Drawing.Point(93, 71)
        Me.hist入退所情報_入所前備考.Name = "hist入退所情報_入所前備考"
        Me.hist入退所情報_入所前備考.Size = New System.Drawing.Size(195, 20)
        Me.hist入退所情報_入所前備考.TabIndex = 90
        '
        'cmb入退所情報_入所前の状況
        '
        Me.cmb入退所情報_入所前の状況.BackColor = System.Drawing.Color.White
        Me.cmb入退所情報_入所前の状況.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb入退所情報_入所前の状況.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb入退所情報_入所前の状況.FormattingEnabled = True
        Me.cmb入退所情報_入所前の状況.Location = New System.Drawing.Point(94, 37)
        Me.cmb入退所情報_入所前の状況.Name = "cmb入退所情報_入所前の状況"
        Me.cmb入退所情報_入所前の状況.Size = New System.Drawing.Size(194, 21)
        Me.cmb入退所情報_入所前の状況.TabIndex = 73
        Me.cmb入退所情報_入所前の状況.Tag = ""
        '
        'cmb入退所情報_退所後の状況
        '
        Me.cmb入退所情報_退所後の状況.BackColor = System.Drawing.Color.White
        Me.cmb入退所情報_退所後の状況.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb入退所情報_退所後の状況.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb入退所情報_退所後の状況.FormattingEnabled = True
        Me.cmb入退所情報_退所後の状況.Location = New System.Drawing.Point(402, 37)
        Me.cmb入退所情報_退所後の状況.Name = "cmb入退所情報_退所後の状況"
        Me.cmb入退所情報_退所後の状況.Size = New System.Drawing.Size(194, 21)
        Me.cmb入退所情報_退所後の状況.TabIndex = 77
        Me.cmb入退所情報_退所後の状況.Tag = ""
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(324, 41)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(75, 12)
        Me.Label70.TabIndex = 78
        Me.Label70.Text = "退所後の状況"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(326, 74)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(73, 12)
        Me.Label82.TabIndex = 88
        Me.Label82.Text = "備考(退所後)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(346, 13)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(53, 12)
        Me.Label71.TabIndex = 76
        Me.Label71.Text = "退所日付"
        '
        'date入退所情報_退所日
        '
        Me.date入退所情報_退所日._MyIsReadOnly = False
        Me.date入退所情報_退所日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date入退所情報_退所日._MyIsボタン表示 = True
        Me.date入退所情報_退所日._My日付 = New Date(CType(0, Long))
        Me.date入退所情報_退所日.BackColor = System.Drawing.SystemColors.Window
        Me.date入退所情報_退所日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date入退所情報_退所日.Location = New System.Drawing.Point(402, 9)
        Me.date入退所情報_退所日.Name = "date入退所情報_退所日"
        Me.date入退所情報_退所日.Size = New System.Drawing.Size(122, 19)
        Me.date入退所情報_退所日.TabIndex = 75
        Me.date入退所情報_退所日.Tag = ""
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(15, 41)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(75, 12)
        Me.Label68.TabIndex = 74
        Me.Label68.Text = "入所前の状況"
        '
        'date入退所情報_入所日
        '
        Me.date入退所情報_入所日._MyIsReadOnly = False
        Me.date入退所情報_入所日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date入退所情報_入所日._MyIsボタン表示 = True
        Me.date入退所情報_入所日._My日付 = New Date(CType(0, Long))
        Me.date入退所情報_入所日.BackColor = System.Drawing.SystemColors.Window
        Me.date入退所情報_入所日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date入退所情報_入所日.Location = New System.Drawing.Point(93, 9)
        Me.date入退所情報_入所日.Name = "date入退所情報_入所日"
        Me.date入退所情報_入所日.Size = New System.Drawing.Size(122, 19)
        Me.date入退所情報_入所日.TabIndex = 71
        Me.date入退所情報_入所日.Tag = ""
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(37, 13)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(53, 12)
        Me.Label69.TabIndex = 72
        Me.Label69.Text = "入所日付"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(17, 74)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(73, 12)
        Me.Label81.TabIndex = 86
        Me.Label81.Text = "備考(入所前)"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.gb家族図)
        Me.TabPage1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(937, 260)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "家族等連絡先"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Location = New System.Drawing.Point(13, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(614, 238)
        Me.Panel2.TabIndex = 3
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox14.Controls.Add(Me.zip連絡先2)
        Me.GroupBox14.Controls.Add(Me.hist市区町村_連絡先2)
        Me.GroupBox14.Controls.Add(Me.btnEmail_連絡先2)
        Me.GroupBox14.Controls.Add(Me.TextBox10)
        Me.GroupBox14.Controls.Add(Me.hist都道府県_連絡先2)
        Me.GroupBox14.Controls.Add(Me.MyTel18)
        Me.GroupBox14.Controls.Add(Me.MyTel19)
        Me.GroupBox14.Controls.Add(Me.MyTel20)
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox14.Controls.Add(Me.Label44)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.TextBox19)
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.txt住所１_連絡先2)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBox14.Location = New System.Drawing.Point(3, 126)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(586, 117)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "連絡先２"
        '
        'zip連絡先2
        '
        Me.zip連絡先2._My郵便番号 = ""
        Me.zip連絡先2._p入力_住所 = Me.txt住所１_連絡先2
        Me.zip連絡先2._p入力_市区町村 = Me.hist市区町村_連絡先2
        Me.zip連絡先2._p入力_都道府県 = Me.hist都道府県_連絡先2
        Me.zip連絡先2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip連絡先2.is郵便番号住所取得可能 = False
        Me.zip連絡先2.Location = New System.Drawing.Point(39, 69)
        Me.zip連絡先2.Name = "zip連絡先2"
        Me.zip連絡先2.Size = New System.Drawing.Size(63, 20)
        Me.zip連絡先2.TabIndex = 172
        Me.zip連絡先2.Tag = "連絡先2_郵便番号,varchar,8"
        '
        'txt住所１_連絡先2
        '
        Me.txt住所１_連絡先2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_連絡先2.Location = New System.Drawing.Point(39, 91)
        Me.txt住所１_連絡先2.Name = "txt住所１_連絡先2"
        Me.txt住所１_連絡先2.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_連絡先2.TabIndex = 8
        Me.txt住所１_連絡先2.Tag = "連絡先2_住所,varchar,50"
        '
        'hist市区町村_連絡先2
        '
        Me.hist市区町村_連絡先2._MyMax漢字文字数 = 0
        Me.hist市区町村_連絡先2._Myかな漢字モード = True
        Me.hist市区町村_連絡先2._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_連絡先2._Myツールチップ = Nothing
        Me.hist市区町村_連絡先2._Myデータ取得または設定 = ""
        Me.hist市区町村_連絡先2._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_連絡先2.BackColor = System.Drawing.Color.White
        Me.hist市区町村_連絡先2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_連絡先2.Location = New System.Drawing.Point(194, 70)
        Me.hist市区町村_連絡先2.Name = "hist市区町村_連絡先2"
        Me.hist市区町村_連絡先2.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_連絡先2.TabIndex = 7
        Me.hist市区町村_連絡先2.Tag = "連絡先2_市区町村,varchar,25"
        '
        'hist都道府県_連絡先2
        '
        Me.hist都道府県_連絡先2._MyMax漢字文字数 = 0
        Me.hist都道府県_連絡先2._Myかな漢字モード = True
        Me.hist都道府県_連絡先2._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_連絡先2._Myツールチップ = Nothing
        Me.hist都道府県_連絡先2._Myデータ取得または設定 = ""
        Me.hist都道府県_連絡先2._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_連絡先2.BackColor = System.Drawing.Color.White
        Me.hist都道府県_連絡先2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_連絡先2.Location = New System.Drawing.Point(105, 69)
        Me.hist都道府県_連絡先2.Name = "hist都道府県_連絡先2"
        Me.hist都道府県_連絡先2.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_連絡先2.TabIndex = 6
        Me.hist都道府県_連絡先2.Tag = "連絡先2_都道府県,varchar,25"
        '
        'btnEmail_連絡先2
        '
        Me.btnEmail_連絡先2.Location = New System.Drawing.Point(220, 42)
        Me.btnEmail_連絡先2.Name = "btnEmail_連絡先2"
        Me.btnEmail_連絡先2.Size = New System.Drawing.Size(52, 22)
        Me.btnEmail_連絡先2.TabIndex = 165
        Me.btnEmail_連絡先2.Text = "E-Mail"
        Me.btnEmail_連絡先2.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(276, 43)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(303, 20)
        Me.TextBox10.TabIndex = 164
        Me.TextBox10.Tag = "連絡先2_EMail,varchar,100"
        '
        'MyTel18
        '
        Me.MyTel18._My電話番号 = ""
        Me.MyTel18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel18.Location = New System.Drawing.Point(494, 21)
        Me.MyTel18.Name = "MyTel18"
        Me.MyTel18.Size = New System.Drawing.Size(85, 22)
        Me.MyTel18.TabIndex = 4
        Me.MyTel18.Tag = "連絡先2_FAX,varchar,18"
        '
        'MyTel19
        '
        Me.MyTel19._My電話番号 = ""
        Me.MyTel19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel19.Location = New System.Drawing.Point(370, 19)
        Me.MyTel19.Name = "MyTel19"
        Me.MyTel19.Size = New System.Drawing.Size(85, 22)
        Me.MyTel19.TabIndex = 3
        Me.MyTel19.Tag = "連絡先2_携帯,varchar,18"
        '
        'MyTel20
        '
        Me.MyTel20._My電話番号 = ""
        Me.MyTel20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel20.Location = New System.Drawing.Point(220, 19)
        Me.MyTel20.Name = "MyTel20"
        Me.MyTel20.Size = New System.Drawing.Size(85, 22)
        Me.MyTel20.TabIndex = 2
        Me.MyTel20.Tag = "連絡先2_TEL,varchar,18"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 25
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "本人との関係"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(56, 18)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(131, 20)
        Me.MyHistoryCombo7.TabIndex = 0
        Me.MyHistoryCombo7.Tag = "連絡先2_関係,varchar,25"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(463, 23)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(27, 12)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "FAX"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(21, 47)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 12)
        Me.Label50.TabIndex = 35
        Me.Label50.Text = "氏名"
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox19.Location = New System.Drawing.Point(57, 44)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(120, 20)
        Me.TextBox19.TabIndex = 1
        Me.TextBox19.Tag = "連絡先2_氏名,varchar,25"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(21, 23)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 12)
        Me.Label51.TabIndex = 33
        Me.Label51.Text = "続柄"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(316, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 12)
        Me.Label52.TabIndex = 31
        Me.Label52.Text = "携帯TEL"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(193, 22)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(25, 12)
        Me.Label53.TabIndex = 29
        Me.Label53.Text = "TEL"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(22, 74)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(17, 12)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "〒"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.zip連絡先3)
        Me.GroupBox6.Controls.Add(Me.hist市区町村_連絡先3)
        Me.GroupBox6.Controls.Add(Me.btnEmail_連絡先3)
        Me.GroupBox6.Controls.Add(Me.TextBox9)
        Me.GroupBox6.Controls.Add(Me.hist都道府県_連絡先3)
        Me.GroupBox6.Controls.Add(Me.MyTel9)
        Me.GroupBox6.Controls.Add(Me.MyTel10)
        Me.GroupBox6.Controls.Add(Me.MyTel11)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.TextBox1)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.txt住所１_連絡先3)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBox6.Location = New System.Drawing.Point(3, 249)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(586, 119)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "連絡先３"
        '
        'zip連絡先3
        '
        Me.zip連絡先3._My郵便番号 = ""
        Me.zip連絡先3._p入力_住所 = Me.txt住所１_連絡先3
        Me.zip連絡先3._p入力_市区町村 = Me.hist市区町村_連絡先3
        Me.zip連絡先3._p入力_都道府県 = Me.hist都道府県_連絡先3
        Me.zip連絡先3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip連絡先3.is郵便番号住所取得可能 = False
        Me.zip連絡先3.Location = New System.Drawing.Point(40, 70)
        Me.zip連絡先3.Name = "zip連絡先3"
        Me.zip連絡先3.Size = New System.Drawing.Size(63, 20)
        Me.zip連絡先3.TabIndex = 173
        Me.zip連絡先3.Tag = "連絡先3_郵便番号,varchar,8"
        '
        'txt住所１_連絡先3
        '
        Me.txt住所１_連絡先3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_連絡先3.Location = New System.Drawing.Point(39, 91)
        Me.txt住所１_連絡先3.Name = "txt住所１_連絡先3"
        Me.txt住所１_連絡先3.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_連絡先3.TabIndex = 8
        Me.txt住所１_連絡先3.Tag = "連絡先3_住所,varchar,50"
        '
        'hist市区町村_連絡先3
        '
        Me.hist市区町村_連絡先3._MyMax漢字文字数 = 0
        Me.hist市区町村_連絡先3._Myかな漢字モード = True
        Me.hist市区町村_連絡先3._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_連絡先3._Myツールチップ = Nothing
        Me.hist市区町村_連絡先3._Myデータ取得または設定 = ""
        Me.hist市区町村_連絡先3._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_連絡先3.BackColor = System.Drawing.Color.White
        Me.hist市区町村_連絡先3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_連絡先3.Location = New System.Drawing.Point(194, 70)
        Me.hist市区町村_連絡先3.Name = "hist市区町村_連絡先3"
        Me.hist市区町村_連絡先3.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_連絡先3.TabIndex = 7
        Me.hist市区町村_連絡先3.Tag = "連絡先3_市区町村,varchar,25"
        '
        'hist都道府県_連絡先3
        '
        Me.hist都道府県_連絡先3._MyMax漢字文字数 = 0
        Me.hist都道府県_連絡先3._Myかな漢字モード = True
        Me.hist都道府県_連絡先3._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_連絡先3._Myツールチップ = Nothing
        Me.hist都道府県_連絡先3._Myデータ取得または設定 = ""
        Me.hist都道府県_連絡先3._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_連絡先3.BackColor = System.Drawing.Color.White
        Me.hist都道府県_連絡先3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_連絡先3.Location = New System.Drawing.Point(105, 69)
        Me.hist都道府県_連絡先3.Name = "hist都道府県_連絡先3"
        Me.hist都道府県_連絡先3.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_連絡先3.TabIndex = 6
        Me.hist都道府県_連絡先3.Tag = "連絡先3_都道府県,varchar,25"
        '
        'btnEmail_連絡先3
        '
        Me.btnEmail_連絡先3.Location = New System.Drawing.Point(220, 42)
        Me.btnEmail_連絡先3.Name = "btnEmail_連絡先3"
        Me.btnEmail_連絡先3.Size = New System.Drawing.Size(52, 22)
        Me.btnEmail_連絡先3.TabIndex = 165
        Me.btnEmail_連絡先3.Text = "E-Mail"
        Me.btnEmail_連絡先3.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox9.Location = New System.Drawing.Point(276, 43)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(303, 20)
        Me.TextBox9.TabIndex = 164
        Me.TextBox9.Tag = "連絡先3_EMail,varchar,100"
        '
        'MyTel9
        '
        Me.MyTel9._My電話番号 = ""
        Me.MyTel9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel9.Location = New System.Drawing.Point(494, 21)
        Me.MyTel9.Name = "MyTel9"
        Me.MyTel9.Size = New System.Drawing.Size(85, 22)
        Me.MyTel9.TabIndex = 4
        Me.MyTel9.Tag = "連絡先3_FAX,varchar,18"
        '
        'MyTel10
        '
        Me.MyTel10._My電話番号 = ""
        Me.MyTel10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel10.Location = New System.Drawing.Point(370, 19)
        Me.MyTel10.Name = "MyTel10"
        Me.MyTel10.Size = New System.Drawing.Size(85, 22)
        Me.MyTel10.TabIndex = 3
        Me.MyTel10.Tag = "連絡先3_携帯,varchar,18"
        '
        'MyTel11
        '
        Me.MyTel11._My電話番号 = ""
        Me.MyTel11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel11.Location = New System.Drawing.Point(220, 19)
        Me.MyTel11.Name = "MyTel11"
        Me.MyTel11.Size = New System.Drawing.Size(85, 22)
        Me.MyTel11.TabIndex = 2
        Me.MyTel11.Tag = "連絡先3_TEL,varchar,18"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 25
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "本人との関係"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(56, 18)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(131, 20)
        Me.MyHistoryCombo8.TabIndex = 0
        Me.MyHistoryCombo8.Tag = "連絡先3_関係,varchar,25"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(463, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 12)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "FAX"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(21, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "氏名"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(57, 44)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Tag = "連絡先3_氏名,varchar,25"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(21, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "続柄"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(316, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 12)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "携帯TEL"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(193, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(25, 12)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "TEL"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(22, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "〒"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.zip連絡先1)
        Me.GroupBox5.Controls.Add(Me.hist市区町村_連絡先1)
        Me.GroupBox5.Controls.Add(Me.btnEmail_連絡先1)
        Me.GroupBox5.Controls.Add(Me.TextBox8)
        Me.GroupBox5.Controls.Add(Me.hist都道府県_連絡先1)
        Me.GroupBox5.Controls.Add(Me.MyTel8)
        Me.GroupBox5.Controls.Add(Me.MyTel7)
        Me.GroupBox5.Controls.Add(Me.MyTel6)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.TextBox13)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.txt住所１_連絡先1)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBox5.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(586, 117)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "連絡先１"
        '
        'zip連絡先1
        '
        Me.zip連絡先1._My郵便番号 = ""
        Me.zip連絡先1._p入力_住所 = Me.txt住所１_連絡先1
        Me.zip連絡先1._p入力_市区町村 = Me.hist市区町村_連絡先1
        Me.zip連絡先1._p入力_都道府県 = Me.hist都道府県_連絡先1
        Me.zip連絡先1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip連絡先1.is郵便番号住所取得可能 = False
        Me.zip連絡先1.Location = New System.Drawing.Point(39, 69)
        Me.zip連絡先1.Name = "zip連絡先1"
        Me.zip連絡先1.Size = New System.Drawing.Size(63, 20)
        Me.zip連絡先1.TabIndex = 171
        Me.zip連絡先1.Tag = "連絡先1_郵便番号,varchar,8"
        '
        'txt住所１_連絡先1
        '
        Me.txt住所１_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_連絡先1.Location = New System.Drawing.Point(39, 91)
        Me.txt住所１_連絡先1.Name = "txt住所１_連絡先1"
        Me.txt住所１_連絡先1.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_連絡先1.TabIndex = 8
        Me.txt住所１_連絡先1.Tag = "連絡先1_住所,varchar,50"
        '
        'hist市区町村_連絡先1
        '
        Me.hist市区町村_連絡先1._MyMax漢字文字数 = 0
        Me.hist市区町村_連絡先1._Myかな漢字モード = True
        Me.hist市区町村_連絡先1._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_連絡先1._Myツールチップ = Nothing
        Me.hist市区町村_連絡先1._Myデータ取得または設定 = ""
        Me.hist市区町村_連絡先1._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_連絡先1.BackColor = System.Drawing.Color.White
        Me.hist市区町村_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_連絡先1.Location = New System.Drawing.Point(194, 70)
        Me.hist市区町村_連絡先1.Name = "hist市区町村_連絡先1"
        Me.hist市区町村_連絡先1.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_連絡先1.TabIndex = 7
        Me.hist市区町村_連絡先1.Tag = "連絡先1_市区町村,varchar,25"
        '
        'hist都道府県_連絡先1
        '
        Me.hist都道府県_連絡先1._MyMax漢字文字数 = 0
        Me.hist都道府県_連絡先1._Myかな漢字モード = True
        Me.hist都道府県_連絡先1._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_連絡先1._Myツールチップ = Nothing
        Me.hist都道府県_連絡先1._Myデータ取得または設定 = ""
        Me.hist都道府県_連絡先1._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_連絡先1.BackColor = System.Drawing.Color.White
        Me.hist都道府県_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_連絡先1.Location = New System.Drawing.Point(105, 69)
        Me.hist都道府県_連絡先1.Name = "hist都道府県_連絡先1"
        Me.hist都道府県_連絡先1.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_連絡先1.TabIndex = 6
        Me.hist都道府県_連絡先1.Tag = "連絡先1_都道府県,varchar,25"
        '
        'btnEmail_連絡先1
        '
        Me.btnEmail_連絡先1.Location = New System.Drawing.Point(220, 42)
        Me.btnEmail_連絡先1.Name = "btnEmail_連絡先1"
        Me.btnEmail_連絡先1.Size = New System.Drawing.Size(52, 22)
        Me.btnEmail_連絡先1.TabIndex = 163
        Me.btnEmail_連絡先1.Text = "E-Mail"
        Me.btnEmail_連絡先1.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(276, 43)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(303, 20)
        Me.TextBox8.TabIndex = 105
        Me.TextBox8.Tag = "連絡先1_EMail,varchar,100"
        '
        'MyTel8
        '
        Me.MyTel8._My電話番号 = ""
        Me.MyTel8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel8.Location = New System.Drawing.Point(494, 20)
        Me.MyTel8.Name = "MyTel8"
        Me.MyTel8.Size = New System.Drawing.Size(85, 22)
        Me.MyTel8.TabIndex = 4
        Me.MyTel8.Tag = "連絡先1_FAX,varchar,18"
        '
        'MyTel7
        '
        Me.MyTel7._My電話番号 = ""
        Me.MyTel7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel7.Location = New System.Drawing.Point(368, 19)
        Me.MyTel7.Name = "MyTel7"
        Me.MyTel7.Size = New System.Drawing.Size(85, 22)
        Me.MyTel7.TabIndex = 3
        Me.MyTel7.Tag = "連絡先1_携帯,varchar,18"
        '
        'MyTel6
        '
        Me.MyTel6._My電話番号 = ""
        Me.MyTel6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel6.Location = New System.Drawing.Point(220, 17)
        Me.MyTel6.Name = "MyTel6"
        Me.MyTel6.Size = New System.Drawing.Size(85, 22)
        Me.MyTel6.TabIndex = 2
        Me.MyTel6.Tag = "連絡先1_TEL,varchar,18"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 25
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "本人との関係"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(56, 18)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(131, 20)
        Me.MyHistoryCombo5.TabIndex = 0
        Me.MyHistoryCombo5.Tag = "連絡先1_関係,varchar,25"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(463, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 12)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "FAX"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "氏名"
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox13.Location = New System.Drawing.Point(56, 44)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 20)
        Me.TextBox13.TabIndex = 1
        Me.TextBox13.Tag = "連絡先1_氏名,varchar,25"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(21, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "続柄"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(316, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 12)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "携帯TEL"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(193, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(25, 12)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "TEL"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "〒"
        '
        'gb家族図
        '
        Me.gb家族図.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb家族図.Controls.Add(Me.My家族図_画面用1)
        Me.gb家族図.Location = New System.Drawing.Point(639, 10)
        Me.gb家族図.Name = "gb家族図"
        Me.gb家族図.Size = New System.Drawing.Size(290, 247)
        Me.gb家族図.TabIndex = 2
        Me.gb家族図.TabStop = False
        Me.gb家族図.Text = "家族構成図"
        '
        'My家族図_画面用1
        '
        Me.My家族図_画面用1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My家族図_画面用1.Location = New System.Drawing.Point(16, 16)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(266, 224)
        Me.My家族図_画面用1.TabIndex = 0
        Me.My家族図_画面用1.Tag = "家族図"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
    End Sub


End Class
