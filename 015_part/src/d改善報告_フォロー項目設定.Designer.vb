<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d改善報告_フォロー項目設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(d改善報告_フォロー項目設定))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl登録グループ件数 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstSelect情報 = New 施設版.MyGradSelectList()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.pnl入力欄 = New System.Windows.Forms.Panel()
        Me.gb写真設定 = New System.Windows.Forms.GroupBox()
        Me.rb写真一枚 = New System.Windows.Forms.RadioButton()
        Me.rb添付不可 = New System.Windows.Forms.RadioButton()
        Me.rb写真複数枚 = New System.Windows.Forms.RadioButton()
        Me.btn下 = New System.Windows.Forms.Button()
        Me.btn上 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt内容初期値 = New System.Windows.Forms.TextBox()
        Me.chk予防 = New System.Windows.Forms.CheckBox()
        Me.chk苦情 = New System.Windows.Forms.CheckBox()
        Me.chk提案 = New System.Windows.Forms.CheckBox()
        Me.chkヒヤリハット = New System.Windows.Forms.CheckBox()
        Me.chk事故 = New System.Windows.Forms.CheckBox()
        Me.chk共通 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt項目説明 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt項目名 = New System.Windows.Forms.TextBox()
        Me.MyButton1 = New 施設版.MyButton()
        Me.MyButton2 = New 施設版.MyButton()
        Me.MyButton3 = New 施設版.MyButton()
        Me.MyButton4 = New 施設版.MyButton()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl入力欄.SuspendLayout()
        Me.gb写真設定.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lbl登録グループ件数)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lstSelect情報)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Location = New System.Drawing.Point(33, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(900, 234)
        Me.Panel2.TabIndex = 365
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(385, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 376
        Me.Label5.Text = "項目説明"
        '
        'lbl登録グループ件数
        '
        Me.lbl登録グループ件数.ForeColor = System.Drawing.Color.Gray
        Me.lbl登録グループ件数.Location = New System.Drawing.Point(828, 214)
        Me.lbl登録グループ件数.Name = "lbl登録グループ件数"
        Me.lbl登録グループ件数.Size = New System.Drawing.Size(56, 14)
        Me.lbl登録グループ件数.TabIndex = 375
        Me.lbl登録グループ件数.Text = "4件"
        Me.lbl登録グループ件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(25, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 12)
        Me.Label25.TabIndex = 374
        Me.Label25.Text = "項目名"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(225, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 367
        Me.Label16.Text = "区分設定"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(756, 214)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "登録件数"
        '
        'lstSelect情報
        '
        Me.lstSelect情報._MyIs有効_ホイール = False
        Me.lstSelect情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lstSelect情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lstSelect情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lstSelect情報._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lstSelect情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lstSelect情報._My無効_左上枠色 = System.Drawing.Color.White
        Me.lstSelect情報._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstSelect情報._My無効_表面色 = System.Drawing.Color.White
        Me.lstSelect情報._My行の高さ = 17
        Me.lstSelect情報._My行表示_無変化 = False
        Me.lstSelect情報._My行間 = 0
        Me.lstSelect情報._My行頭Index = -1
        Me.lstSelect情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lstSelect情報._My通常_左上枠色 = System.Drawing.Color.White
        Me.lstSelect情報._My通常_文字色 = System.Drawing.Color.Black
        Me.lstSelect情報._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstSelect情報._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lstSelect情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lstSelect情報._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lstSelect情報._My選択中_文字色 = System.Drawing.Color.White
        Me.lstSelect情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lstSelect情報.ListIndex = -1
        Me.lstSelect情報.ListIndexWithNoEvent = -1
        Me.lstSelect情報.Location = New System.Drawing.Point(11, 34)
        Me.lstSelect情報.Name = "lstSelect情報"
        Me.lstSelect情報.Size = New System.Drawing.Size(875, 170)
        Me.lstSelect情報.TabIndex = 40
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(11, 15)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(875, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(671, 12)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 366
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(831, 12)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 368
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(751, 12)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 367
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'pnl入力欄
        '
        Me.pnl入力欄.Controls.Add(Me.gb写真設定)
        Me.pnl入力欄.Controls.Add(Me.btn下)
        Me.pnl入力欄.Controls.Add(Me.btn上)
        Me.pnl入力欄.Controls.Add(Me.Label4)
        Me.pnl入力欄.Controls.Add(Me.Label3)
        Me.pnl入力欄.Controls.Add(Me.txt内容初期値)
        Me.pnl入力欄.Controls.Add(Me.chk予防)
        Me.pnl入力欄.Controls.Add(Me.chk苦情)
        Me.pnl入力欄.Controls.Add(Me.chk提案)
        Me.pnl入力欄.Controls.Add(Me.chkヒヤリハット)
        Me.pnl入力欄.Controls.Add(Me.chk事故)
        Me.pnl入力欄.Controls.Add(Me.chk共通)
        Me.pnl入力欄.Controls.Add(Me.Label2)
        Me.pnl入力欄.Controls.Add(Me.txt項目説明)
        Me.pnl入力欄.Controls.Add(Me.Label10)
        Me.pnl入力欄.Controls.Add(Me.txt項目名)
        Me.pnl入力欄.Location = New System.Drawing.Point(33, 295)
        Me.pnl入力欄.Name = "pnl入力欄"
        Me.pnl入力欄.Size = New System.Drawing.Size(900, 216)
        Me.pnl入力欄.TabIndex = 373
        '
        'gb写真設定
        '
        Me.gb写真設定.Controls.Add(Me.rb写真一枚)
        Me.gb写真設定.Controls.Add(Me.rb添付不可)
        Me.gb写真設定.Controls.Add(Me.rb写真複数枚)
        Me.gb写真設定.Location = New System.Drawing.Point(638, 49)
        Me.gb写真設定.Name = "gb写真設定"
        Me.gb写真設定.Size = New System.Drawing.Size(135, 73)
        Me.gb写真設定.TabIndex = 441
        Me.gb写真設定.TabStop = False
        Me.gb写真設定.Text = "写真設定"
        '
        'rb写真一枚
        '
        Me.rb写真一枚.AutoSize = True
        Me.rb写真一枚.Location = New System.Drawing.Point(11, 15)
        Me.rb写真一枚.Name = "rb写真一枚"
        Me.rb写真一枚.Size = New System.Drawing.Size(114, 16)
        Me.rb写真一枚.TabIndex = 438
        Me.rb写真一枚.TabStop = True
        Me.rb写真一枚.Text = "一枚だけ添付可能"
        Me.rb写真一枚.UseVisualStyleBackColor = True
        '
        'rb添付不可
        '
        Me.rb添付不可.AutoSize = True
        Me.rb添付不可.Location = New System.Drawing.Point(11, 51)
        Me.rb添付不可.Name = "rb添付不可"
        Me.rb添付不可.Size = New System.Drawing.Size(71, 16)
        Me.rb添付不可.TabIndex = 440
        Me.rb添付不可.TabStop = True
        Me.rb添付不可.Text = "添付不可"
        Me.rb添付不可.UseVisualStyleBackColor = True
        '
        'rb写真複数枚
        '
        Me.rb写真複数枚.AutoSize = True
        Me.rb写真複数枚.Location = New System.Drawing.Point(11, 33)
        Me.rb写真複数枚.Name = "rb写真複数枚"
        Me.rb写真複数枚.Size = New System.Drawing.Size(107, 16)
        Me.rb写真複数枚.TabIndex = 439
        Me.rb写真複数枚.TabStop = True
        Me.rb写真複数枚.Text = "複数枚添付可能"
        Me.rb写真複数枚.UseVisualStyleBackColor = True
        '
        'btn下
        '
        Me.btn下.Location = New System.Drawing.Point(798, 35)
        Me.btn下.Name = "btn下"
        Me.btn下.Size = New System.Drawing.Size(75, 23)
        Me.btn下.TabIndex = 437
        Me.btn下.Text = "下へ移動"
        Me.btn下.UseVisualStyleBackColor = True
        '
        'btn上
        '
        Me.btn上.Location = New System.Drawing.Point(798, 8)
        Me.btn上.Name = "btn上"
        Me.btn上.Size = New System.Drawing.Size(75, 23)
        Me.btn上.TabIndex = 436
        Me.btn上.Text = "上へ移動"
        Me.btn上.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(23, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 435
        Me.Label4.Text = "区分設定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 434
        Me.Label3.Text = "内容初期値"
        '
        'txt内容初期値
        '
        Me.txt内容初期値.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容初期値.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容初期値.Location = New System.Drawing.Point(102, 129)
        Me.txt内容初期値.MaxLength = 400
        Me.txt内容初期値.Multiline = True
        Me.txt内容初期値.Name = "txt内容初期値"
        Me.txt内容初期値.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容初期値.Size = New System.Drawing.Size(507, 74)
        Me.txt内容初期値.TabIndex = 433
        '
        'chk予防
        '
        Me.chk予防.AutoSize = True
        Me.chk予防.Location = New System.Drawing.Point(428, 15)
        Me.chk予防.Name = "chk予防"
        Me.chk予防.Size = New System.Drawing.Size(48, 16)
        Me.chk予防.TabIndex = 432
        Me.chk予防.Text = "予防"
        Me.chk予防.UseVisualStyleBackColor = True
        '
        'chk苦情
        '
        Me.chk苦情.AutoSize = True
        Me.chk苦情.Location = New System.Drawing.Point(360, 15)
        Me.chk苦情.Name = "chk苦情"
        Me.chk苦情.Size = New System.Drawing.Size(48, 16)
        Me.chk苦情.TabIndex = 431
        Me.chk苦情.Text = "苦情"
        Me.chk苦情.UseVisualStyleBackColor = True
        '
        'chk提案
        '
        Me.chk提案.AutoSize = True
        Me.chk提案.Location = New System.Drawing.Point(497, 15)
        Me.chk提案.Name = "chk提案"
        Me.chk提案.Size = New System.Drawing.Size(48, 16)
        Me.chk提案.TabIndex = 430
        Me.chk提案.Text = "提案"
        Me.chk提案.UseVisualStyleBackColor = True
        '
        'chkヒヤリハット
        '
        Me.chkヒヤリハット.AutoSize = True
        Me.chkヒヤリハット.Location = New System.Drawing.Point(268, 15)
        Me.chkヒヤリハット.Name = "chkヒヤリハット"
        Me.chkヒヤリハット.Size = New System.Drawing.Size(74, 16)
        Me.chkヒヤリハット.TabIndex = 429
        Me.chkヒヤリハット.Text = "ヒヤリハット"
        Me.chkヒヤリハット.UseVisualStyleBackColor = True
        '
        'chk事故
        '
        Me.chk事故.AutoSize = True
        Me.chk事故.Location = New System.Drawing.Point(193, 15)
        Me.chk事故.Name = "chk事故"
        Me.chk事故.Size = New System.Drawing.Size(48, 16)
        Me.chk事故.TabIndex = 428
        Me.chk事故.Text = "事故"
        Me.chk事故.UseVisualStyleBackColor = True
        '
        'chk共通
        '
        Me.chk共通.AutoSize = True
        Me.chk共通.Location = New System.Drawing.Point(107, 15)
        Me.chk共通.Name = "chk共通"
        Me.chk共通.Size = New System.Drawing.Size(48, 16)
        Me.chk共通.TabIndex = 427
        Me.chk共通.Text = "共通"
        Me.chk共通.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 426
        Me.Label2.Text = "項目説明"
        '
        'txt項目説明
        '
        Me.txt項目説明.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt項目説明.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt項目説明.Location = New System.Drawing.Point(102, 83)
        Me.txt項目説明.MaxLength = 400
        Me.txt項目説明.Multiline = True
        Me.txt項目説明.Name = "txt項目説明"
        Me.txt項目説明.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt項目説明.Size = New System.Drawing.Size(507, 37)
        Me.txt項目説明.TabIndex = 425
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(39, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 367
        Me.Label10.Text = "項目名"
        '
        'txt項目名
        '
        Me.txt項目名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt項目名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt項目名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt項目名.Location = New System.Drawing.Point(102, 46)
        Me.txt項目名.MaxLength = 15
        Me.txt項目名.Name = "txt項目名"
        Me.txt項目名.Size = New System.Drawing.Size(247, 23)
        Me.txt項目名.TabIndex = 366
        Me.txt項目名.Tag = ""
        '
        'MyButton1
        '
        Me.MyButton1._MyIs選択状態 = True
        Me.MyButton1._Myツールチップ = ""
        Me.MyButton1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton1._Myボタンタイプ = FCLib.en.ButtonType.Heavy
        Me.MyButton1._My文字列 = "内容項目設定"
        Me.MyButton1._My文字列フォント = Nothing
        Me.MyButton1._My文字表示位置 = FCLib.en.文字列表示位置.Center
        Me.MyButton1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.MyButton1._My無効_文字色 = System.Drawing.Color.White
        Me.MyButton1._My無効_表面色 = System.Drawing.Color.Silver
        Me.MyButton1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton1._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton1.Enabled = False
        Me.MyButton1.Location = New System.Drawing.Point(20, 12)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(119, 26)
        Me.MyButton1.TabIndex = 369
        '
        'MyButton2
        '
        Me.MyButton2._MyIs選択状態 = False
        Me.MyButton2._Myツールチップ = ""
        Me.MyButton2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton2._Myボタンタイプ = FCLib.en.ButtonType.Heavy
        Me.MyButton2._My文字列 = "統計処理項目設定"
        Me.MyButton2._My文字列フォント = Nothing
        Me.MyButton2._My文字表示位置 = FCLib.en.文字列表示位置.Center
        Me.MyButton2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton2._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton2._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton2._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton2.Location = New System.Drawing.Point(146, 12)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(119, 26)
        Me.MyButton2.TabIndex = 370
        '
        'MyButton3
        '
        Me.MyButton3._MyIs選択状態 = False
        Me.MyButton3._Myツールチップ = ""
        Me.MyButton3._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton3._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton3._Myボタンタイプ = FCLib.en.ButtonType.Heavy
        Me.MyButton3._My文字列 = "処理状態設定"
        Me.MyButton3._My文字列フォント = Nothing
        Me.MyButton3._My文字表示位置 = FCLib.en.文字列表示位置.Center
        Me.MyButton3._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton3._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton3._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton3._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton3._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton3._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton3.Location = New System.Drawing.Point(271, 11)
        Me.MyButton3.Name = "MyButton3"
        Me.MyButton3.Size = New System.Drawing.Size(119, 26)
        Me.MyButton3.TabIndex = 371
        '
        'MyButton4
        '
        Me.MyButton4._MyIs選択状態 = False
        Me.MyButton4._Myツールチップ = ""
        Me.MyButton4._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton4._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton4._Myボタンタイプ = FCLib.en.ButtonType.Heavy
        Me.MyButton4._My文字列 = "発生場所設定"
        Me.MyButton4._My文字列フォント = Nothing
        Me.MyButton4._My文字表示位置 = FCLib.en.文字列表示位置.Center
        Me.MyButton4._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton4._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton4._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton4._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton4._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton4._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton4.Location = New System.Drawing.Point(396, 11)
        Me.MyButton4.Name = "MyButton4"
        Me.MyButton4.Size = New System.Drawing.Size(119, 26)
        Me.MyButton4.TabIndex = 374
        '
        'btn閉じる
        '
        Me.btn閉じる.Location = New System.Drawing.Point(591, 12)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(74, 22)
        Me.btn閉じる.TabIndex = 377
        Me.btn閉じる.Tag = "閉じる"
        Me.btn閉じる.Text = "閉じる"
        Me.btn閉じる.UseVisualStyleBackColor = True
        '
        'd改善報告_フォロー項目設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(945, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.MyButton4)
        Me.Controls.Add(Me.MyButton3)
        Me.Controls.Add(Me.MyButton2)
        Me.Controls.Add(Me.pnl入力欄)
        Me.Controls.Add(Me.MyButton1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn保存)
        Me.Text = "内容項目設定"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d改善報告_フォロー項目設定"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl入力欄.ResumeLayout(False)
        Me.pnl入力欄.PerformLayout()
        Me.gb写真設定.ResumeLayout(False)
        Me.gb写真設定.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents lbl登録グループ件数 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lstSelect情報 As MyGradSelectList
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents btn新規作成 As Button
    Friend WithEvents btn削除 As Button
    Friend WithEvents btn保存 As Button
    Friend WithEvents pnl入力欄 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents txt項目名 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt項目説明 As TextBox
    Public Dlg設定 As Integer
    Friend WithEvents MyButton1 As MyButton
    Friend WithEvents MyButton2 As MyButton
    Friend WithEvents MyButton3 As MyButton
    Friend WithEvents chk事故 As CheckBox
    Friend WithEvents chk共通 As CheckBox
    Friend WithEvents chk予防 As CheckBox
    Friend WithEvents chk苦情 As CheckBox
    Friend WithEvents chk提案 As CheckBox
    Friend WithEvents chkヒヤリハット As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt内容初期値 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btn下 As Button
    Friend WithEvents btn上 As Button
    Friend WithEvents gb写真設定 As GroupBox
    Friend WithEvents rb写真一枚 As RadioButton
    Friend WithEvents rb添付不可 As RadioButton
    Friend WithEvents rb写真複数枚 As RadioButton
    Friend WithEvents MyButton4 As MyButton
    Friend WithEvents btn閉じる As Button
End Class
