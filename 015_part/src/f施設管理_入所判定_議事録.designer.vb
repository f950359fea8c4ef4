<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設管理_入所判定_議事録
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
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn追加 = New System.Windows.Forms.Button()
        Me.btn担当削除 = New System.Windows.Forms.Button()
        Me.cmb判定会実施日時 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn判定内容展開 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo1 = New 施設版.MyHistoryCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyTime2 = New 施設版.MyTime()
        Me.MyTime1 = New 施設版.MyTime()
        Me.MyDate3 = New 施設版.MyDate()
        Me.My日付表示パネル1 = New 施設版.My日付表示パネル()
        Me.My判定会_結論_グループ1 = New 施設版.My判定会_結論_グループ()
        Me.btn判定会議事録 = New 施設版.MyButton()
        Me.btn判定会実施 = New 施設版.MyButton()
        Me.btn判定会事前確認 = New 施設版.MyButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 75
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 75
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleName = ""
        Me.PictureBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(731, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 328
        Me.Label7.Text = "判定会実施日時"
        Me.Label7.Visible = False
        '
        'btn追加
        '
        Me.btn追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn追加.Location = New System.Drawing.Point(730, 47)
        Me.btn追加.Name = "btn追加"
        Me.btn追加.Size = New System.Drawing.Size(66, 22)
        Me.btn追加.TabIndex = 282
        Me.btn追加.Tag = "新規"
        Me.btn追加.Text = "追加"
        Me.btn追加.UseVisualStyleBackColor = True
        '
        'btn担当削除
        '
        Me.btn担当削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn担当削除.Location = New System.Drawing.Point(921, 47)
        Me.btn担当削除.Name = "btn担当削除"
        Me.btn担当削除.Size = New System.Drawing.Size(63, 22)
        Me.btn担当削除.TabIndex = 284
        Me.btn担当削除.Tag = "削除"
        Me.btn担当削除.Text = "削除"
        Me.btn担当削除.UseVisualStyleBackColor = True
        '
        'cmb判定会実施日時
        '
        Me.cmb判定会実施日時.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb判定会実施日時.DropDownWidth = 180
        Me.cmb判定会実施日時.FormattingEnabled = True
        Me.cmb判定会実施日時.Location = New System.Drawing.Point(830, 85)
        Me.cmb判定会実施日時.Name = "cmb判定会実施日時"
        Me.cmb判定会実施日時.Size = New System.Drawing.Size(150, 20)
        Me.cmb判定会実施日時.TabIndex = 346
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.GroupBox12)
        Me.Panel3.Location = New System.Drawing.Point(412, 139)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(570, 501)
        Me.Panel3.TabIndex = 353
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn判定内容展開)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 137)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(537, 356)
        Me.GroupBox1.TabIndex = 438
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "【議事要約】"
        '
        'btn判定内容展開
        '
        Me.btn判定内容展開.Location = New System.Drawing.Point(416, 15)
        Me.btn判定内容展開.Name = "btn判定内容展開"
        Me.btn判定内容展開.Size = New System.Drawing.Size(108, 23)
        Me.btn判定内容展開.TabIndex = 439
        Me.btn判定内容展開.Text = "判定内容展開"
        Me.btn判定内容展開.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(11, 44)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(515, 302)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Tag = "判定会実施_議事要約,varchar,10000"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 56)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(537, 72)
        Me.GroupBox5.TabIndex = 434
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "【出席者】"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(11, 17)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(515, 45)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Tag = "判定会実施_出席者,varchar,500"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.Label2)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox12.Controls.Add(Me.Label1)
        Me.GroupBox12.Controls.Add(Me.MyTime2)
        Me.GroupBox12.Controls.Add(Me.MyTime1)
        Me.GroupBox12.Controls.Add(Me.MyDate3)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(537, 42)
        Me.GroupBox12.TabIndex = 430
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "【判定会実施日時・場所】"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(277, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 440
        Me.Label2.Text = "場所："
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 20
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "施設利用申込み(判定会実施_場所)"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(314, 17)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(212, 20)
        Me.MyHistoryCombo1.TabIndex = 439
        Me.MyHistoryCombo1.Tag = "判定会実施_場所,varchar,50"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(199, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 438
        Me.Label1.Text = "～"
        '
        'MyTime2
        '
        Me.MyTime2.Location = New System.Drawing.Point(221, 19)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(40, 18)
        Me.MyTime2.TabIndex = 407
        Me.MyTime2.Tag = "判定会実施_終了時間,datetime"
        '
        'MyTime1
        '
        Me.MyTime1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyTime1.Location = New System.Drawing.Point(157, 18)
        Me.MyTime1.Name = "MyTime1"
        Me.MyTime1.Size = New System.Drawing.Size(40, 18)
        Me.MyTime1.TabIndex = 406
        Me.MyTime1.Tag = "判定会実施_開始時間,datetime"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(0)
        Me.MyDate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate3.Location = New System.Drawing.Point(26, 18)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(122, 19)
        Me.MyDate3.TabIndex = 54
        Me.MyDate3.Tag = "判定会実施日,datetime"
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = 施設版.en.タブボタン_番号.アセスメント
        Me.My日付表示パネル1._My日付 = New Date(2011, 2, 1, 10, 36, 18, 593)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = 施設版.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日_時分
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 618
        '
        'My判定会_結論_グループ1
        '
        Me.My判定会_結論_グループ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My判定会_結論_グループ1.Items = Nothing
        Me.My判定会_結論_グループ1.Location = New System.Drawing.Point(30, 136)
        Me.My判定会_結論_グループ1.Name = "My判定会_結論_グループ1"
        Me.My判定会_結論_グループ1.Size = New System.Drawing.Size(380, 511)
        Me.My判定会_結論_グループ1.TabIndex = 617
        '
        'btn判定会議事録
        '
        Me.btn判定会議事録._MyIs選択状態 = False
        Me.btn判定会議事録._Myツールチップ = ""
        Me.btn判定会議事録._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn判定会議事録._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会議事録._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn判定会議事録._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn判定会議事録._Myボタンタイプ = FCLib.en.ButtonType.青
        Me.btn判定会議事録._My文字列 = "判定会議事録"
        Me.btn判定会議事録._My文字列フォント = Nothing
        Me.btn判定会議事録._My文字表示位置 = FCLib.en.文字列表示位置.中央揃え
        Me.btn判定会議事録._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn判定会議事録._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会議事録._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn判定会議事録._My無効_表面色 = System.Drawing.Color.White
        Me.btn判定会議事録._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn判定会議事録._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn判定会議事録._My通常_文字色 = System.Drawing.Color.Black
        Me.btn判定会議事録._My通常_表面色 = System.Drawing.Color.White
        Me.btn判定会議事録._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会議事録._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会議事録._My選択中_文字色 = System.Drawing.Color.White
        Me.btn判定会議事録._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn判定会議事録.Location = New System.Drawing.Point(278, 106)
        Me.btn判定会議事録.Name = "btn判定会議事録"
        Me.btn判定会議事録.Size = New System.Drawing.Size(104, 18)
        Me.btn判定会議事録.TabIndex = 602
        '
        'btn判定会実施
        '
        Me.btn判定会実施._MyIs選択状態 = False
        Me.btn判定会実施._Myツールチップ = ""
        Me.btn判定会実施._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn判定会実施._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会実施._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn判定会実施._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn判定会実施._Myボタンタイプ = FCLib.en.ButtonType.青
        Me.btn判定会実施._My文字列 = "判定会実施"
        Me.btn判定会実施._My文字列フォント = Nothing
        Me.btn判定会実施._My文字表示位置 = FCLib.en.文字列表示位置.中央揃え
        Me.btn判定会実施._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn判定会実施._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会実施._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn判定会実施._My無効_表面色 = System.Drawing.Color.White
        Me.btn判定会実施._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn判定会実施._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn判定会実施._My通常_文字色 = System.Drawing.Color.Black
        Me.btn判定会実施._My通常_表面色 = System.Drawing.Color.White
        Me.btn判定会実施._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会実施._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会実施._My選択中_文字色 = System.Drawing.Color.White
        Me.btn判定会実施._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn判定会実施.Location = New System.Drawing.Point(161, 106)
        Me.btn判定会実施.Name = "btn判定会実施"
        Me.btn判定会実施.Size = New System.Drawing.Size(104, 18)
        Me.btn判定会実施.TabIndex = 601
        '
        'btn判定会事前確認
        '
        Me.btn判定会事前確認._MyIs選択状態 = False
        Me.btn判定会事前確認._Myツールチップ = ""
        Me.btn判定会事前確認._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn判定会事前確認._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会事前確認._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn判定会事前確認._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn判定会事前確認._Myボタンタイプ = FCLib.en.ButtonType.青
        Me.btn判定会事前確認._My文字列 = "判定会事前確認"
        Me.btn判定会事前確認._My文字列フォント = Nothing
        Me.btn判定会事前確認._My文字表示位置 = FCLib.en.文字列表示位置.中央揃え
        Me.btn判定会事前確認._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn判定会事前確認._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会事前確認._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn判定会事前確認._My無効_表面色 = System.Drawing.Color.White
        Me.btn判定会事前確認._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn判定会事前確認._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn判定会事前確認._My通常_文字色 = System.Drawing.Color.Black
        Me.btn判定会事前確認._My通常_表面色 = System.Drawing.Color.White
        Me.btn判定会事前確認._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn判定会事前確認._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn判定会事前確認._My選択中_文字色 = System.Drawing.Color.White
        Me.btn判定会事前確認._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn判定会事前確認.Location = New System.Drawing.Point(43, 106)
        Me.btn判定会事前確認.Name = "btn判定会事前確認"
        Me.btn判定会事前確認.Size = New System.Drawing.Size(104, 18)
        Me.btn判定会事前確認.TabIndex = 600
        '
        'f施設管理_入所判定_議事録
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.My判定会_結論_グループ1)
        Me.Controls.Add(Me.btn判定会議事録)
        Me.Controls.Add(Me.btn判定会実施)
        Me.Controls.Add(Me.btn判定会事前確認)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmb判定会実施日時)
        Me.Controls.Add(Me.btn担当削除)
        Me.Controls.Add(Me.btn追加)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設管理_入所判定_議事録"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn追加 As System.Windows.Forms.Button
    Friend WithEvents btn担当削除 As System.Windows.Forms.Button
    Friend WithEvents cmb判定会実施日時 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate3 As 施設版.MyDate
    Friend WithEvents MyTime2 As 施設版.MyTime
    Friend WithEvents MyTime1 As 施設版.MyTime
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo1 As 施設版.MyHistoryCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn判定内容展開 As System.Windows.Forms.Button
    Friend WithEvents btn判定会議事録 As 施設版.MyButton
    Friend WithEvents btn判定会実施 As 施設版.MyButton
    Friend WithEvents btn判定会事前確認 As 施設版.MyButton
    Friend WithEvents My判定会_結論_グループ1 As 施設版.My判定会_結論_グループ
    Friend WithEvents My日付表示パネル1 As 施設版.My日付表示パネル
End Class
