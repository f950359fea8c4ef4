<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_9_週間サービス計画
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
        Me.baseビュー = New System.Windows.Forms.Panel()
        Me.scrl主な日常生活上の活動 = New System.Windows.Forms.VScrollBar()
        Me.picゲージ_24時間 = New System.Windows.Forms.PictureBox()
        Me.My週間ビュー1 = New 施設版.Myビュー_週間_スケジュール()
        Me.pic曜日_日付ゲージ = New System.Windows.Forms.PictureBox()
        Me.gb注意点 = New System.Windows.Forms.GroupBox()
        Me.txt注意点 = New 施設版.TransTextbox()
        Me.grpその他 = New System.Windows.Forms.GroupBox()
        Me.btnおやつ = New 施設版.MyButton()
        Me.btn趣味活動 = New 施設版.MyButton()
        Me.btn項目 = New 施設版.MyButton()
        Me.btn個別リハ = New 施設版.MyButton()
        Me.btn短期集中リハ = New 施設版.MyButton()
        Me.btn認知症リハ = New 施設版.MyButton()
        Me.btnリハビリ = New 施設版.MyButton()
        Me.btn入浴 = New 施設版.MyButton()
        Me.MyR4_verticalPageButtion1 = New 施設版.MyR4_verticalPageButtion()
        Me.My利用者パネル1 = New 施設版.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.baseビュー.SuspendLayout()
        CType(Me.picゲージ_24時間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic曜日_日付ゲージ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb注意点.SuspendLayout()
        Me.grpその他.SuspendLayout()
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
        Me.btn新規.TabStop = False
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
        Me.Panel1.Controls.Add(Me.baseビュー)
        Me.Panel1.Controls.Add(Me.gb注意点)
        Me.Panel1.Controls.Add(Me.grpその他)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(214, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 526)
        Me.Panel1.TabIndex = 8
        '
        'baseビュー
        '
        Me.baseビュー.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.baseビュー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.baseビュー.Controls.Add(Me.scrl主な日常生活上の活動)
        Me.baseビュー.Controls.Add(Me.picゲージ_24時間)
        Me.baseビュー.Controls.Add(Me.My週間ビュー1)
        Me.baseビュー.Controls.Add(Me.pic曜日_日付ゲージ)
        Me.baseビュー.Location = New System.Drawing.Point(124, 7)
        Me.baseビュー.Name = "baseビュー"
        Me.baseビュー.Size = New System.Drawing.Size(588, 432)
        Me.baseビュー.TabIndex = 441
        '
        'scrl主な日常生活上の活動
        '
        Me.scrl主な日常生活上の活動.Location = New System.Drawing.Point(564, 19)
        Me.scrl主な日常生活上の活動.Name = "scrl主な日常生活上の活動"
        Me.scrl主な日常生活上の活動.Size = New System.Drawing.Size(18, 409)
        Me.scrl主な日常生活上の活動.TabIndex = 441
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
        Me.pic曜日_日付ゲージ.Size = New System.Drawing.Size(547, 19)
        Me.pic曜日_日付ゲージ.TabIndex = 422
        Me.pic曜日_日付ゲージ.TabStop = False
        '
        'gb注意点
        '
        Me.gb注意点.Controls.Add(Me.txt注意点)
        Me.gb注意点.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb注意点.Location = New System.Drawing.Point(73, 458)
        Me.gb注意点.Name = "gb注意点"
        Me.gb注意点.Size = New System.Drawing.Size(649, 52)
        Me.gb注意点.TabIndex = 440
        Me.gb注意点.TabStop = False
        Me.gb注意点.Text = "一日を通して特別必要な対応及び注意点"
        '
        'txt注意点
        '
        Me.txt注意点._BackColor = System.Drawing.SystemColors.Window
        Me.txt注意点._MyText = ""
        Me.txt注意点._ReadOnly = False
        Me.txt注意点.Location = New System.Drawing.Point(6, 19)
        Me.txt注意点.MaxLength = 32767
        Me.txt注意点.Name = "txt注意点"
        Me.txt注意点.Size = New System.Drawing.Size(633, 24)
        Me.txt注意点.TabIndex = 0
        Me.txt注意点.Tag = "一日の注意点,varchar"
        Me.txt注意点.入力行数 = 2
        Me.txt注意点.行数 = 1
        '
        'grpその他
        '
        Me.grpその他.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grpその他.Controls.Add(Me.btnおやつ)
        Me.grpその他.Controls.Add(Me.btn趣味活動)
        Me.grpその他.Controls.Add(Me.btn項目)
        Me.grpその他.Controls.Add(Me.btn個別リハ)
        Me.grpその他.Controls.Add(Me.btn短期集中リハ)
        Me.grpその他.Controls.Add(Me.btn認知症リハ)
        Me.grpその他.Controls.Add(Me.btnリハビリ)
        Me.grpその他.Controls.Add(Me.btn入浴)
        Me.grpその他.Location = New System.Drawing.Point(8, 7)
        Me.grpその他.Name = "grpその他"
        Me.grpその他.Size = New System.Drawing.Size(105, 270)
        Me.grpその他.TabIndex = 439
        Me.grpその他.TabStop = False
        Me.grpその他.Text = "週間計画"
        '
        'btnおやつ
        '
        Me.btnおやつ._MyIs選択状態 = False
        Me.btnおやつ._Myツールチップ = ""
        Me.btnおやつ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnおやつ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnおやつ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnおやつ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnおやつ._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btnおやつ._My文字列 = "おやつ"
        Me.btnおやつ._My文字列フォント = Nothing
        Me.btnおやつ._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btnおやつ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnおやつ._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btnおやつ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnおやつ._My無効_表面色 = System.Drawing.Color.White
        Me.btnおやつ._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btnおやつ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnおやつ._My通常_文字色 = System.Drawing.Color.Black
        Me.btnおやつ._My通常_表面色 = System.Drawing.Color.White
        Me.btnおやつ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnおやつ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnおやつ._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnおやつ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnおやつ.Location = New System.Drawing.Point(12, 238)
        Me.btnおやつ.Name = "btnおやつ"
        Me.btnおやつ.Size = New System.Drawing.Size(79, 18)
        Me.btnおやつ.TabIndex = 425
        '
        'btn趣味活動
        '
        Me.btn趣味活動._MyIs選択状態 = False
        Me.btn趣味活動._Myツールチップ = ""
        Me.btn趣味活動._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn趣味活動._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn趣味活動._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn趣味活動._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn趣味活動._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btn趣味活動._My文字列 = "趣味活動"
        Me.btn趣味活動._My文字列フォント = Nothing
        Me.btn趣味活動._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn趣味活動._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn趣味活動._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn趣味活動._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn趣味活動._My無効_表面色 = System.Drawing.Color.White
        Me.btn趣味活動._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn趣味活動._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn趣味活動._My通常_文字色 = System.Drawing.Color.Black
        Me.btn趣味活動._My通常_表面色 = System.Drawing.Color.White
        Me.btn趣味活動._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn趣味活動._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn趣味活動._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn趣味活動._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn趣味活動.Location = New System.Drawing.Point(13, 214)
        Me.btn趣味活動.Name = "btn趣味活動"
        Me.btn趣味活動.Size = New System.Drawing.Size(78, 18)
        Me.btn趣味活動.TabIndex = 424
        '
        'btn項目
        '
        Me.btn項目._MyIs選択状態 = False
        Me.btn項目._Myツールチップ = ""
        Me.btn項目._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn項目._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn項目._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn項目._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn項目._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btn項目._My文字列 = "項目"
        Me.btn項目._My文字列フォント = Nothing
        Me.btn項目._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn項目._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn項目._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn項目._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn項目._My無効_表面色 = System.Drawing.Color.White
        Me.btn項目._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn項目._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn項目._My通常_文字色 = System.Drawing.Color.Black
        Me.btn項目._My通常_表面色 = System.Drawing.Color.White
        Me.btn項目._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn項目._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn項目._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn項目._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn項目.Location = New System.Drawing.Point(13, 28)
        Me.btn項目.Name = "btn項目"
        Me.btn項目.Size = New System.Drawing.Size(78, 18)
        Me.btn項目.TabIndex = 423
        '
        'btn個別リハ
        '
        Me.btn個別リハ._MyIs選択状態 = False
        Me.btn個別リハ._Myツールチップ = ""
        Me.btn個別リハ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn個別リハ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn個別リハ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn個別リハ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn個別リハ._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btn個別リハ._My文字列 = "個別リハ"
        Me.btn個別リハ._My文字列フォント = Nothing
        Me.btn個別リハ._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn個別リハ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn個別リハ._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn個別リハ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn個別リハ._My無効_表面色 = System.Drawing.Color.White
        Me.btn個別リハ._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn個別リハ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn個別リハ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn個別リハ._My通常_表面色 = System.Drawing.Color.White
        Me.btn個別リハ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn個別リハ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn個別リハ._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn個別リハ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn個別リハ.Location = New System.Drawing.Point(13, 122)
        Me.btn個別リハ.Name = "btn個別リハ"
        Me.btn個別リハ.Size = New System.Drawing.Size(79, 18)
        Me.btn個別リハ.TabIndex = 422
        '
        'btn短期集中リハ
        '
        Me.btn短期集中リハ._MyIs選択状態 = False
        Me.btn短期集中リハ._Myツールチップ = ""
        Me.btn短期集中リハ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn短期集中リハ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn短期集中リハ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn短期集中リハ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn短期集中リハ._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btn短期集中リハ._My文字列 = "短期集中リハ"
        Me.btn短期集中リハ._My文字列フォント = Nothing
        Me.btn短期集中リハ._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn短期集中リハ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn短期集中リハ._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn短期集中リハ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn短期集中リハ._My無効_表面色 = System.Drawing.Color.White
        Me.btn短期集中リハ._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn短期集中リハ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn短期集中リハ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn短期集中リハ._My通常_表面色 = System.Drawing.Color.White
        Me.btn短期集中リハ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn短期集中リハ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn短期集中リハ._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn短期集中リハ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn短期集中リハ.Location = New System.Drawing.Point(12, 146)
        Me.btn短期集中リハ.Name = "btn短期集中リハ"
        Me.btn短期集中リハ.Size = New System.Drawing.Size(79, 18)
        Me.btn短期集中リハ.TabIndex = 421
        '
        'btn認知症リハ
        '
        Me.btn認知症リハ._MyIs選択状態 = False
        Me.btn認知症リハ._Myツールチップ = ""
        Me.btn認知症リハ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知症リハ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知症リハ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn認知症リハ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn認知症リハ._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btn認知症リハ._My文字列 = "認知症リハ"
        Me.btn認知症リハ._My文字列フォント = Nothing
        Me.btn認知症リハ._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn認知症リハ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn認知症リハ._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn認知症リハ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知症リハ._My無効_表面色 = System.Drawing.Color.White
        Me.btn認知症リハ._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn認知症リハ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn認知症リハ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn認知症リハ._My通常_表面色 = System.Drawing.Color.White
        Me.btn認知症リハ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知症リハ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn認知症リハ._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知症リハ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn認知症リハ.Location = New System.Drawing.Point(12, 170)
        Me.btn認知症リハ.Name = "btn認知症リハ"
        Me.btn認知症リハ.Size = New System.Drawing.Size(79, 18)
        Me.btn認知症リハ.TabIndex = 420
        '
        'btnリハビリ
        '
        Me.btnリハビリ._MyIs選択状態 = False
        Me.btnリハビリ._Myツールチップ = ""
        Me.btnリハビリ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnリハビリ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnリハビリ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnリハビリ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnリハビリ._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btnリハビリ._My文字列 = "リハビリ"
        Me.btnリハビリ._My文字列フォント = Nothing
        Me.btnリハビリ._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btnリハビリ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnリハビリ._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btnリハビリ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnリハビリ._My無効_表面色 = System.Drawing.Color.White
        Me.btnリハビリ._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btnリハビリ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnリハビリ._My通常_文字色 = System.Drawing.Color.Black
        Me.btnリハビリ._My通常_表面色 = System.Drawing.Color.White
        Me.btnリハビリ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnリハビリ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnリハビリ._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnリハビリ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnリハビリ.Location = New System.Drawing.Point(12, 98)
        Me.btnリハビリ.Name = "btnリハビリ"
        Me.btnリハビリ.Size = New System.Drawing.Size(79, 18)
        Me.btnリハビリ.TabIndex = 419
        '
        'btn入浴
        '
        Me.btn入浴._MyIs選択状態 = False
        Me.btn入浴._Myツールチップ = ""
        Me.btn入浴._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn入浴._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn入浴._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn入浴._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn入浴._Myボタンタイプ = FCLib.en.ButtonType.標準ボタン
        Me.btn入浴._My文字列 = "入浴"
        Me.btn入浴._My文字列フォント = Nothing
        Me.btn入浴._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn入浴._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn入浴._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn入浴._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn入浴._My無効_表面色 = System.Drawing.Color.White
        Me.btn入浴._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn入浴._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn入浴._My通常_文字色 = System.Drawing.Color.Black
        Me.btn入浴._My通常_表面色 = System.Drawing.Color.White
        Me.btn入浴._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn入浴._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn入浴._My選択中_文字色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn入浴._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn入浴.Location = New System.Drawing.Point(13, 74)
        Me.btn入浴.Name = "btn入浴"
        Me.btn入浴.Size = New System.Drawing.Size(78, 18)
        Me.btn入浴.TabIndex = 418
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
        'fR4_9_週間サービス計画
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
        Me.Name = "fR4_9_週間サービス計画"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.baseビュー.ResumeLayout(False)
        CType(Me.picゲージ_24時間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic曜日_日付ゲージ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb注意点.ResumeLayout(False)
        Me.grpその他.ResumeLayout(False)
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
    Friend WithEvents MyR4_verticalPageButtion1 As MyR4_verticalPageButtion
    Friend WithEvents grpその他 As System.Windows.Forms.GroupBox
    Friend WithEvents btnおやつ As MyButton
    Friend WithEvents btn趣味活動 As MyButton
    Friend WithEvents btn項目 As MyButton
    Friend WithEvents btn個別リハ As MyButton
    Friend WithEvents btn短期集中リハ As MyButton
    Friend WithEvents btn認知症リハ As MyButton
    Friend WithEvents btnリハビリ As MyButton
    Friend WithEvents btn入浴 As MyButton
    Friend WithEvents gb注意点 As System.Windows.Forms.GroupBox
    Friend WithEvents txt注意点 As TransTextbox
    Friend WithEvents baseビュー As System.Windows.Forms.Panel
    Friend WithEvents scrl主な日常生活上の活動 As System.Windows.Forms.VScrollBar
    Friend WithEvents picゲージ_24時間 As System.Windows.Forms.PictureBox
    Friend WithEvents My週間ビュー1 As Myビュー_週間_スケジュール
    Friend WithEvents pic曜日_日付ゲージ As System.Windows.Forms.PictureBox
End Class
