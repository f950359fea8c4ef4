<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fケア記録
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnl表示部_内 = New System.Windows.Forms.Panel()
        Me.pnl表示部_外 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LinkLblページ遷移1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl前へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl次へ = New System.Windows.Forms.LinkLabel()
        Me.picソート = New System.Windows.Forms.PictureBox()
        Me.LinkLbl記録日時 = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl最初へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl最後へ = New System.Windows.Forms.LinkLabel()
        Me.btn経過記録 = New System.Windows.Forms.Button()
        Me.btn食事水分 = New System.Windows.Forms.Button()
        Me.btnバイタル = New System.Windows.Forms.Button()
        Me.btn外出外泊 = New System.Windows.Forms.Button()
        Me.btn入浴 = New System.Windows.Forms.Button()
        Me.btn排泄 = New System.Windows.Forms.Button()
        Me.Pnl登録ボタン = New System.Windows.Forms.Panel()
        Me.btnリハビリ = New System.Windows.Forms.Button()
        Me.btn経口維持 = New System.Windows.Forms.Button()
        Me.btn経口移行 = New System.Windows.Forms.Button()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.btnクリア = New System.Windows.Forms.Button()
        Me.btn検索条件設定 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.My3Dパネル4 = New My3Dパネル()
        Me.My3Dパネル3 = New My3Dパネル()
        Me.My3Dパネル2 = New My3Dパネル()
        Me.My3Dパネル1 = New My3Dパネル()
        Me.My利用者パネル1 = New My利用者パネル()
        Me.btnモニタリング = New System.Windows.Forms.Button()
        Me.btnCsv = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl表示部_外.SuspendLayout()
        CType(Me.picソート, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl登録ボタン.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'pnl表示部_内
        '
        Me.pnl表示部_内.AutoSize = True
        Me.pnl表示部_内.Location = New System.Drawing.Point(3, 0)
        Me.pnl表示部_内.Name = "pnl表示部_内"
        Me.pnl表示部_内.Size = New System.Drawing.Size(950, 346)
        Me.pnl表示部_内.TabIndex = 298
        '
        'pnl表示部_外
        '
        Me.pnl表示部_外.AutoScroll = True
        Me.pnl表示部_外.Controls.Add(Me.pnl表示部_内)
        Me.pnl表示部_外.Location = New System.Drawing.Point(14, 208)
        Me.pnl表示部_外.Name = "pnl表示部_外"
        Me.pnl表示部_外.Size = New System.Drawing.Size(970, 396)
        Me.pnl表示部_外.TabIndex = 299
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(219, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 15)
        Me.Label9.TabIndex = 311
        Me.Label9.Text = "分類"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(512, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 312
        Me.Label10.Text = "内容"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(847, 188)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 15)
        Me.Label12.TabIndex = 314
        Me.Label12.Text = "報告者"
        '
        'LinkLblページ遷移1
        '
        Me.LinkLblページ遷移1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移1.Location = New System.Drawing.Point(130, 619)
        Me.LinkLblページ遷移1.Name = "LinkLblページ遷移1"
        Me.LinkLblページ遷移1.Size = New System.Drawing.Size(56, 19)
        Me.LinkLblページ遷移1.TabIndex = 316
        Me.LinkLblページ遷移1.TabStop = True
        Me.LinkLblページ遷移1.Text = "1"
        Me.LinkLblページ遷移1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移2
        '
        Me.LinkLblページ遷移2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移2.Location = New System.Drawing.Point(186, 619)
        Me.LinkLblページ遷移2.Name = "LinkLblページ遷移2"
        Me.LinkLblページ遷移2.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移2.TabIndex = 317
        Me.LinkLblページ遷移2.TabStop = True
        Me.LinkLblページ遷移2.Text = "2"
        Me.LinkLblページ遷移2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移4
        '
        Me.LinkLblページ遷移4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移4.Location = New System.Drawing.Point(280, 619)
        Me.LinkLblページ遷移4.Name = "LinkLblページ遷移4"
        Me.LinkLblページ遷移4.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移4.TabIndex = 319
        Me.LinkLblページ遷移4.TabStop = True
        Me.LinkLblページ遷移4.Text = "4"
        Me.LinkLblページ遷移4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移3
        '
        Me.LinkLblページ遷移3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移3.Location = New System.Drawing.Point(233, 619)
        Me.LinkLblページ遷移3.Name = "LinkLblページ遷移3"
        Me.LinkLblページ遷移3.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移3.TabIndex = 318
        Me.LinkLblページ遷移3.TabStop = True
        Me.LinkLblページ遷移3.Text = "3"
        Me.LinkLblページ遷移3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLblページ遷移5
        '
        Me.LinkLblページ遷移5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移5.Location = New System.Drawing.Point(327, 619)
        Me.LinkLblページ遷移5.Name = "LinkLblページ遷移5"
        Me.LinkLblページ遷移5.Size = New System.Drawing.Size(47, 19)
        Me.LinkLblページ遷移5.TabIndex = 320
        Me.LinkLblページ遷移5.TabStop = True
        Me.LinkLblページ遷移5.Text = "5"
        Me.LinkLblページ遷移5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLbl前へ
        '
        Me.LinkLbl前へ.AutoSize = True
        Me.LinkLbl前へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl前へ.Location = New System.Drawing.Point(86, 621)
        Me.LinkLbl前へ.Name = "LinkLbl前へ"
        Me.LinkLbl前へ.Size = New System.Drawing.Size(42, 15)
        Me.LinkLbl前へ.TabIndex = 321
        Me.LinkLbl前へ.TabStop = True
        Me.LinkLbl前へ.Text = "<前へ"
        '
        'LinkLbl次へ
        '
        Me.LinkLbl次へ.AutoSize = True
        Me.LinkLbl次へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl次へ.Location = New System.Drawing.Point(376, 622)
        Me.LinkLbl次へ.Name = "LinkLbl次へ"
        Me.LinkLbl次へ.Size = New System.Drawing.Size(42, 15)
        Me.LinkLbl次へ.TabIndex = 322
        Me.LinkLbl次へ.TabStop = True
        Me.LinkLbl次へ.Text = "次へ>"
        '
        'picソート
        '
        Me.picソート.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picソート.Image = My.Resources.Resources.ケア記録_降順アロー
        Me.picソート.Location = New System.Drawing.Point(121, 186)
        Me.picソート.Name = "picソート"
        Me.picソート.Size = New System.Drawing.Size(27, 20)
        Me.picソート.TabIndex = 323
        Me.picソート.TabStop = False
        '
        'LinkLbl記録日時
        '
        Me.LinkLbl記録日時.AutoSize = True
        Me.LinkLbl記録日時.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LinkLbl記録日時.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl記録日時.Location = New System.Drawing.Point(47, 188)
        Me.LinkLbl記録日時.Name = "LinkLbl記録日時"
        Me.LinkLbl記録日時.Size = New System.Drawing.Size(67, 15)
        Me.LinkLbl記録日時.TabIndex = 324
        Me.LinkLbl記録日時.TabStop = True
        Me.LinkLbl記録日時.Text = "記録日時"
        '
        'LinkLbl最初へ
        '
        Me.LinkLbl最初へ.AutoSize = True
        Me.LinkLbl最初へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl最初へ.Location = New System.Drawing.Point(15, 621)
        Me.LinkLbl最初へ.Name = "LinkLbl最初へ"
        Me.LinkLbl最初へ.Size = New System.Drawing.Size(65, 15)
        Me.LinkLbl最初へ.TabIndex = 325
        Me.LinkLbl最初へ.TabStop = True
        Me.LinkLbl最初へ.Text = "<<最初へ"
        '
        'LinkLbl最後へ
        '
        Me.LinkLbl最後へ.AutoSize = True
        Me.LinkLbl最後へ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl最後へ.Location = New System.Drawing.Point(428, 623)
        Me.LinkLbl最後へ.Name = "LinkLbl最後へ"
        Me.LinkLbl最後へ.Size = New System.Drawing.Size(65, 15)
        Me.LinkLbl最後へ.TabIndex = 326
        Me.LinkLbl最後へ.TabStop = True
        Me.LinkLbl最後へ.Text = "最後へ>>"
        '
        'btn経過記録
        '
        Me.btn経過記録.Location = New System.Drawing.Point(3, 3)
        Me.btn経過記録.Name = "btn経過記録"
        Me.btn経過記録.Size = New System.Drawing.Size(74, 24)
        Me.btn経過記録.TabIndex = 327
        Me.btn経過記録.Text = "経過記録"
        Me.btn経過記録.UseVisualStyleBackColor = True
        '
        'btn食事水分
        '
        Me.btn食事水分.Location = New System.Drawing.Point(82, 3)
        Me.btn食事水分.Name = "btn食事水分"
        Me.btn食事水分.Size = New System.Drawing.Size(74, 24)
        Me.btn食事水分.TabIndex = 328
        Me.btn食事水分.Text = "食事/水分"
        Me.btn食事水分.UseVisualStyleBackColor = True
        '
        'btnバイタル
        '
        Me.btnバイタル.Location = New System.Drawing.Point(161, 3)
        Me.btnバイタル.Name = "btnバイタル"
        Me.btnバイタル.Size = New System.Drawing.Size(74, 24)
        Me.btnバイタル.TabIndex = 329
        Me.btnバイタル.Text = "バイタル"
        Me.btnバイタル.UseVisualStyleBackColor = True
        '
        'btn外出外泊
        '
        Me.btn外出外泊.Location = New System.Drawing.Point(161, 32)
        Me.btn外出外泊.Name = "btn外出外泊"
        Me.btn外出外泊.Size = New System.Drawing.Size(74, 24)
        Me.btn外出外泊.TabIndex = 332
        Me.btn外出外泊.Text = "外出外泊"
        Me.btn外出外泊.UseVisualStyleBackColor = True
        '
        'btn入浴
        '
        Me.btn入浴.Location = New System.Drawing.Point(82, 32)
        Me.btn入浴.Name = "btn入浴"
        Me.btn入浴.Size = New System.Drawing.Size(74, 24)
        Me.btn入浴.TabIndex = 331
        Me.btn入浴.Text = "入浴"
        Me.btn入浴.UseVisualStyleBackColor = True
        '
        'btn排泄
        '
        Me.btn排泄.Location = New System.Drawing.Point(3, 32)
        Me.btn排泄.Name = "btn排泄"
        Me.btn排泄.Size = New System.Drawing.Size(74, 24)
        Me.btn排泄.TabIndex = 330
        Me.btn排泄.Text = "排泄"
        Me.btn排泄.UseVisualStyleBackColor = True
        '
        'Pnl登録ボタン
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btnモニタリング)
        Me.Pnl登録ボタン.Controls.Add(Me.btnリハビリ)
        Me.Pnl登録ボタン.Controls.Add(Me.btn経口維持)
        Me.Pnl登録ボタン.Controls.Add(Me.btn経口移行)
        Me.Pnl登録ボタン.Controls.Add(Me.btn経過記録)
        Me.Pnl登録ボタン.Controls.Add(Me.btn外出外泊)
        Me.Pnl登録ボタン.Controls.Add(Me.btn食事水分)
        Me.Pnl登録ボタン.Controls.Add(Me.btn入浴)
        Me.Pnl登録ボタン.Controls.Add(Me.btnバイタル)
        Me.Pnl登録ボタン.Controls.Add(Me.btn排泄)
        Me.Pnl登録ボタン.Location = New System.Drawing.Point(746, 68)
        Me.Pnl登録ボタン.Name = "Pnl登録ボタン"
        Me.Pnl登録ボタン.Size = New System.Drawing.Size(238, 114)
        Me.Pnl登録ボタン.TabIndex = 333
        '
        'btnリハビリ
        '
        Me.btnリハビリ.Location = New System.Drawing.Point(161, 61)
        Me.btnリハビリ.Name = "btnリハビリ"
        Me.btnリハビリ.Size = New System.Drawing.Size(74, 24)
        Me.btnリハビリ.TabIndex = 335
        Me.btnリハビリ.Text = "リハビリ"
        Me.btnリハビリ.UseVisualStyleBackColor = True
        '
        'btn経口維持
        '
        Me.btn経口維持.Location = New System.Drawing.Point(82, 61)
        Me.btn経口維持.Name = "btn経口維持"
        Me.btn経口維持.Size = New System.Drawing.Size(74, 24)
        Me.btn経口維持.TabIndex = 334
        Me.btn経口維持.Text = "経口維持"
        Me.btn経口維持.UseVisualStyleBackColor = True
        '
        'btn経口移行
        '
        Me.btn経口移行.Location = New System.Drawing.Point(3, 61)
        Me.btn経口移行.Name = "btn経口移行"
        Me.btn経口移行.Size = New System.Drawing.Size(74, 24)
        Me.btn経口移行.TabIndex = 333
        Me.btn経口移行.Text = "経口移行"
        Me.btn経口移行.UseVisualStyleBackColor = True
        '
        'lbl表示件数
        '
        Me.lbl表示件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl表示件数.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.Location = New System.Drawing.Point(690, 623)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(277, 16)
        Me.lbl表示件数.TabIndex = 334
        Me.lbl表示件数.Text = "0001 ～ 9,999件 ／ 全9,999件(表示件数)"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnクリア
        '
        Me.btnクリア.Location = New System.Drawing.Point(155, 107)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(91, 28)
        Me.btnクリア.TabIndex = 341
        Me.btnクリア.Text = "初期表示"
        Me.btnクリア.UseVisualStyleBackColor = True
        '
        'btn検索条件設定
        '
        Me.btn検索条件設定.Location = New System.Drawing.Point(37, 107)
        Me.btn検索条件設定.Name = "btn検索条件設定"
        Me.btn検索条件設定.Size = New System.Drawing.Size(91, 28)
        Me.btn検索条件設定.TabIndex = 339
        Me.btn検索条件設定.Text = "検索条件設定"
        Me.btn検索条件設定.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(833, 42)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 336
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'My3Dパネル4
        '
        Me.My3Dパネル4._Myツールチップ = ""
        Me.My3Dパネル4._Myパネル形状 = FCLib.en.PanelType.社印
        Me.My3Dパネル4._My文字列 = ""
        Me.My3Dパネル4._My文字列フォント = Nothing
        Me.My3Dパネル4._My文字表示位置 = FCLib.en.文字列表示位置.左詰め_上詰
        Me.My3Dパネル4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル4._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル4._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル4.Location = New System.Drawing.Point(771, 183)
        Me.My3Dパネル4.Name = "My3Dパネル4"
        Me.My3Dパネル4.Size = New System.Drawing.Size(212, 25)
        Me.My3Dパネル4.TabIndex = 309
        '
        'My3Dパネル3
        '
        Me.My3Dパネル3._Myツールチップ = ""
        Me.My3Dパネル3._Myパネル形状 = FCLib.en.PanelType.社印
        Me.My3Dパネル3._My文字列 = ""
        Me.My3Dパネル3._My文字列フォント = Nothing
        Me.My3Dパネル3._My文字表示位置 = FCLib.en.文字列表示位置.左詰め_上詰
        Me.My3Dパネル3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル3._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル3._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル3.Location = New System.Drawing.Point(306, 183)
        Me.My3Dパネル3.Name = "My3Dパネル3"
        Me.My3Dパネル3.Size = New System.Drawing.Size(466, 25)
        Me.My3Dパネル3.TabIndex = 308
        '
        'My3Dパネル2
        '
        Me.My3Dパネル2._Myツールチップ = ""
        Me.My3Dパネル2._Myパネル形状 = FCLib.en.PanelType.社印
        Me.My3Dパネル2._My文字列 = ""
        Me.My3Dパネル2._My文字列フォント = Nothing
        Me.My3Dパネル2._My文字表示位置 = FCLib.en.文字列表示位置.左詰め_上詰
        Me.My3Dパネル2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル2._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル2._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル2.Location = New System.Drawing.Point(174, 183)
        Me.My3Dパネル2.Name = "My3Dパネル2"
        Me.My3Dパネル2.Size = New System.Drawing.Size(133, 25)
        Me.My3Dパネル2.TabIndex = 307
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = FCLib.en.PanelType.社印
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = FCLib.en.文字列表示位置.左詰め_上詰
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル1.Location = New System.Drawing.Point(17, 183)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(158, 25)
        Me.My3Dパネル1.TabIndex = 306
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.日常業務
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
        Me.My利用者パネル1.TabIndex = 265
        '
        'btnモニタリング
        '
        Me.btnモニタリング.Location = New System.Drawing.Point(3, 89)
        Me.btnモニタリング.Name = "btnモニタリング"
        Me.btnモニタリング.Size = New System.Drawing.Size(74, 24)
        Me.btnモニタリング.TabIndex = 336
        Me.btnモニタリング.Text = "モニタリング"
        Me.btnモニタリング.UseVisualStyleBackColor = True
        '
        'btnCsv
        '
        Me.btnCsv.Location = New System.Drawing.Point(749, 43)
        Me.btnCsv.Name = "btnCsv"
        Me.btnCsv.Size = New System.Drawing.Size(74, 22)
        Me.btnCsv.TabIndex = 660
        Me.btnCsv.Tag = ""
        Me.btnCsv.Text = "CSV出力"
        Me.btnCsv.UseVisualStyleBackColor = True
        '
        'fケア記録
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btnCsv)
        Me.Controls.Add(Me.btnクリア)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn検索条件設定)
        Me.Controls.Add(Me.lbl表示件数)
        Me.Controls.Add(Me.Pnl登録ボタン)
        Me.Controls.Add(Me.LinkLbl最後へ)
        Me.Controls.Add(Me.LinkLbl最初へ)
        Me.Controls.Add(Me.LinkLbl記録日時)
        Me.Controls.Add(Me.picソート)
        Me.Controls.Add(Me.LinkLbl次へ)
        Me.Controls.Add(Me.LinkLbl前へ)
        Me.Controls.Add(Me.LinkLblページ遷移5)
        Me.Controls.Add(Me.LinkLblページ遷移4)
        Me.Controls.Add(Me.LinkLblページ遷移3)
        Me.Controls.Add(Me.LinkLblページ遷移2)
        Me.Controls.Add(Me.LinkLblページ遷移1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.My3Dパネル4)
        Me.Controls.Add(Me.My3Dパネル3)
        Me.Controls.Add(Me.My3Dパネル2)
        Me.Controls.Add(Me.My3Dパネル1)
        Me.Controls.Add(Me.pnl表示部_外)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fケア記録"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl表示部_外.ResumeLayout(False)
        Me.pnl表示部_外.PerformLayout()
        CType(Me.picソート, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl登録ボタン.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents pnl表示部_内 As System.Windows.Forms.Panel
    Friend WithEvents pnl表示部_外 As System.Windows.Forms.Panel
    Friend WithEvents My3Dパネル1 As My3Dパネル
    Friend WithEvents My3Dパネル2 As My3Dパネル
    Friend WithEvents My3Dパネル3 As My3Dパネル
    Friend WithEvents My3Dパネル4 As My3Dパネル
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LinkLblページ遷移1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl前へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl次へ As System.Windows.Forms.LinkLabel
    Friend WithEvents picソート As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLbl記録日時 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl最初へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl最後へ As System.Windows.Forms.LinkLabel
    Friend WithEvents btn経過記録 As System.Windows.Forms.Button
    Friend WithEvents btn食事水分 As System.Windows.Forms.Button
    Friend WithEvents btnバイタル As System.Windows.Forms.Button
    Friend WithEvents btn外出外泊 As System.Windows.Forms.Button
    Friend WithEvents btn入浴 As System.Windows.Forms.Button
    Friend WithEvents btn排泄 As System.Windows.Forms.Button
    Friend WithEvents Pnl登録ボタン As System.Windows.Forms.Panel
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn経口維持 As System.Windows.Forms.Button
    Friend WithEvents btn経口移行 As System.Windows.Forms.Button
    Friend WithEvents btn検索条件設定 As System.Windows.Forms.Button
    Friend WithEvents btnクリア As System.Windows.Forms.Button
    Friend WithEvents btnリハビリ As System.Windows.Forms.Button
    Friend WithEvents btnモニタリング As System.Windows.Forms.Button
    Friend WithEvents btnCsv As System.Windows.Forms.Button
End Class
