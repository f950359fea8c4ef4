<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class fv4_予定管理_食事登録状況一覧
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.grp検索条件 = New System.Windows.Forms.GroupBox()
        Me.chk非表示も対象 = New System.Windows.Forms.CheckBox()
        Me.cmb建物区分 = New System.Windows.Forms.ComboBox()
        Me.date基準年月日 = New MyDate()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.zBase担当者指定 = New System.Windows.Forms.Panel()
        Me.cmb職種 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk未確認 = New System.Windows.Forms.CheckBox()
        Me.lbl担当者_支援事業者 = New System.Windows.Forms.Label()
        Me.cmb約束食事箋 = New System.Windows.Forms.ComboBox()
        Me.chk食事箋 = New System.Windows.Forms.CheckBox()
        Me.chk連絡票 = New System.Windows.Forms.CheckBox()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.My日付表示パネル1 = New My日付表示パネル()
        Me.My一覧SelectList1 = New My一覧SelectList()
        Me.My予定管理_食事管理情報PageButton1 = New My予定管理_食事管理情報PageButton()
        Me.btn食事一覧CSV出力 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp検索条件.SuspendLayout()
        Me.zBase担当者指定.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_3_プラン
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 306
        Me.PictureBox1.TabStop = False
        '
        'grp検索条件
        '
        Me.grp検索条件.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp検索条件.Controls.Add(Me.chk非表示も対象)
        Me.grp検索条件.Controls.Add(Me.cmb建物区分)
        Me.grp検索条件.Controls.Add(Me.date基準年月日)
        Me.grp検索条件.Controls.Add(Me.Label34)
        Me.grp検索条件.Controls.Add(Me.zBase担当者指定)
        Me.grp検索条件.Controls.Add(Me.chk食事箋)
        Me.grp検索条件.Controls.Add(Me.chk連絡票)
        Me.grp検索条件.Location = New System.Drawing.Point(26, 126)
        Me.grp検索条件.Name = "grp検索条件"
        Me.grp検索条件.Size = New System.Drawing.Size(949, 40)
        Me.grp検索条件.TabIndex = 361
        Me.grp検索条件.TabStop = False
        '
        'chk非表示も対象
        '
        Me.chk非表示も対象.AutoSize = True
        Me.chk非表示も対象.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.chk非表示も対象.Location = New System.Drawing.Point(850, 16)
        Me.chk非表示も対象.Name = "chk非表示も対象"
        Me.chk非表示も対象.Size = New System.Drawing.Size(93, 16)
        Me.chk非表示も対象.TabIndex = 586
        Me.chk非表示も対象.Text = "非表示も対象"
        Me.chk非表示も対象.UseVisualStyleBackColor = False
        '
        'cmb建物区分
        '
        Me.cmb建物区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb建物区分.FormattingEnabled = True
        Me.cmb建物区分.Location = New System.Drawing.Point(701, 13)
        Me.cmb建物区分.Name = "cmb建物区分"
        Me.cmb建物区分.Size = New System.Drawing.Size(96, 20)
        Me.cmb建物区分.TabIndex = 578
        Me.cmb建物区分.Tag = "担当者指定"
        '
        'date基準年月日
        '
        Me.date基準年月日._MyIsReadOnly = False
        Me.date基準年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date基準年月日._MyIsボタン表示 = True
        Me.date基準年月日._My日付 = New Date(CType(0, Long))
        Me.date基準年月日.BackColor = System.Drawing.Color.White
        Me.date基準年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date基準年月日.Location = New System.Drawing.Point(45, 13)
        Me.date基準年月日.Name = "date基準年月日"
        Me.date基準年月日.Size = New System.Drawing.Size(125, 19)
        Me.date基準年月日.TabIndex = 577
        Me.date基準年月日.Tag = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(6, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 576
        Me.Label34.Text = "基準日"
        '
        'zBase担当者指定
        '
        Me.zBase担当者指定.Controls.Add(Me.cmb職種)
        Me.zBase担当者指定.Controls.Add(Me.Label1)
        Me.zBase担当者指定.Controls.Add(Me.chk未確認)
        Me.zBase担当者指定.Controls.Add(Me.lbl担当者_支援事業者)
        Me.zBase担当者指定.Controls.Add(Me.cmb約束食事箋)
        Me.zBase担当者指定.Location = New System.Drawing.Point(172, 11)
        Me.zBase担当者指定.Name = "zBase担当者指定"
        Me.zBase担当者指定.Size = New System.Drawing.Size(386, 25)
        Me.zBase担当者指定.TabIndex = 370
        '
        'cmb職種
        '
        Me.cmb職種.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb職種.DropDownWidth = 150
        Me.cmb職種.FormattingEnabled = True
        Me.cmb職種.Location = New System.Drawing.Point(96, 2)
        Me.cmb職種.Name = "cmb職種"
        Me.cmb職種.Size = New System.Drawing.Size(96, 20)
        Me.cmb職種.TabIndex = 369
        Me.cmb職種.Tag = "担当者指定"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(194, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 665
        Me.Label1.Text = "）"
        '
        'chk未確認
        '
        Me.chk未確認.AutoSize = True
        Me.chk未確認.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.chk未確認.Location = New System.Drawing.Point(9, 6)
        Me.chk未確認.Name = "chk未確認"
        Me.chk未確認.Size = New System.Drawing.Size(90, 16)
        Me.chk未確認.TabIndex = 569
        Me.chk未確認.Text = "未確認（職種"
        Me.chk未確認.UseVisualStyleBackColor = False
        '
        'lbl担当者_支援事業者
        '
        Me.lbl担当者_支援事業者.AutoSize = True
        Me.lbl担当者_支援事業者.Location = New System.Drawing.Point(207, 6)
        Me.lbl担当者_支援事業者.Name = "lbl担当者_支援事業者"
        Me.lbl担当者_支援事業者.Size = New System.Drawing.Size(65, 12)
        Me.lbl担当者_支援事業者.TabIndex = 285
        Me.lbl担当者_支援事業者.Text = "約束食事箋"
        '
        'cmb約束食事箋
        '
        Me.cmb約束食事箋.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb約束食事箋.DropDownWidth = 150
        Me.cmb約束食事箋.FormattingEnabled = True
        Me.cmb約束食事箋.Location = New System.Drawing.Point(279, 2)
        Me.cmb約束食事箋.Name = "cmb約束食事箋"
        Me.cmb約束食事箋.Size = New System.Drawing.Size(106, 20)
        Me.cmb約束食事箋.TabIndex = 284
        Me.cmb約束食事箋.Tag = "担当者指定"
        '
        'chk食事箋
        '
        Me.chk食事箋.AutoSize = True
        Me.chk食事箋.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.chk食事箋.Location = New System.Drawing.Point(575, 16)
        Me.chk食事箋.Name = "chk食事箋"
        Me.chk食事箋.Size = New System.Drawing.Size(60, 16)
        Me.chk食事箋.TabIndex = 567
        Me.chk食事箋.Text = "食事箋"
        Me.chk食事箋.UseVisualStyleBackColor = False
        '
        'chk連絡票
        '
        Me.chk連絡票.AutoSize = True
        Me.chk連絡票.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.chk連絡票.Location = New System.Drawing.Point(636, 16)
        Me.chk連絡票.Name = "chk連絡票"
        Me.chk連絡票.Size = New System.Drawing.Size(60, 16)
        Me.chk連絡票.TabIndex = 568
        Me.chk連絡票.Text = "連絡票"
        Me.chk連絡票.UseVisualStyleBackColor = False
        '
        'lbl表示件数
        '
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(850, 2)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 283
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(26, 171)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 22)
        Me.Panel1.TabIndex = 377
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(491, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 637
        Me.Label6.Text = "分類"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(103, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 636
        Me.Label9.Text = "期　　　　間"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(229, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 635
        Me.Label11.Text = "区分・理由"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(407, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 633
        Me.Label16.Text = "約束食事箋"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(314, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 631
        Me.Label41.Text = "利用者名"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(559, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(325, 12)
        Me.Label3.TabIndex = 628
        Me.Label3.Text = "【 医　師 】　　　　【 看護師 】　　　　【介護職員】　　　　【 栄養士 】"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lbl表示件数)
        Me.Panel2.Location = New System.Drawing.Point(26, 548)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 378
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(31, 582)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(238, 12)
        Me.Label5.TabIndex = 677
        Me.Label5.Text = "※基準日以降で有効な登録内容を表示します。"
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = en.タブボタン_番号.月間スケジュール
        Me.My日付表示パネル1._My日付 = New Date(2014, 2, 4, 14, 6, 9, 804)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 697
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._Myチェックボックスを非表示にする = False
        Me.My一覧SelectList1._My行の高さ = 17
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1._Text1_X = 0
        Me.My一覧SelectList1._Text1_幅 = 0
        Me.My一覧SelectList1._Text2_X = 0
        Me.My一覧SelectList1._Text2_幅 = 0
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(27, 192)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(949, 357)
        Me.My一覧SelectList1.TabIndex = 362
        '
        'My予定管理_食事管理情報PageButton1
        '
        Me.My予定管理_食事管理情報PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My予定管理_食事管理情報PageButton1.Location = New System.Drawing.Point(18, 106)
        Me.My予定管理_食事管理情報PageButton1.Name = "My予定管理_食事管理情報PageButton1"
        Me.My予定管理_食事管理情報PageButton1.Size = New System.Drawing.Size(958, 22)
        Me.My予定管理_食事管理情報PageButton1.TabIndex = 698
        '
        'btn食事一覧CSV出力
        '
        Me.btn食事一覧CSV出力.Location = New System.Drawing.Point(812, 582)
        Me.btn食事一覧CSV出力.Name = "btn食事一覧CSV出力"
        Me.btn食事一覧CSV出力.Size = New System.Drawing.Size(163, 33)
        Me.btn食事一覧CSV出力.TabIndex = 699
        Me.btn食事一覧CSV出力.Text = "食事一覧CSV出力"
        Me.btn食事一覧CSV出力.UseVisualStyleBackColor = True
        '
        'fv4_予定管理_食事登録状況一覧
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn食事一覧CSV出力)
        Me.Controls.Add(Me.My予定管理_食事管理情報PageButton1)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.grp検索条件)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fv4_予定管理_食事登録状況一覧"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "f月間ケア計画_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp検索条件.ResumeLayout(False)
        Me.grp検索条件.PerformLayout()
        Me.zBase担当者指定.ResumeLayout(False)
        Me.zBase担当者指定.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents grp検索条件 As GroupBox
    Friend WithEvents lbl表示件数 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents zBase担当者指定 As Panel
    Friend WithEvents lbl担当者_支援事業者 As Label
    Friend WithEvents cmb約束食事箋 As ComboBox
    Friend WithEvents chk食事箋 As CheckBox
    Friend WithEvents chk連絡票 As CheckBox
    Friend WithEvents date基準年月日 As MyDate
    Friend WithEvents Label34 As Label
    Friend WithEvents cmb職種 As ComboBox
    Friend WithEvents cmb建物区分 As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents chk未確認 As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents chk非表示も対象 As CheckBox
    Friend WithEvents My日付表示パネル1 As My日付表示パネル
    Friend WithEvents My予定管理_食事管理情報PageButton1 As My予定管理_食事管理情報PageButton
    Friend WithEvents btn食事一覧CSV出力 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
