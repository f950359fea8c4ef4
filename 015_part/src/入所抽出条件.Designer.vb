<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 入所抽出条件
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl空床期間単位 = New System.Windows.Forms.Label
        Me.lbl空床期間 = New System.Windows.Forms.Label
        Me.cmb性別 = New System.Windows.Forms.ComboBox
        Me.cmbフロア = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chk本日外泊 = New System.Windows.Forms.CheckBox
        Me.chk本日退所 = New System.Windows.Forms.CheckBox
        Me.chk本日入所 = New System.Windows.Forms.CheckBox
        Me.chk未利用床 = New System.Windows.Forms.CheckBox
        Me.chk利用床 = New System.Windows.Forms.CheckBox
        Me.lbl入所区分 = New System.Windows.Forms.Label
        Me.cmb入所区分 = New System.Windows.Forms.ComboBox
        Me.lbl氏名 = New System.Windows.Forms.Label
        Me.txt氏名 = New System.Windows.Forms.TextBox
        Me.hist空床期間 = New MyHistoryCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(358, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "性別"
        '
        'lbl空床期間単位
        '
        Me.lbl空床期間単位.AutoSize = True
        Me.lbl空床期間単位.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl空床期間単位.Location = New System.Drawing.Point(401, 68)
        Me.lbl空床期間単位.Name = "lbl空床期間単位"
        Me.lbl空床期間単位.Size = New System.Drawing.Size(41, 12)
        Me.lbl空床期間単位.TabIndex = 13
        Me.lbl空床期間単位.Text = "日以上"
        '
        'lbl空床期間
        '
        Me.lbl空床期間.AutoSize = True
        Me.lbl空床期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl空床期間.Location = New System.Drawing.Point(289, 68)
        Me.lbl空床期間.Name = "lbl空床期間"
        Me.lbl空床期間.Size = New System.Drawing.Size(53, 12)
        Me.lbl空床期間.TabIndex = 11
        Me.lbl空床期間.Text = "空床期間"
        '
        'cmb性別
        '
        Me.cmb性別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb性別.FormattingEnabled = True
        Me.cmb性別.Location = New System.Drawing.Point(391, 0)
        Me.cmb性別.Name = "cmb性別"
        Me.cmb性別.Size = New System.Drawing.Size(95, 20)
        Me.cmb性別.TabIndex = 5
        '
        'cmbフロア
        '
        Me.cmbフロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbフロア.FormattingEnabled = True
        Me.cmbフロア.Location = New System.Drawing.Point(39, 0)
        Me.cmbフロア.Name = "cmbフロア"
        Me.cmbフロア.Size = New System.Drawing.Size(121, 20)
        Me.cmbフロア.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "フロア"
        '
        'chk本日外泊
        '
        Me.chk本日外泊.AutoSize = True
        Me.chk本日外泊.Location = New System.Drawing.Point(585, 67)
        Me.chk本日外泊.Name = "chk本日外泊"
        Me.chk本日外泊.Size = New System.Drawing.Size(72, 16)
        Me.chk本日外泊.TabIndex = 15
        Me.chk本日外泊.Text = "本日外泊"
        Me.chk本日外泊.UseVisualStyleBackColor = True
        '
        'chk本日退所
        '
        Me.chk本日退所.AutoSize = True
        Me.chk本日退所.Location = New System.Drawing.Point(510, 67)
        Me.chk本日退所.Name = "chk本日退所"
        Me.chk本日退所.Size = New System.Drawing.Size(48, 16)
        Me.chk本日退所.TabIndex = 15
        Me.chk本日退所.Text = "退所"
        Me.chk本日退所.UseVisualStyleBackColor = True
        '
        'chk本日入所
        '
        Me.chk本日入所.AutoSize = True
        Me.chk本日入所.Location = New System.Drawing.Point(456, 67)
        Me.chk本日入所.Name = "chk本日入所"
        Me.chk本日入所.Size = New System.Drawing.Size(48, 16)
        Me.chk本日入所.TabIndex = 14
        Me.chk本日入所.Text = "入所"
        Me.chk本日入所.UseVisualStyleBackColor = True
        '
        'chk未利用床
        '
        Me.chk未利用床.AutoSize = True
        Me.chk未利用床.Location = New System.Drawing.Point(207, 67)
        Me.chk未利用床.Name = "chk未利用床"
        Me.chk未利用床.Size = New System.Drawing.Size(72, 16)
        Me.chk未利用床.TabIndex = 10
        Me.chk未利用床.Text = "未利用床"
        Me.chk未利用床.UseVisualStyleBackColor = True
        '
        'chk利用床
        '
        Me.chk利用床.AutoSize = True
        Me.chk利用床.Location = New System.Drawing.Point(139, 67)
        Me.chk利用床.Name = "chk利用床"
        Me.chk利用床.Size = New System.Drawing.Size(60, 16)
        Me.chk利用床.TabIndex = 9
        Me.chk利用床.Text = "利用床"
        Me.chk利用床.UseVisualStyleBackColor = True
        '
        'lbl入所区分
        '
        Me.lbl入所区分.AutoSize = True
        Me.lbl入所区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl入所区分.Location = New System.Drawing.Point(180, 3)
        Me.lbl入所区分.Name = "lbl入所区分"
        Me.lbl入所区分.Size = New System.Drawing.Size(53, 12)
        Me.lbl入所区分.TabIndex = 2
        Me.lbl入所区分.Text = "入所区分"
        '
        'cmb入所区分
        '
        Me.cmb入所区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb入所区分.FormattingEnabled = True
        Me.cmb入所区分.Location = New System.Drawing.Point(236, 0)
        Me.cmb入所区分.Name = "cmb入所区分"
        Me.cmb入所区分.Size = New System.Drawing.Size(99, 20)
        Me.cmb入所区分.TabIndex = 3
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl氏名.Location = New System.Drawing.Point(3, 36)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(90, 12)
        Me.lbl氏名.TabIndex = 6
        Me.lbl氏名.Text = "氏名（ｶﾅ）で検索"
        '
        'txt氏名
        '
        Me.txt氏名.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt氏名.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt氏名.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt氏名.Location = New System.Drawing.Point(94, 33)
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Size = New System.Drawing.Size(146, 19)
        Me.txt氏名.TabIndex = 7
        '
        'hist空床期間
        '
        Me.hist空床期間._MyMax漢字文字数 = 2
        Me.hist空床期間._Myかな漢字モード = False
        Me.hist空床期間._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist空床期間._Myツールチップ = Nothing
        Me.hist空床期間._Myデータ取得または設定 = ""
        Me.hist空床期間._Myヒストリ項目名 = "施設系_絞込み_期間数"
        Me.hist空床期間.BackColor = System.Drawing.Color.White
        Me.hist空床期間.Location = New System.Drawing.Point(344, 65)
        Me.hist空床期間.Name = "hist空床期間"
        Me.hist空床期間.Size = New System.Drawing.Size(54, 20)
        Me.hist空床期間.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "対象日を基準として検索"
        '
        '入所抽出条件
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt氏名)
        Me.Controls.Add(Me.lbl氏名)
        Me.Controls.Add(Me.cmb入所区分)
        Me.Controls.Add(Me.lbl入所区分)
        Me.Controls.Add(Me.chk本日外泊)
        Me.Controls.Add(Me.chk本日退所)
        Me.Controls.Add(Me.chk本日入所)
        Me.Controls.Add(Me.chk未利用床)
        Me.Controls.Add(Me.chk利用床)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl空床期間単位)
        Me.Controls.Add(Me.lbl空床期間)
        Me.Controls.Add(Me.hist空床期間)
        Me.Controls.Add(Me.cmb性別)
        Me.Controls.Add(Me.cmbフロア)
        Me.Name = "入所抽出条件"
        Me.Size = New System.Drawing.Size(660, 89)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl空床期間単位 As System.Windows.Forms.Label
    Friend WithEvents lbl空床期間 As System.Windows.Forms.Label
    Friend WithEvents hist空床期間 As MyHistoryCombo
    Friend WithEvents cmb性別 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbフロア As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk本日外泊 As System.Windows.Forms.CheckBox
    Friend WithEvents chk本日退所 As System.Windows.Forms.CheckBox
    Friend WithEvents chk本日入所 As System.Windows.Forms.CheckBox
    Friend WithEvents chk未利用床 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用床 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl入所区分 As System.Windows.Forms.Label
    Friend WithEvents cmb入所区分 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents txt氏名 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
