<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f計画書_居宅_週間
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
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.baseビュー = New System.Windows.Forms.Panel()
        Me.base主な日常生活上の活動 = New System.Windows.Forms.Panel()
        Me.scrl主な日常生活上の活動 = New System.Windows.Forms.VScrollBar()
        Me.hist活動状況1 = New 施設版.MyHistoryCombo()
        Me.picゲージ_24時間 = New System.Windows.Forms.PictureBox()
        Me.My週間ビュー1 = New 施設版.Myビュー_週間_スケジュール()
        Me.pic曜日_日付ゲージ = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.pic種類別_週間スケジュール = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl週間スケジュール_件数 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lst種類別_週間スケジュール = New 施設版.MyGradSelectList()
        Me.grp訪問系 = New System.Windows.Forms.GroupBox()
        Me.btn種類_11 = New 施設版.MyButton()
        Me.btn種類_12 = New 施設版.MyButton()
        Me.btn種類_13 = New 施設版.MyButton()
        Me.btn種類_31 = New 施設版.MyButton()
        Me.btn種類_71 = New 施設版.MyButton()
        Me.btn種類_14 = New 施設版.MyButton()
        Me.grp通所系 = New System.Windows.Forms.GroupBox()
        Me.btn種類_15 = New 施設版.MyButton()
        Me.btn種類_16 = New 施設版.MyButton()
        Me.btn種類_72 = New 施設版.MyButton()
        Me.grpその他 = New System.Windows.Forms.GroupBox()
        Me.btn種類_99 = New 施設版.MyButton()
        Me.txt居宅S計画3_週単位以外のサービス = New System.Windows.Forms.TextBox()
        Me.btn週間から = New System.Windows.Forms.Button()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        Me.baseビュー.SuspendLayout()
        Me.base主な日常生活上の活動.SuspendLayout()
        CType(Me.picゲージ_24時間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic曜日_日付ゲージ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic種類別_週間スケジュール, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.grp訪問系.SuspendLayout()
        Me.grp通所系.SuspendLayout()
        Me.grpその他.SuspendLayout()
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
        Me.baseビュー.Controls.Add(Me.base主な日常生活上の活動)
        Me.baseビュー.Controls.Add(Me.picゲージ_24時間)
        Me.baseビュー.Controls.Add(Me.My週間ビュー1)
        Me.baseビュー.Controls.Add(Me.pic曜日_日付ゲージ)
        Me.baseビュー.Location = New System.Drawing.Point(249, 151)
        Me.baseビュー.Name = "baseビュー"
        Me.baseビュー.Size = New System.Drawing.Size(715, 432)
        Me.baseビュー.TabIndex = 423
        '
        'base主な日常生活上の活動
        '
        Me.base主な日常生活上の活動.Controls.Add(Me.scrl主な日常生活上の活動)
        Me.base主な日常生活上の活動.Controls.Add(Me.hist活動状況1)
        Me.base主な日常生活上の活動.Location = New System.Drawing.Point(561, 18)
        Me.base主な日常生活上の活動.Name = "base主な日常生活上の活動"
        Me.base主な日常生活上の活動.Size = New System.Drawing.Size(152, 409)
        Me.base主な日常生活上の活動.TabIndex = 441
        '
        'scrl主な日常生活上の活動
        '
        Me.scrl主な日常生活上の活動.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrl主な日常生活上の活動.Location = New System.Drawing.Point(134, 0)
        Me.scrl主な日常生活上の活動.Name = "scrl主な日常生活上の活動"
        Me.scrl主な日常生活上の活動.Size = New System.Drawing.Size(18, 409)
        Me.scrl主な日常生活上の活動.TabIndex = 441
        '
        'hist活動状況1
        '
        Me.hist活動状況1._MyMax漢字文字数 = 10
        Me.hist活動状況1._Myかな漢字モード = True
        Me.hist活動状況1._Myツールチップ = Nothing
        Me.hist活動状況1._Myデータ取得または設定 = ""
        Me.hist活動状況1._Myヒストリ項目名 = "計画書（主な日常生活上の活動）"
        Me.hist活動状況1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.hist活動状況1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist活動状況1.Location = New System.Drawing.Point(0, 0)
        Me.hist活動状況1.Name = "hist活動状況1"
        Me.hist活動状況1.Size = New System.Drawing.Size(135, 17)
        Me.hist活動状況1.TabIndex = 439
        '
        'picゲージ_24時間
        '
        Me.picゲージ_24時間.Location = New System.Drawing.Point(0, 20)
        Me.picゲージ_24時間.Name = "picゲージ_24時間"
        Me.picゲージ_24時間.Size = New System.Drawing.Size(18, 409)
        Me.picゲージ_24時間.TabIndex = 438
        Me.picゲージ_24時間.TabStop = False
        '
        'My週間ビュー1
        '
        Me.My週間ビュー1.Location = New System.Drawing.Point(18, 20)
        Me.My週間ビュー1.Name = "My週間ビュー1"
        Me.My週間ビュー1.Size = New System.Drawing.Size(547, 408)
        Me.My週間ビュー1.TabIndex = 298
        '
        'pic曜日_日付ゲージ
        '
        Me.pic曜日_日付ゲージ.Image = My.Resources.Resources.週間_曜日_タイトル_月曜から_計画書
        Me.pic曜日_日付ゲージ.Location = New System.Drawing.Point(18, 0)
        Me.pic曜日_日付ゲージ.Name = "pic曜日_日付ゲージ"
        Me.pic曜日_日付ゲージ.Size = New System.Drawing.Size(696, 19)
        Me.pic曜日_日付ゲージ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic曜日_日付ゲージ.TabIndex = 422
        Me.pic曜日_日付ゲージ.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 611)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 12)
        Me.Label1.TabIndex = 425
        Me.Label1.Text = "週単位以外のサービス"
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
        Me.pic種類別_週間スケジュール.Size = New System.Drawing.Size(136, 20)
        Me.pic種類別_週間スケジュール.TabIndex = 428
        Me.pic種類別_週間スケジュール.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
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
        Me.Panel1.Controls.Add(Me.lst種類別_週間スケジュール)
        Me.Panel1.Controls.Add(Me.pic種類別_週間スケジュール)
        Me.Panel1.Location = New System.Drawing.Point(21, 158)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(138, 324)
        Me.Panel1.TabIndex = 435
        '
        'lbl週間スケジュール_件数
        '
        Me.lbl週間スケジュール_件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl週間スケジュール_件数.Location = New System.Drawing.Point(78, 3)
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
        'lst種類別_週間スケジュール
        '
        Me.lst種類別_週間スケジュール._MyIs有効_ホイール = False
        Me.lst種類別_週間スケジュール._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst種類別_週間スケジュール._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_週間スケジュール._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst種類別_週間スケジュール._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst種類別_週間スケジュール._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst種類別_週間スケジュール._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_週間スケジュール._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst種類別_週間スケジュール._My無効_表面色 = System.Drawing.Color.White
        Me.lst種類別_週間スケジュール._My行の高さ = 17
        Me.lst種類別_週間スケジュール._My行表示_無変化 = False
        Me.lst種類別_週間スケジュール._My行間 = 0
        Me.lst種類別_週間スケジュール._My行頭Index = -1
        Me.lst種類別_週間スケジュール._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst種類別_週間スケジュール._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_週間スケジュール._My通常_文字色 = System.Drawing.Color.Black
        Me.lst種類別_週間スケジュール._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst種類別_週間スケジュール._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst種類別_週間スケジュール._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst種類別_週間スケジュール._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst種類別_週間スケジュール._My選択中_文字色 = System.Drawing.Color.White
        Me.lst種類別_週間スケジュール._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst種類別_週間スケジュール.ListIndex = -1
        Me.lst種類別_週間スケジュール.Location = New System.Drawing.Point(1, 19)
        Me.lst種類別_週間スケジュール.Name = "lst種類別_週間スケジュール"
        Me.lst種類別_週間スケジュール.Size = New System.Drawing.Size(135, 298)
        Me.lst種類別_週間スケジュール.TabIndex = 432
        '
        'grp訪問系
        '
        Me.grp訪問系.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp訪問系.Controls.Add(Me.btn種類_11)
        Me.grp訪問系.Controls.Add(Me.btn種類_12)
        Me.grp訪問系.Controls.Add(Me.btn種類_13)
        Me.grp訪問系.Controls.Add(Me.btn種類_31)
        Me.grp訪問系.Controls.Add(Me.btn種類_71)
        Me.grp訪問系.Controls.Add(Me.btn種類_14)
        Me.grp訪問系.Location = New System.Drawing.Point(165, 151)
        Me.grp訪問系.Name = "grp訪問系"
        Me.grp訪問系.Size = New System.Drawing.Size(70, 144)
        Me.grp訪問系.TabIndex = 436
        Me.grp訪問系.TabStop = False
        Me.grp訪問系.Text = "訪問系"
        '
        'btn種類_11
        '
        Me.btn種類_11._MyIs選択状態 = False
        Me.btn種類_11._Myツールチップ = ""
        Me.btn種類_11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_11._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_11._My文字列 = "訪問介護"
        Me.btn種類_11._My文字列フォント = Nothing
        Me.btn種類_11._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_11._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_11._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn種類_11._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_11._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn種類_11._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn種類_11._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_11._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_11._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn種類_11._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_11._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_11._My選択中_文字色 = System.Drawing.Color.White
        Me.btn種類_11._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_11.Location = New System.Drawing.Point(7, 16)
        Me.btn種類_11.Name = "btn種類_11"
        Me.btn種類_11.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_11.TabIndex = 409
        '
        'btn種類_12
        '
        Me.btn種類_12._MyIs選択状態 = False
        Me.btn種類_12._Myツールチップ = ""
        Me.btn種類_12._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_12._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_12._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_12._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_12._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_12._My文字列 = "訪問入浴"
        Me.btn種類_12._My文字列フォント = Nothing
        Me.btn種類_12._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_12._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_12._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn種類_12._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_12._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn種類_12._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn種類_12._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_12._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_12._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn種類_12._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_12._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_12._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_12._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_12.Location = New System.Drawing.Point(6, 37)
        Me.btn種類_12.Name = "btn種類_12"
        Me.btn種類_12.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_12.TabIndex = 410
        '
        'btn種類_13
        '
        Me.btn種類_13._MyIs選択状態 = False
        Me.btn種類_13._Myツールチップ = ""
        Me.btn種類_13._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_13._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_13._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_13._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_13._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_13._My文字列 = "訪問看護"
        Me.btn種類_13._My文字列フォント = Nothing
        Me.btn種類_13._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_13._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btn種類_13._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btn種類_13._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_13._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btn種類_13._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btn種類_13._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btn種類_13._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_13._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btn種類_13._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_13._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_13._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_13._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_13.Location = New System.Drawing.Point(6, 58)
        Me.btn種類_13.Name = "btn種類_13"
        Me.btn種類_13.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_13.TabIndex = 411
        '
        'btn種類_31
        '
        Me.btn種類_31._MyIs選択状態 = False
        Me.btn種類_31._Myツールチップ = ""
        Me.btn種類_31._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_31._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_31._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_31._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_31._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_31._My文字列 = "療養管理"
        Me.btn種類_31._My文字列フォント = Nothing
        Me.btn種類_31._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_31._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn種類_31._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btn種類_31._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_31._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btn種類_31._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btn種類_31._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn種類_31._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_31._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btn種類_31._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_31._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_31._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_31._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_31.Location = New System.Drawing.Point(6, 120)
        Me.btn種類_31.Name = "btn種類_31"
        Me.btn種類_31.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_31.TabIndex = 433
        '
        'btn種類_71
        '
        Me.btn種類_71._MyIs選択状態 = False
        Me.btn種類_71._Myツールチップ = ""
        Me.btn種類_71._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_71._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_71._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_71._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_71._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_71._My文字列 = "夜間訪問"
        Me.btn種類_71._My文字列フォント = Nothing
        Me.btn種類_71._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_71._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_71._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn種類_71._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_71._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn種類_71._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn種類_71._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_71._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_71._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn種類_71._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_71._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_71._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_71._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_71.Location = New System.Drawing.Point(6, 100)
        Me.btn種類_71.Name = "btn種類_71"
        Me.btn種類_71.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_71.TabIndex = 417
        '
        'btn種類_14
        '
        Me.btn種類_14._MyIs選択状態 = False
        Me.btn種類_14._Myツールチップ = ""
        Me.btn種類_14._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_14._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_14._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_14._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_14._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_14._My文字列 = "訪問リハ"
        Me.btn種類_14._My文字列フォント = Nothing
        Me.btn種類_14._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_14._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn種類_14._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.btn種類_14._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_14._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.btn種類_14._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.btn種類_14._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn種類_14._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_14._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.btn種類_14._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_14._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_14._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_14._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_14.Location = New System.Drawing.Point(6, 79)
        Me.btn種類_14.Name = "btn種類_14"
        Me.btn種類_14.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_14.TabIndex = 412
        '
        'grp通所系
        '
        Me.grp通所系.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp通所系.Controls.Add(Me.btn種類_15)
        Me.grp通所系.Controls.Add(Me.btn種類_16)
        Me.grp通所系.Controls.Add(Me.btn種類_72)
        Me.grp通所系.Location = New System.Drawing.Point(165, 311)
        Me.grp通所系.Name = "grp通所系"
        Me.grp通所系.Size = New System.Drawing.Size(70, 80)
        Me.grp通所系.TabIndex = 437
        Me.grp通所系.TabStop = False
        Me.grp通所系.Text = "通所系"
        '
        'btn種類_15
        '
        Me.btn種類_15._MyIs選択状態 = False
        Me.btn種類_15._Myツールチップ = ""
        Me.btn種類_15._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_15._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_15._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_15._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_15._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_15._My文字列 = "通所介護"
        Me.btn種類_15._My文字列フォント = Nothing
        Me.btn種類_15._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_15._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_15._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_15._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_15._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_15._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_15._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_15._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_15._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_15._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_15._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_15._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_15._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_15.Location = New System.Drawing.Point(6, 16)
        Me.btn種類_15.Name = "btn種類_15"
        Me.btn種類_15.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_15.TabIndex = 413
        '
        'btn種類_16
        '
        Me.btn種類_16._MyIs選択状態 = False
        Me.btn種類_16._Myツールチップ = ""
        Me.btn種類_16._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_16._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_16._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_16._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_16._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_16._My文字列 = "通所リハ"
        Me.btn種類_16._My文字列フォント = Nothing
        Me.btn種類_16._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_16._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_16._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn種類_16._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_16._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.btn種類_16._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn種類_16._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_16._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_16._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.btn種類_16._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_16._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_16._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_16._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_16.Location = New System.Drawing.Point(6, 37)
        Me.btn種類_16.Name = "btn種類_16"
        Me.btn種類_16.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_16.TabIndex = 414
        '
        'btn種類_72
        '
        Me.btn種類_72._MyIs選択状態 = False
        Me.btn種類_72._Myツールチップ = ""
        Me.btn種類_72._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_72._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_72._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_72._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_72._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_72._My文字列 = "認知通所"
        Me.btn種類_72._My文字列フォント = Nothing
        Me.btn種類_72._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_72._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_72._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_72._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_72._My無効_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_72._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_72._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_72._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_72._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn種類_72._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_72._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_72._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_72._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_72.Location = New System.Drawing.Point(6, 57)
        Me.btn種類_72.Name = "btn種類_72"
        Me.btn種類_72.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_72.TabIndex = 415
        '
        'grpその他
        '
        Me.grpその他.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grpその他.Controls.Add(Me.btn種類_99)
        Me.grpその他.Location = New System.Drawing.Point(165, 413)
        Me.grpその他.Name = "grpその他"
        Me.grpその他.Size = New System.Drawing.Size(70, 44)
        Me.grpその他.TabIndex = 438
        Me.grpその他.TabStop = False
        Me.grpその他.Text = "週間計画"
        '
        'btn種類_99
        '
        Me.btn種類_99._MyIs選択状態 = False
        Me.btn種類_99._Myツールチップ = ""
        Me.btn種類_99._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_99._Myボタンタイプ = FCLib.en.ButtonType.DoButton
        Me.btn種類_99._My文字列 = "項目"
        Me.btn種類_99._My文字列フォント = Nothing
        Me.btn種類_99._My文字表示位置 = FCLib.en.文字列表示位置.BottomCenter
        Me.btn種類_99._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_99._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn種類_99._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._My無効_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn種類_99._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_99._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._My通常_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_99._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_99.Location = New System.Drawing.Point(6, 18)
        Me.btn種類_99.Name = "btn種類_99"
        Me.btn種類_99.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_99.TabIndex = 418
        '
        'txt居宅S計画3_週単位以外のサービス
        '
        Me.txt居宅S計画3_週単位以外のサービス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt居宅S計画3_週単位以外のサービス.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt居宅S計画3_週単位以外のサービス.Location = New System.Drawing.Point(140, 599)
        Me.txt居宅S計画3_週単位以外のサービス.Multiline = True
        Me.txt居宅S計画3_週単位以外のサービス.Name = "txt居宅S計画3_週単位以外のサービス"
        Me.txt居宅S計画3_週単位以外のサービス.Size = New System.Drawing.Size(839, 32)
        Me.txt居宅S計画3_週単位以外のサービス.TabIndex = 439
        Me.txt居宅S計画3_週単位以外のサービス.Tag = "週単位以外のサービス,varchar,276"
        '
        'btn週間から
        '
        Me.btn週間から.ForeColor = System.Drawing.Color.Black
        Me.btn週間から.Location = New System.Drawing.Point(897, 123)
        Me.btn週間から.Name = "btn週間から"
        Me.btn週間から.Size = New System.Drawing.Size(67, 22)
        Me.btn週間から.TabIndex = 440
        Me.btn週間から.Tag = ""
        Me.btn週間から.Text = "週間から"
        Me.btn週間から.UseVisualStyleBackColor = True
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.居宅サービス計画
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
        'f計画書_居宅_週間
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn週間から)
        Me.Controls.Add(Me.txt居宅S計画3_週単位以外のサービス)
        Me.Controls.Add(Me.grpその他)
        Me.Controls.Add(Me.grp通所系)
        Me.Controls.Add(Me.grp訪問系)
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
        Me.Name = "f計画書_居宅_週間"
        Me.ShowInTaskbar = False
        Me.Text = "f計画書_居宅_週間"
        Me.baseビュー.ResumeLayout(False)
        Me.baseビュー.PerformLayout()
        Me.base主な日常生活上の活動.ResumeLayout(False)
        CType(Me.picゲージ_24時間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic曜日_日付ゲージ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic種類別_週間スケジュール, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grp訪問系.ResumeLayout(False)
        Me.grp通所系.ResumeLayout(False)
        Me.grpその他.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My週間ビュー1 As Myビュー_週間_スケジュール
    Friend WithEvents btn種類_71 As MyButton
    Friend WithEvents btn種類_72 As MyButton
    Friend WithEvents btn種類_16 As MyButton
    Friend WithEvents btn種類_15 As MyButton
    Friend WithEvents btn種類_14 As MyButton
    Friend WithEvents btn種類_13 As MyButton
    Friend WithEvents btn種類_12 As MyButton
    Friend WithEvents btn種類_11 As MyButton
    Friend WithEvents btn種類_99 As MyButton
    Friend WithEvents pic曜日_日付ゲージ As System.Windows.Forms.PictureBox
    Friend WithEvents baseビュー As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents lst種類別_週間スケジュール As MyGradSelectList
    Friend WithEvents pic種類別_週間スケジュール As System.Windows.Forms.PictureBox
    Friend WithEvents picゲージ_24時間 As System.Windows.Forms.PictureBox
    Friend WithEvents btn種類_31 As MyButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl週間スケジュール_件数 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grp訪問系 As System.Windows.Forms.GroupBox
    Friend WithEvents grp通所系 As System.Windows.Forms.GroupBox
    Friend WithEvents grpその他 As System.Windows.Forms.GroupBox
    Friend WithEvents hist活動状況1 As MyHistoryCombo
    Friend WithEvents base主な日常生活上の活動 As System.Windows.Forms.Panel
    Friend WithEvents scrl主な日常生活上の活動 As System.Windows.Forms.VScrollBar
    Friend WithEvents txt居宅S計画3_週単位以外のサービス As System.Windows.Forms.TextBox
    Friend WithEvents btn週間から As Button
End Class
