<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_計画書_施設_日課計画表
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
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.baseビュー = New System.Windows.Forms.Panel()
        Me.txt随時実施_個別_担当者 = New System.Windows.Forms.TextBox()
        Me.txt随時実施_個別_サービス = New System.Windows.Forms.TextBox()
        Me.txt随時実施_共通_担当者 = New System.Windows.Forms.TextBox()
        Me.txt随時実施_共通_サービス = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.base主な日常生活上の活動 = New System.Windows.Forms.Panel()
        Me.scrl主な日常生活上の活動 = New System.Windows.Forms.VScrollBar()
        Me.hist活動状況1 = New MyHistoryCombo()
        Me.Myビュー_施設_日課計画表1 = New 施設版.Myビュー_施設_日課計画表()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.pic種類別_週間スケジュール = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl週間スケジュール_件数 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lst種類別_時間割スケジュール = New MyGradSelectList()
        Me.txt居宅S計画3_週単位以外のサービス = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radio個別サービス = New System.Windows.Forms.RadioButton()
        Me.radio共通サービス = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.mypanel間隔 = New My3Dパネル()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.time終了時間 = New MyTime()
        Me.time開始時間 = New MyTime()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnスケジュールの新規変更 = New System.Windows.Forms.Button()
        Me.btnスケジュールの削除 = New System.Windows.Forms.Button()
        Me.hist担当者 = New MyHistoryCombo()
        Me.hist内容 = New MyHistoryCombo()
        Me.My3Dパネル3 = New My3Dパネル()
        Me.My3Dパネル2 = New My3Dパネル()
        Me.My3Dパネル1 = New My3Dパネル()
        Me.My利用者パネル1 = New My利用者パネル()
        Me.baseビュー.SuspendLayout()
        Me.base主な日常生活上の活動.SuspendLayout()
        CType(Me.pic種類別_週間スケジュール, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(930, 44)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 294
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(866, 44)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 266
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(802, 44)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 267
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(738, 44)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 265
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'baseビュー
        '
        Me.baseビュー.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.baseビュー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.baseビュー.Controls.Add(Me.txt随時実施_個別_担当者)
        Me.baseビュー.Controls.Add(Me.txt随時実施_個別_サービス)
        Me.baseビュー.Controls.Add(Me.txt随時実施_共通_担当者)
        Me.baseビュー.Controls.Add(Me.txt随時実施_共通_サービス)
        Me.baseビュー.Controls.Add(Me.Label5)
        Me.baseビュー.Controls.Add(Me.base主な日常生活上の活動)
        Me.baseビュー.Controls.Add(Me.Myビュー_施設_日課計画表1)
        Me.baseビュー.Location = New System.Drawing.Point(249, 151)
        Me.baseビュー.Name = "baseビュー"
        Me.baseビュー.Size = New System.Drawing.Size(715, 480)
        Me.baseビュー.TabIndex = 423
        '
        'txt随時実施_個別_担当者
        '
        Me.txt随時実施_個別_担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt随時実施_個別_担当者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt随時実施_個別_担当者.Location = New System.Drawing.Point(499, 434)
        Me.txt随時実施_個別_担当者.MaxLength = 18
        Me.txt随時実施_個別_担当者.Multiline = True
        Me.txt随時実施_個別_担当者.Name = "txt随時実施_個別_担当者"
        Me.txt随時実施_個別_担当者.Size = New System.Drawing.Size(80, 42)
        Me.txt随時実施_個別_担当者.TabIndex = 447
        Me.txt随時実施_個別_担当者.Tag = "対象_随時担当者,varchar,50"
        '
        'txt随時実施_個別_サービス
        '
        Me.txt随時実施_個別_サービス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt随時実施_個別_サービス.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt随時実施_個別_サービス.Location = New System.Drawing.Point(323, 434)
        Me.txt随時実施_個別_サービス.MaxLength = 42
        Me.txt随時実施_個別_サービス.Multiline = True
        Me.txt随時実施_個別_サービス.Name = "txt随時実施_個別_サービス"
        Me.txt随時実施_個別_サービス.Size = New System.Drawing.Size(176, 42)
        Me.txt随時実施_個別_サービス.TabIndex = 446
        Me.txt随時実施_個別_サービス.Tag = "対象_随時名称,varchar,100"
        '
        'txt随時実施_共通_担当者
        '
        Me.txt随時実施_共通_担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt随時実施_共通_担当者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt随時実施_共通_担当者.Location = New System.Drawing.Point(243, 434)
        Me.txt随時実施_共通_担当者.MaxLength = 18
        Me.txt随時実施_共通_担当者.Multiline = True
        Me.txt随時実施_共通_担当者.Name = "txt随時実施_共通_担当者"
        Me.txt随時実施_共通_担当者.Size = New System.Drawing.Size(80, 42)
        Me.txt随時実施_共通_担当者.TabIndex = 445
        '
        'txt随時実施_共通_サービス
        '
        Me.txt随時実施_共通_サービス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt随時実施_共通_サービス.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt随時実施_共通_サービス.Location = New System.Drawing.Point(67, 434)
        Me.txt随時実施_共通_サービス.MaxLength = 42
        Me.txt随時実施_共通_サービス.Multiline = True
        Me.txt随時実施_共通_サービス.Name = "txt随時実施_共通_サービス"
        Me.txt随時実施_共通_サービス.Size = New System.Drawing.Size(176, 42)
        Me.txt随時実施_共通_サービス.TabIndex = 443
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 448)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 24)
        Me.Label5.TabIndex = 444
        Me.Label5.Text = "随時実施" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サービス"
        '
        'base主な日常生活上の活動
        '
        Me.base主な日常生活上の活動.Controls.Add(Me.scrl主な日常生活上の活動)
        Me.base主な日常生活上の活動.Controls.Add(Me.hist活動状況1)
        Me.base主な日常生活上の活動.Location = New System.Drawing.Point(579, 26)
        Me.base主な日常生活上の活動.Name = "base主な日常生活上の活動"
        Me.base主な日常生活上の活動.Size = New System.Drawing.Size(134, 409)
        Me.base主な日常生活上の活動.TabIndex = 441
        '
        'scrl主な日常生活上の活動
        '
        Me.scrl主な日常生活上の活動.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrl主な日常生活上の活動.Location = New System.Drawing.Point(116, 0)
        Me.scrl主な日常生活上の活動.Name = "scrl主な日常生活上の活動"
        Me.scrl主な日常生活上の活動.Size = New System.Drawing.Size(18, 409)
        Me.scrl主な日常生活上の活動.TabIndex = 441
        Me.scrl主な日常生活上の活動.Visible = False
        '
        'hist活動状況1
        '
        Me.hist活動状況1._MyMax漢字文字数 = 10
        Me.hist活動状況1._Myかな漢字モード = True
        Me.hist活動状況1._Myツールチップ = Nothing
        Me.hist活動状況1._Myデータ取得または設定 = ""
        Me.hist活動状況1._Myヒストリ項目名 = "計画書（主な日常生活上の活動）"
        Me.hist活動状況1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.hist活動状況1.Location = New System.Drawing.Point(0, 0)
        Me.hist活動状況1.Name = "hist活動状況1"
        Me.hist活動状況1.Size = New System.Drawing.Size(135, 17)
        Me.hist活動状況1.TabIndex = 439
        '
        'Myビュー_施設_日課計画表1
        '
        Me.Myビュー_施設_日課計画表1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Myビュー_施設_日課計画表1.Clickスケジュール = Nothing
        Me.Myビュー_施設_日課計画表1.Click利用者 = Nothing
        Me.Myビュー_施設_日課計画表1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Myビュー_施設_日課計画表1.Items = Nothing
        Me.Myビュー_施設_日課計画表1.Location = New System.Drawing.Point(0, 0)
        Me.Myビュー_施設_日課計画表1.Name = "Myビュー_施設_日課計画表1"
        Me.Myビュー_施設_日課計画表1.Size = New System.Drawing.Size(711, 440)
        Me.Myビュー_施設_日課計画表1.TabIndex = 442
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 633)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 425
        Me.Label1.Text = "その他のサービス"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(728, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 426
        Me.Label34.Text = "計画作成（変更）日"
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(829, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(155, 20)
        Me.cmb計画作成日.TabIndex = 427
        '
        'pic種類別_週間スケジュール
        '
        Me.pic種類別_週間スケジュール.Image = My.Resources.Resources.背景_リストヘッダ_共通
        Me.pic種類別_週間スケジュール.Location = New System.Drawing.Point(0, -2)
        Me.pic種類別_週間スケジュール.Name = "pic種類別_週間スケジュール"
        Me.pic種類別_週間スケジュール.Size = New System.Drawing.Size(220, 20)
        Me.pic種類別_週間スケジュール.TabIndex = 428
        Me.pic種類別_週間スケジュール.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 258
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl週間スケジュール_件数)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lst種類別_時間割スケジュール)
        Me.Panel1.Controls.Add(Me.pic種類別_週間スケジュール)
        Me.Panel1.Location = New System.Drawing.Point(21, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 263)
        Me.Panel1.TabIndex = 435
        '
        'lbl週間スケジュール_件数
        '
        Me.lbl週間スケジュール_件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl週間スケジュール_件数.Location = New System.Drawing.Point(164, 2)
        Me.lbl週間スケジュール_件数.Name = "lbl週間スケジュール_件数"
        Me.lbl週間スケジュール_件数.Size = New System.Drawing.Size(53, 14)
        Me.lbl週間スケジュール_件数.TabIndex = 434
        Me.lbl週間スケジュール_件数.Text = "? 件"
        Me.lbl週間スケジュール_件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 12)
        Me.Label2.TabIndex = 433
        Me.Label2.Text = "全体"
        '
        'lst種類別_時間割スケジュール
        '
        Me.lst種類別_時間割スケジュール._MyIs有効_ホイール = False
        Me.lst種類別_時間割スケジュール._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst種類別_時間割スケジュール._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst種類別_時間割スケジュール._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My無効_表面色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My行の高さ = 17
        Me.lst種類別_時間割スケジュール._My行表示_無変化 = False
        Me.lst種類別_時間割スケジュール._My行間 = 0
        Me.lst種類別_時間割スケジュール._My行頭Index = -1
        Me.lst種類別_時間割スケジュール._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My通常_文字色 = System.Drawing.Color.Black
        Me.lst種類別_時間割スケジュール._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst種類別_時間割スケジュール._My選択中_文字色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst種類別_時間割スケジュール.ListIndex = -1
        Me.lst種類別_時間割スケジュール.Location = New System.Drawing.Point(1, 19)
        Me.lst種類別_時間割スケジュール.Name = "lst種類別_時間割スケジュール"
        Me.lst種類別_時間割スケジュール.Size = New System.Drawing.Size(219, 239)
        Me.lst種類別_時間割スケジュール.TabIndex = 432
        '
        'txt居宅S計画3_週単位以外のサービス
        '
        Me.txt居宅S計画3_週単位以外のサービス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt居宅S計画3_週単位以外のサービス.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt居宅S計画3_週単位以外のサービス.Location = New System.Drawing.Point(111, 632)
        Me.txt居宅S計画3_週単位以外のサービス.MaxLength = 69
        Me.txt居宅S計画3_週単位以外のサービス.Name = "txt居宅S計画3_週単位以外のサービス"
        Me.txt居宅S計画3_週単位以外のサービス.Size = New System.Drawing.Size(839, 19)
        Me.txt居宅S計画3_週単位以外のサービス.TabIndex = 439
        Me.txt居宅S計画3_週単位以外のサービス.Tag = "その他のサービス,varchar,138"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.radio個別サービス)
        Me.Panel2.Controls.Add(Me.radio共通サービス)
        Me.Panel2.Location = New System.Drawing.Point(29, 438)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 23)
        Me.Panel2.TabIndex = 441
        '
        'radio個別サービス
        '
        Me.radio個別サービス.AutoSize = True
        Me.radio個別サービス.Location = New System.Drawing.Point(101, 1)
        Me.radio個別サービス.Name = "radio個別サービス"
        Me.radio個別サービス.Size = New System.Drawing.Size(84, 16)
        Me.radio個別サービス.TabIndex = 1
        Me.radio個別サービス.TabStop = True
        Me.radio個別サービス.Text = "個別サービス"
        Me.radio個別サービス.UseVisualStyleBackColor = True
        '
        'radio共通サービス
        '
        Me.radio共通サービス.AutoSize = True
        Me.radio共通サービス.Location = New System.Drawing.Point(11, 1)
        Me.radio共通サービス.Name = "radio共通サービス"
        Me.radio共通サービス.Size = New System.Drawing.Size(84, 16)
        Me.radio共通サービス.TabIndex = 0
        Me.radio共通サービス.TabStop = True
        Me.radio共通サービス.Text = "共通サービス"
        Me.radio共通サービス.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.mypanel間隔)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.time終了時間)
        Me.Panel3.Controls.Add(Me.time開始時間)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(40, 528)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 36)
        Me.Panel3.TabIndex = 446
        '
        'mypanel間隔
        '
        Me.mypanel間隔._Myツールチップ = ""
        Me.mypanel間隔._Myパネル形状 = FCLib.en.PanelType.ラベル
        Me.mypanel間隔._My文字列 = "分"
        Me.mypanel間隔._My文字列フォント = Nothing
        Me.mypanel間隔._My文字表示位置 = FCLib.en.文字列表示位置.文字列_中央
        Me.mypanel間隔._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.mypanel間隔._My通常_左上枠色 = System.Drawing.Color.White
        Me.mypanel間隔._My通常_文字色 = System.Drawing.Color.Black
        Me.mypanel間隔._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.mypanel間隔.Location = New System.Drawing.Point(154, 12)
        Me.mypanel間隔.Name = "mypanel間隔"
        Me.mypanel間隔.Size = New System.Drawing.Size(39, 17)
        Me.mypanel間隔.TabIndex = 443
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(90, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "～"
        '
        'time終了時間
        '
        Me.time終了時間.Location = New System.Drawing.Point(112, 10)
        Me.time終了時間.Name = "time終了時間"
        Me.time終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time終了時間.TabIndex = 2
        '
        'time開始時間
        '
        Me.time開始時間.Location = New System.Drawing.Point(45, 10)
        Me.time開始時間.Name = "time開始時間"
        Me.time開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time開始時間.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "時間"
        '
        'btnスケジュールの新規変更
        '
        Me.btnスケジュールの新規変更.Location = New System.Drawing.Point(82, 570)
        Me.btnスケジュールの新規変更.Name = "btnスケジュールの新規変更"
        Me.btnスケジュールの新規変更.Size = New System.Drawing.Size(75, 23)
        Me.btnスケジュールの新規変更.TabIndex = 447
        Me.btnスケジュールの新規変更.Text = "新規／変更"
        Me.btnスケジュールの新規変更.UseVisualStyleBackColor = True
        '
        'btnスケジュールの削除
        '
        Me.btnスケジュールの削除.Location = New System.Drawing.Point(168, 570)
        Me.btnスケジュールの削除.Name = "btnスケジュールの削除"
        Me.btnスケジュールの削除.Size = New System.Drawing.Size(75, 23)
        Me.btnスケジュールの削除.TabIndex = 448
        Me.btnスケジュールの削除.Text = "削除"
        Me.btnスケジュールの削除.UseVisualStyleBackColor = True
        '
        'hist担当者
        '
        Me.hist担当者._MyMax漢字文字数 = 6
        Me.hist担当者._Myかな漢字モード = True
        Me.hist担当者._Myツールチップ = Nothing
        Me.hist担当者._Myデータ取得または設定 = ""
        Me.hist担当者._Myヒストリ項目名 = "計画書_日課担当者"
        Me.hist担当者.BackColor = System.Drawing.Color.White
        Me.hist担当者.Location = New System.Drawing.Point(90, 491)
        Me.hist担当者.Name = "hist担当者"
        Me.hist担当者.Size = New System.Drawing.Size(116, 20)
        Me.hist担当者.TabIndex = 445
        '
        'hist内容
        '
        Me.hist内容._MyMax漢字文字数 = 14
        Me.hist内容._Myかな漢字モード = True
        Me.hist内容._Myツールチップ = Nothing
        Me.hist内容._Myデータ取得または設定 = ""
        Me.hist内容._Myヒストリ項目名 = "計画書_サービス日課"
        Me.hist内容.BackColor = System.Drawing.Color.White
        Me.hist内容.Location = New System.Drawing.Point(90, 466)
        Me.hist内容.Name = "hist内容"
        Me.hist内容.Size = New System.Drawing.Size(139, 20)
        Me.hist内容.TabIndex = 444
        '
        'My3Dパネル3
        '
        Me.My3Dパネル3._Myツールチップ = ""
        Me.My3Dパネル3._Myパネル形状 = FCLib.en.PanelType.ラベル
        Me.My3Dパネル3._My文字列 = "担当者"
        Me.My3Dパネル3._My文字列フォント = Nothing
        Me.My3Dパネル3._My文字表示位置 = FCLib.en.文字列表示位置.文字列_中央
        Me.My3Dパネル3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル3._My通常_左上枠色 = System.Drawing.Color.White
        Me.My3Dパネル3._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル3._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル3.Location = New System.Drawing.Point(29, 493)
        Me.My3Dパネル3.Name = "My3Dパネル3"
        Me.My3Dパネル3.Size = New System.Drawing.Size(52, 17)
        Me.My3Dパネル3.TabIndex = 443
        '
        'My3Dパネル2
        '
        Me.My3Dパネル2._Myツールチップ = ""
        Me.My3Dパネル2._Myパネル形状 = FCLib.en.PanelType.ラベル
        Me.My3Dパネル2._My文字列 = "内容"
        Me.My3Dパネル2._My文字列フォント = Nothing
        Me.My3Dパネル2._My文字表示位置 = FCLib.en.文字列表示位置.文字列_中央
        Me.My3Dパネル2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル2._My通常_左上枠色 = System.Drawing.Color.White
        Me.My3Dパネル2._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル2._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル2.Location = New System.Drawing.Point(29, 468)
        Me.My3Dパネル2.Name = "My3Dパネル2"
        Me.My3Dパネル2.Size = New System.Drawing.Size(52, 17)
        Me.My3Dパネル2.TabIndex = 442
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = FCLib.en.PanelType.ラベル
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = FCLib.en.文字列表示位置.文字列_中央
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.White
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル1.Location = New System.Drawing.Point(24, 427)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(219, 95)
        Me.My3Dパネル1.TabIndex = 440
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = 施設版.en.タブボタン_番号.居宅サービス計画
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
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 47)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 297
        '
        'fV4_計画書_施設_日課計画表
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btnスケジュールの削除)
        Me.Controls.Add(Me.btnスケジュールの新規変更)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.hist担当者)
        Me.Controls.Add(Me.hist内容)
        Me.Controls.Add(Me.My3Dパネル3)
        Me.Controls.Add(Me.My3Dパネル2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.My3Dパネル1)
        Me.Controls.Add(Me.txt居宅S計画3_週単位以外のサービス)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.baseビュー)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_計画書_施設_日課計画表"
        Me.ShowInTaskbar = False
        Me.Text = "908-"
        Me.baseビュー.ResumeLayout(False)
        Me.baseビュー.PerformLayout()
        Me.base主な日常生活上の活動.ResumeLayout(False)
        CType(Me.pic種類別_週間スケジュール, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents btn削除 As Button
    Friend WithEvents btn印刷 As Button
    Friend WithEvents btn保存 As Button
    Friend WithEvents btn新規 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents baseビュー As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents cmb計画作成日 As ComboBox
    Friend WithEvents lst種類別_時間割スケジュール As MyGradSelectList
    Friend WithEvents pic種類別_週間スケジュール As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbl週間スケジュール_件数 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents hist活動状況1 As MyHistoryCombo
    Friend WithEvents base主な日常生活上の活動 As Panel
    Friend WithEvents scrl主な日常生活上の活動 As VScrollBar
    Friend WithEvents txt居宅S計画3_週単位以外のサービス As TextBox
    Friend WithEvents My3Dパネル1 As My3Dパネル
    Friend WithEvents Panel2 As Panel
    Friend WithEvents radio個別サービス As RadioButton
    Friend WithEvents radio共通サービス As RadioButton
    Friend WithEvents My3Dパネル2 As My3Dパネル
    Friend WithEvents My3Dパネル3 As My3Dパネル
    Friend WithEvents hist内容 As MyHistoryCombo
    Friend WithEvents hist担当者 As MyHistoryCombo
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents time終了時間 As MyTime
    Friend WithEvents time開始時間 As MyTime
    Friend WithEvents Label3 As Label
    Friend WithEvents mypanel間隔 As My3Dパネル
    Friend WithEvents btnスケジュールの新規変更 As Button
    Friend WithEvents btnスケジュールの削除 As Button
    Friend WithEvents Myビュー_施設_日課計画表1 As Myビュー_施設_日課計画表
    Friend WithEvents txt随時実施_共通_担当者 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txt随時実施_共通_サービス As TextBox
    Friend WithEvents txt随時実施_個別_担当者 As TextBox
    Friend WithEvents txt随時実施_個別_サービス As TextBox
End Class
