Partial Class f施設利用管理_事業所日報
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl年月_元号 = New System.Windows.Forms.Label()
        Me.lbl年月_日 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl年月_月 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl年月_曜日 = New System.Windows.Forms.Label()
        Me.lbl年月_年 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Pnl事業所日報_共通 = New System.Windows.Forms.Panel()
        Me.Tblレイアウト定義_共通 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TransTextbox24 = New 施設版.TransTextbox()
        Me.TransTextbox17 = New 施設版.TransTextbox()
        Me.TransTextbox18 = New 施設版.TransTextbox()
        Me.TransTextbox22 = New 施設版.TransTextbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TransTextbox23 = New 施設版.TransTextbox()
        Me.TransTextbox25 = New 施設版.TransTextbox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TransTextbox19 = New 施設版.TransTextbox()
        Me.TransTextbox20 = New 施設版.TransTextbox()
        Me.TransTextbox21 = New 施設版.TransTextbox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox16 = New 施設版.TransTextbox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Txt更新履歴 = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo38 = New 施設版.MyHistoryCombo()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo39 = New 施設版.MyHistoryCombo()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt日勤帯_湿度 = New System.Windows.Forms.MaskedTextBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt夜勤帯_湿度 = New System.Windows.Forms.MaskedTextBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Lbl日 = New System.Windows.Forms.Label()
        Me.Lbl月 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl年 = New System.Windows.Forms.Label()
        Me.Lbl曜日 = New System.Windows.Forms.Label()
        Me.Lbl和暦 = New System.Windows.Forms.Label()
        Me.txt祝日名 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.My部屋状況パネル = New 施設版.My施設利用管理_事業所日報_部屋状況パネル()
        Me.My外出外泊パネル_外泊戻り = New 施設版.My施設利用管理_事業所日報_外出外泊パネル()
        Me.My外出外泊パネル_外泊中 = New 施設版.My施設利用管理_事業所日報_外出外泊パネル()
        Me.Pnl利用者の動きタイトル = New System.Windows.Forms.Panel()
        Me.Lbl利用者の動きタイトル = New System.Windows.Forms.Label()
        Me.My入退所パネル_退所者_SS = New 施設版.My施設利用管理_事業所日報_入退所パネル()
        Me.My入退所パネル_入所者_SS = New 施設版.My施設利用管理_事業所日報_入退所パネル()
        Me.My入退所パネル_退所者 = New 施設版.My施設利用管理_事業所日報_入退所パネル()
        Me.My入退所パネル_入所者 = New 施設版.My施設利用管理_事業所日報_入退所パネル()
        Me.My外出外泊パネル_外出 = New 施設版.My施設利用管理_事業所日報_外出外泊パネル()
        Me.My外出外泊パネル_外泊開始 = New 施設版.My施設利用管理_事業所日報_外出外泊パネル()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TransTextbox12 = New 施設版.TransTextbox()
        Me.TransTextbox11 = New 施設版.TransTextbox()
        Me.TransTextbox10 = New 施設版.TransTextbox()
        Me.TransTextbox8 = New 施設版.TransTextbox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TransTextbox1 = New 施設版.TransTextbox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TransTextbox13 = New 施設版.TransTextbox()
        Me.TransTextbox14 = New 施設版.TransTextbox()
        Me.TransTextbox15 = New 施設版.TransTextbox()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.Tab事業所日報 = New System.Windows.Forms.TabControl()
        Me.Tab共通 = New System.Windows.Forms.TabPage()
        Me.Tab日勤 = New System.Windows.Forms.TabPage()
        Me.Pnl事業所日報_日勤 = New System.Windows.Forms.Panel()
        Me.Tblレイアウト定義_日勤 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox2 = New 施設版.TransTextbox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox9 = New 施設版.TransTextbox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox5 = New 施設版.TransTextbox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox4 = New 施設版.TransTextbox()
        Me.Tab夜勤 = New System.Windows.Forms.TabPage()
        Me.Pnl事業所日報_夜勤 = New System.Windows.Forms.Panel()
        Me.Tblレイアウト定義_夜勤 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox6 = New 施設版.TransTextbox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox7 = New 施設版.TransTextbox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox3 = New 施設版.TransTextbox()
        Me.Tabその他 = New System.Windows.Forms.TabPage()
        Me.Pnl事業所日報_その他 = New System.Windows.Forms.Panel()
        Me.Btn再取得 = New System.Windows.Forms.Button()
        Me.Btn設定 = New System.Windows.Forms.Button()
        Me.Btn発行 = New System.Windows.Forms.Button()
        Me.Lbl発行済み = New System.Windows.Forms.Label()
        Me.My日常業務_報告連絡PageButton1 = New 施設版.My日常業務_報告連絡PageButton()
        Me.Date対象年月日 = New 施設版.MyDate()
        Me.Pnl表示文言 = New System.Windows.Forms.Panel()
        Me.Lbl注意文言２ = New System.Windows.Forms.Label()
        Me.Label注意文言1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl事業所日報_共通.SuspendLayout()
        Me.Tblレイアウト定義_共通.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pnl利用者の動きタイトル.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Tab事業所日報.SuspendLayout()
        Me.Tab共通.SuspendLayout()
        Me.Tab日勤.SuspendLayout()
        Me.Pnl事業所日報_日勤.SuspendLayout()
        Me.Tblレイアウト定義_日勤.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Tab夜勤.SuspendLayout()
        Me.Pnl事業所日報_夜勤.SuspendLayout()
        Me.Tblレイアウト定義_夜勤.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Tabその他.SuspendLayout()
        Me.Pnl表示文言.SuspendLayout()
        Me.SuspendLayout()
        'btn保存
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        'btn印刷
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        'PictureBox1
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        'lbl年月_元号
        Me.lbl年月_元号.AutoSize = True
        Me.lbl年月_元号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_元号.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_元号.Location = New System.Drawing.Point(31, 67)
        Me.lbl年月_元号.Name = "lbl年月_元号"
        Me.lbl年月_元号.Size = New System.Drawing.Size(41, 15)
        Me.lbl年月_元号.TabIndex = 325
        Me.lbl年月_元号.Text = "平成"
        'lbl年月_日
        Me.lbl年月_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_日.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_日.Location = New System.Drawing.Point(169, 62)
        Me.lbl年月_日.Name = "lbl年月_日"
        Me.lbl年月_日.Size = New System.Drawing.Size(34, 22)
        Me.lbl年月_日.TabIndex = 321
        Me.lbl年月_日.Text = "24"
        Me.lbl年月_日.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(197, 68)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 15)
        Me.Label20.TabIndex = 320
        Me.Label20.Text = "日"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(149, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 15)
        Me.Label19.TabIndex = 319
        Me.Label19.Text = "月"
        'lbl年月_月
        Me.lbl年月_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_月.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_月.Location = New System.Drawing.Point(122, 62)
        Me.lbl年月_月.Name = "lbl年月_月"
        Me.lbl年月_月.Size = New System.Drawing.Size(34, 22)
        Me.lbl年月_月.TabIndex = 318
        Me.lbl年月_月.Text = "11"
        Me.lbl年月_月.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(102, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 15)
        Me.Label17.TabIndex = 317
        Me.Label17.Text = "年"
        'lbl年月_曜日
        Me.lbl年月_曜日.AutoSize = True
        Me.lbl年月_曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_曜日.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月_曜日.Location = New System.Drawing.Point(222, 69)
        Me.lbl年月_曜日.Name = "lbl年月_曜日"
        Me.lbl年月_曜日.Size = New System.Drawing.Size(52, 13)
        Me.lbl年月_曜日.TabIndex = 316
        Me.lbl年月_曜日.Text = "土曜日"
        'lbl年月_年
        Me.lbl年月_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_年.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_年.Location = New System.Drawing.Point(70, 62)
        Me.lbl年月_年.Name = "lbl年月_年"
        Me.lbl年月_年.Size = New System.Drawing.Size(34, 22)
        Me.lbl年月_年.TabIndex = 313
        Me.lbl年月_年.Text = "19"
        Me.lbl年月_年.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'PictureBox7
        Me.PictureBox7.Image = My.Resources.Resources.名前欄_10施設_長バー
        Me.PictureBox7.Location = New System.Drawing.Point(23, 50)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(392, 38)
        Me.PictureBox7.TabIndex = 312
        Me.PictureBox7.TabStop = False
        'PictureBox4
        Me.PictureBox4.Image = My.Resources.Resources.ネームプレート_6_アセスメント
        Me.PictureBox4.Location = New System.Drawing.Point(18, 45)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(712, 57)
        Me.PictureBox4.TabIndex = 311
        Me.PictureBox4.TabStop = False
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(745, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 327
        Me.Label7.Text = "対象日"
        'Pnl事業所日報_共通
        Me.Pnl事業所日報_共通.AutoScroll = True
        Me.Pnl事業所日報_共通.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl事業所日報_共通.Controls.Add(Me.Tblレイアウト定義_共通)
        Me.Pnl事業所日報_共通.Location = New System.Drawing.Point(3, 3)
        Me.Pnl事業所日報_共通.Name = "Pnl事業所日報_共通"
        Me.Pnl事業所日報_共通.Size = New System.Drawing.Size(950, 500)
        Me.Pnl事業所日報_共通.TabIndex = 0
        'Tblレイアウト定義_共通
        Me.Tblレイアウト定義_共通.AutoSize = True
        Me.Tblレイアウト定義_共通.ColumnCount = 1
        Me.Tblレイアウト定義_共通.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 928.0!))
        Me.Tblレイアウト定義_共通.Controls.Add(Me.GroupBox13, 0, 14)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.GroupBox11, 0, 13)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.GroupBox1, 0, 11)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.Panel1, 0, 0)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My外出外泊パネル_外泊戻り, 0, 9)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My外出外泊パネル_外泊中, 0, 10)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.Pnl利用者の動きタイトル, 0, 2)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My入退所パネル_退所者_SS, 0, 6)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My入退所パネル_入所者_SS, 0, 4)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My入退所パネル_退所者, 0, 5)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My入退所パネル_入所者, 0, 3)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My外出外泊パネル_外出, 0, 7)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.My外出外泊パネル_外泊開始, 0, 8)
        Me.Tblレイアウト定義_共通.Controls.Add(Me.GroupBox2, 0, 12)
        Me.Tblレイアウト定義_共通.Location = New System.Drawing.Point(0, 0)
        Me.Tblレイアウト定義_共通.Margin = New System.Windows.Forms.Padding(0)
        Me.Tblレイアウト定義_共通.Name = "Tblレイアウト定義_共通"
        Me.Tblレイアウト定義_共通.RowCount = 15
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_共通.Size = New System.Drawing.Size(928, 1579)
        Me.Tblレイアウト定義_共通.TabIndex = 0
        'GroupBox13
        Me.GroupBox13.AutoSize = True
        Me.GroupBox13.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 1354)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(819, 213)
        Me.GroupBox13.TabIndex = 500
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "■園内治療"
        'TableLayoutPanel3
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 703.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TransTextbox24, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TransTextbox17, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TransTextbox18, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TransTextbox22, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label37, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label41, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label42, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TransTextbox23, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TransTextbox25, 1, 5)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(10, 15)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(803, 180)
        Me.TableLayoutPanel3.TabIndex = 0
        'TransTextbox24
        Me.TransTextbox24._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox24._hasMaxHeight = False
        Me.TransTextbox24._MyText = ""
        Me.TransTextbox24._ReadOnly = False
        Me.TransTextbox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox24.Location = New System.Drawing.Point(103, 93)
        Me.TransTextbox24.MaxLength = 32767
        Me.TransTextbox24.Name = "TransTextbox24"
        Me.TransTextbox24.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox24.TabIndex = 350
        Me.TransTextbox24.Tag = "園内治療・耳鼻科,varchar"
        Me.TransTextbox24.入力行数 = 1
        Me.TransTextbox24.行数 = 1
        'TransTextbox17
        Me.TransTextbox17._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox17._hasMaxHeight = False
        Me.TransTextbox17._MyText = ""
        Me.TransTextbox17._ReadOnly = False
        Me.TransTextbox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox17.Location = New System.Drawing.Point(103, 63)
        Me.TransTextbox17.MaxLength = 32767
        Me.TransTextbox17.Name = "TransTextbox17"
        Me.TransTextbox17.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox17.TabIndex = 340
        Me.TransTextbox17.Tag = "園内治療・皮膚科,varchar"
        Me.TransTextbox17.入力行数 = 1
        Me.TransTextbox17.行数 = 1
        'TransTextbox18
        Me.TransTextbox18._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox18._hasMaxHeight = False
        Me.TransTextbox18._MyText = ""
        Me.TransTextbox18._ReadOnly = False
        Me.TransTextbox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox18.Location = New System.Drawing.Point(103, 33)
        Me.TransTextbox18.MaxLength = 32767
        Me.TransTextbox18.Name = "TransTextbox18"
        Me.TransTextbox18.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox18.TabIndex = 330
        Me.TransTextbox18.Tag = "園内治療・外科,varchar"
        Me.TransTextbox18.入力行数 = 1
        Me.TransTextbox18.行数 = 1
        'TransTextbox22
        Me.TransTextbox22._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox22._hasMaxHeight = False
        Me.TransTextbox22._MyText = ""
        Me.TransTextbox22._ReadOnly = False
        Me.TransTextbox22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox22.Location = New System.Drawing.Point(103, 3)
        Me.TransTextbox22.MaxLength = 32767
        Me.TransTextbox22.Name = "TransTextbox22"
        Me.TransTextbox22.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox22.TabIndex = 320
        Me.TransTextbox22.Tag = "園内治療・内科,varchar"
        Me.TransTextbox22.入力行数 = 1
        Me.TransTextbox22.行数 = 1
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(13, 5)
        Me.Label31.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 12)
        Me.Label31.TabIndex = 48
        Me.Label31.Text = "内　科"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 35)
        Me.Label32.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 12)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "外　科"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(13, 65)
        Me.Label37.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(41, 12)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "皮膚科"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(13, 95)
        Me.Label41.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 12)
        Me.Label41.TabIndex = 68
        Me.Label41.Text = "耳鼻科"
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(13, 155)
        Me.Label42.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(36, 12)
        Me.Label42.TabIndex = 69
        Me.Label42.Text = "その他"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 125)
        Me.Label12.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 12)
        Me.Label12.TabIndex = 361
        Me.Label12.Text = "眼　科"
        'TransTextbox23
        Me.TransTextbox23._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox23._hasMaxHeight = False
        Me.TransTextbox23._MyText = ""
        Me.TransTextbox23._ReadOnly = False
        Me.TransTextbox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox23.Location = New System.Drawing.Point(103, 123)
        Me.TransTextbox23.MaxLength = 32767
        Me.TransTextbox23.Name = "TransTextbox23"
        Me.TransTextbox23.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox23.TabIndex = 360
        Me.TransTextbox23.Tag = "園内治療・眼科,varchar"
        Me.TransTextbox23.入力行数 = 1
        Me.TransTextbox23.行数 = 1
        'TransTextbox25
        Me.TransTextbox25._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox25._hasMaxHeight = False
        Me.TransTextbox25._MyText = ""
        Me.TransTextbox25._ReadOnly = False
        Me.TransTextbox25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox25.Location = New System.Drawing.Point(103, 153)
        Me.TransTextbox25.MaxLength = 32767
        Me.TransTextbox25.Name = "TransTextbox25"
        Me.TransTextbox25.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox25.TabIndex = 362
        Me.TransTextbox25.Tag = "園内治療・その他,varchar"
        Me.TransTextbox25.入力行数 = 1
        Me.TransTextbox25.行数 = 1
        'GroupBox11
        Me.GroupBox11.AutoSize = True
        Me.GroupBox11.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 1225)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(819, 123)
        Me.GroupBox11.TabIndex = 400
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "■施設内の動き"
        'TableLayoutPanel2
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 703.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TransTextbox19, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TransTextbox20, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TransTextbox21, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label40, 0, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 15)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(803, 90)
        Me.TableLayoutPanel2.TabIndex = 0
        'TransTextbox19
        Me.TransTextbox19._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox19._hasMaxHeight = False
        Me.TransTextbox19._MyText = ""
        Me.TransTextbox19._ReadOnly = False
        Me.TransTextbox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox19.Location = New System.Drawing.Point(103, 63)
        Me.TransTextbox19.MaxLength = 32767
        Me.TransTextbox19.Name = "TransTextbox19"
        Me.TransTextbox19.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox19.TabIndex = 310
        Me.TransTextbox19.Tag = "施設内・面会者,varchar"
        Me.TransTextbox19.入力行数 = 1
        Me.TransTextbox19.行数 = 1
        'TransTextbox20
        Me.TransTextbox20._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox20._hasMaxHeight = False
        Me.TransTextbox20._MyText = ""
        Me.TransTextbox20._ReadOnly = False
        Me.TransTextbox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox20.Location = New System.Drawing.Point(103, 33)
        Me.TransTextbox20.MaxLength = 32767
        Me.TransTextbox20.Name = "TransTextbox20"
        Me.TransTextbox20.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox20.TabIndex = 300
        Me.TransTextbox20.Tag = "施設内・リハ,varchar"
        Me.TransTextbox20.入力行数 = 1
        Me.TransTextbox20.行数 = 1
        'TransTextbox21
        Me.TransTextbox21._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox21._hasMaxHeight = False
        Me.TransTextbox21._MyText = ""
        Me.TransTextbox21._ReadOnly = False
        Me.TransTextbox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox21.Location = New System.Drawing.Point(103, 3)
        Me.TransTextbox21.MaxLength = 32767
        Me.TransTextbox21.Name = "TransTextbox21"
        Me.TransTextbox21.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox21.TabIndex = 290
        Me.TransTextbox21.Tag = "施設内・レク,varchar"
        Me.TransTextbox21.入力行数 = 1
        Me.TransTextbox21.行数 = 1
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(13, 5)
        Me.Label36.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 12)
        Me.Label36.TabIndex = 48
        Me.Label36.Text = "レ　ク"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(13, 35)
        Me.Label38.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(30, 12)
        Me.Label38.TabIndex = 49
        Me.Label38.Text = "リ　ハ"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(13, 65)
        Me.Label40.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(41, 12)
        Me.Label40.TabIndex = 50
        Me.Label40.Text = "面会者"
        'GroupBox1
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.TransTextbox16)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 780)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox1.TabIndex = 200
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "■全体的な特記事項"
        'TransTextbox16
        Me.TransTextbox16._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox16._hasMaxHeight = False
        Me.TransTextbox16._MyText = ""
        Me.TransTextbox16._ReadOnly = False
        Me.TransTextbox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox16.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox16.MaxLength = 32767
        Me.TransTextbox16.Name = "TransTextbox16"
        Me.TransTextbox16.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox16.TabIndex = 0
        Me.TransTextbox16.Tag = "全体・特記事項,varchar"
        Me.TransTextbox16.グループ最大行数 = 6
        Me.TransTextbox16.入力行数 = 2
        Me.TransTextbox16.行数 = 3
        'Panel1
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel13)
        Me.Panel1.Controls.Add(Me.Panel15)
        Me.Panel1.Controls.Add(Me.Panel14)
        Me.Panel1.Controls.Add(Me.Panel18)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.My部屋状況パネル)
        Me.Panel1.Location = New System.Drawing.Point(8, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 154)
        Me.Panel1.TabIndex = 0
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 91)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 340
        Me.Label21.Text = "□在籍者数"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label13.Location = New System.Drawing.Point(1, 71)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 339
        Me.Label13.Text = "■利用者状況"
        'Panel7
        Me.Panel7.AutoSize = True
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Txt更新履歴)
        Me.Panel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel7.Location = New System.Drawing.Point(619, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(301, 59)
        Me.Panel7.TabIndex = 47
        'Txt更新履歴
        Me.Txt更新履歴.BackColor = System.Drawing.SystemColors.Control
        Me.Txt更新履歴.Location = New System.Drawing.Point(0, 0)
        Me.Txt更新履歴.Margin = New System.Windows.Forms.Padding(0)
        Me.Txt更新履歴.Name = "Txt更新履歴"
        Me.Txt更新履歴.ReadOnly = True
        Me.Txt更新履歴.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.Txt更新履歴.Size = New System.Drawing.Size(299, 57)
        Me.Txt更新履歴.TabIndex = 0
        Me.Txt更新履歴.TabStop = False
        Me.Txt更新履歴.Tag = "更新履歴,varchar"
        Me.Txt更新履歴.Text = ""
        'Panel2
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(579, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(41, 59)
        Me.Panel2.TabIndex = 0
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(1)
        Me.Label1.Size = New System.Drawing.Size(31, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "履歴"
        'Panel3
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(41, 59)
        Me.Panel3.TabIndex = 0
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "日付"
        'Panel5
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Location = New System.Drawing.Point(238, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(41, 59)
        Me.Panel5.TabIndex = 10
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "天気"
        'Panel6
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.MyHistoryCombo38)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Location = New System.Drawing.Point(278, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(150, 30)
        Me.Panel6.TabIndex = 2
        'MyHistoryCombo38
        Me.MyHistoryCombo38._MyMax漢字文字数 = 6
        Me.MyHistoryCombo38._Myかな漢字モード = True
        Me.MyHistoryCombo38._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo38._Myツールチップ = Nothing
        Me.MyHistoryCombo38._Myデータ取得または設定 = ""
        Me.MyHistoryCombo38._Myヒストリ項目名 = "天気"
        Me.MyHistoryCombo38.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo38.Location = New System.Drawing.Point(50, 5)
        Me.MyHistoryCombo38.Name = "MyHistoryCombo38"
        Me.MyHistoryCombo38.Size = New System.Drawing.Size(92, 20)
        Me.MyHistoryCombo38.TabIndex = 20
        Me.MyHistoryCombo38.Tag = "日勤帯・天気,varchar"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "日勤帯"
        'Panel13
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.MyHistoryCombo39)
        Me.Panel13.Controls.Add(Me.Label8)
        Me.Panel13.Location = New System.Drawing.Point(278, 30)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(150, 30)
        Me.Panel13.TabIndex = 3
        'MyHistoryCombo39
        Me.MyHistoryCombo39._MyMax漢字文字数 = 6
        Me.MyHistoryCombo39._Myかな漢字モード = True
        Me.MyHistoryCombo39._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo39._Myツールチップ = Nothing
        Me.MyHistoryCombo39._Myデータ取得または設定 = ""
        Me.MyHistoryCombo39._Myヒストリ項目名 = "天気"
        Me.MyHistoryCombo39.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo39.Location = New System.Drawing.Point(50, 3)
        Me.MyHistoryCombo39.Margin = New System.Windows.Forms.Padding(0)
        Me.MyHistoryCombo39.Name = "MyHistoryCombo39"
        Me.MyHistoryCombo39.Size = New System.Drawing.Size(92, 20)
        Me.MyHistoryCombo39.TabIndex = 30
        Me.MyHistoryCombo39.Tag = "夜勤帯・天気,varchar"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "夜勤帯"
        'Panel15
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Controls.Add(Me.Label15)
        Me.Panel15.Controls.Add(Me.txt日勤帯_湿度)
        Me.Panel15.Location = New System.Drawing.Point(467, 1)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(113, 30)
        Me.Panel15.TabIndex = 4
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(86, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 365
        Me.Label14.Tag = ""
        Me.Label14.Text = "％"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "日勤帯"
        'txt日勤帯_湿度
        Me.txt日勤帯_湿度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日勤帯_湿度.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txt日勤帯_湿度.Location = New System.Drawing.Point(50, 6)
        Me.txt日勤帯_湿度.Mask = "00.0"
        Me.txt日勤帯_湿度.Name = "txt日勤帯_湿度"
        Me.txt日勤帯_湿度.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txt日勤帯_湿度.Size = New System.Drawing.Size(31, 19)
        Me.txt日勤帯_湿度.TabIndex = 40
        Me.txt日勤帯_湿度.Tag = "日勤帯・湿度,varchar"
        Me.txt日勤帯_湿度.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        'Panel14
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label2)
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Controls.Add(Me.txt夜勤帯_湿度)
        Me.Panel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel14.Location = New System.Drawing.Point(467, 30)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(113, 30)
        Me.Panel14.TabIndex = 5
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(86, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 367
        Me.Label2.Tag = ""
        Me.Label2.Text = "％"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "夜勤帯"
        'txt夜勤帯_湿度
        Me.txt夜勤帯_湿度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt夜勤帯_湿度.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txt夜勤帯_湿度.Location = New System.Drawing.Point(50, 5)
        Me.txt夜勤帯_湿度.Mask = "00.0"
        Me.txt夜勤帯_湿度.Name = "txt夜勤帯_湿度"
        Me.txt夜勤帯_湿度.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txt夜勤帯_湿度.Size = New System.Drawing.Size(31, 19)
        Me.txt夜勤帯_湿度.TabIndex = 366
        Me.txt夜勤帯_湿度.Tag = "夜勤帯・湿度,varchar"
        Me.txt夜勤帯_湿度.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        'Panel18
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label18)
        Me.Panel18.Location = New System.Drawing.Point(427, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(41, 59)
        Me.Panel18.TabIndex = 0
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "湿度"
        'Panel4
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Lbl日)
        Me.Panel4.Controls.Add(Me.Lbl月)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Lbl年)
        Me.Panel4.Controls.Add(Me.Lbl曜日)
        Me.Panel4.Controls.Add(Me.Lbl和暦)
        Me.Panel4.Controls.Add(Me.txt祝日名)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Location = New System.Drawing.Point(41, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(198, 59)
        Me.Panel4.TabIndex = 1
        'Lbl日
        Me.Lbl日.AutoSize = True
        Me.Lbl日.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Lbl日.Location = New System.Drawing.Point(94, 10)
        Me.Lbl日.Name = "Lbl日"
        Me.Lbl日.Size = New System.Drawing.Size(17, 12)
        Me.Lbl日.TabIndex = 338
        Me.Lbl日.Text = "00"
        'Lbl月
        Me.Lbl月.AutoSize = True
        Me.Lbl月.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Lbl月.Location = New System.Drawing.Point(62, 10)
        Me.Lbl月.Name = "Lbl月"
        Me.Lbl月.Size = New System.Drawing.Size(17, 12)
        Me.Lbl月.TabIndex = 337
        Me.Lbl月.Text = "00"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label11.Location = New System.Drawing.Point(47, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 336
        Me.Label11.Text = "年"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label10.Location = New System.Drawing.Point(111, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 335
        Me.Label10.Text = "日"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(79, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 334
        Me.Label3.Text = "月"
        'Lbl年
        Me.Lbl年.AutoSize = True
        Me.Lbl年.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Lbl年.Location = New System.Drawing.Point(32, 10)
        Me.Lbl年.Name = "Lbl年"
        Me.Lbl年.Size = New System.Drawing.Size(17, 12)
        Me.Lbl年.TabIndex = 333
        Me.Lbl年.Text = "00"
        'Lbl曜日
        Me.Lbl曜日.AutoSize = True
        Me.Lbl曜日.Location = New System.Drawing.Point(130, 10)
        Me.Lbl曜日.Name = "Lbl曜日"
        Me.Lbl曜日.Size = New System.Drawing.Size(25, 12)
        Me.Lbl曜日.TabIndex = 332
        Me.Lbl曜日.Text = "(日)"
        'Lbl和暦
        Me.Lbl和暦.AutoSize = True
        Me.Lbl和暦.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Lbl和暦.Location = New System.Drawing.Point(3, 10)
        Me.Lbl和暦.Name = "Lbl和暦"
        Me.Lbl和暦.Size = New System.Drawing.Size(29, 12)
        Me.Lbl和暦.TabIndex = 330
        Me.Lbl和暦.Text = "平成"
        'txt祝日名
        Me.txt祝日名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt祝日名.Location = New System.Drawing.Point(43, 34)
        Me.txt祝日名.MaxLength = 10
        Me.txt祝日名.Name = "txt祝日名"
        Me.txt祝日名.Size = New System.Drawing.Size(130, 19)
        Me.txt祝日名.TabIndex = 10
        Me.txt祝日名.Tag = "祝日名,varchar"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(179, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(11, 12)
        Me.Label26.TabIndex = 329
        Me.Label26.Text = "）"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 37)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 12)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "祝日（"
        'My部屋状況パネル
        Me.My部屋状況パネル.AutoSize = True
        Me.My部屋状況パネル.Location = New System.Drawing.Point(0, 107)
        Me.My部屋状況パネル.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.My部屋状況パネル.Name = "My部屋状況パネル"
        Me.My部屋状況パネル.Size = New System.Drawing.Size(816, 44)
        Me.My部屋状況パネル.TabIndex = 0
        Me.My部屋状況パネル.TabStop = False
        'My外出外泊パネル_外泊戻り
        Me.My外出外泊パネル_外泊戻り.AutoSize = True
        Me.My外出外泊パネル_外泊戻り.Location = New System.Drawing.Point(8, 627)
        Me.My外出外泊パネル_外泊戻り.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My外出外泊パネル_外泊戻り.Name = "My外出外泊パネル_外泊戻り"
        Me.My外出外泊パネル_外泊戻り.Size = New System.Drawing.Size(822, 75)
        Me.My外出外泊パネル_外泊戻り.TabIndex = 130
        'My外出外泊パネル_外泊中
        Me.My外出外泊パネル_外泊中.AutoSize = True
        Me.My外出外泊パネル_外泊中.Location = New System.Drawing.Point(8, 702)
        Me.My外出外泊パネル_外泊中.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My外出外泊パネル_外泊中.Name = "My外出外泊パネル_外泊中"
        Me.My外出外泊パネル_外泊中.Size = New System.Drawing.Size(822, 75)
        Me.My外出外泊パネル_外泊中.TabIndex = 140
        'Pnl利用者の動きタイトル
        Me.Pnl利用者の動きタイトル.AutoSize = True
        Me.Pnl利用者の動きタイトル.Controls.Add(Me.Lbl利用者の動きタイトル)
        Me.Pnl利用者の動きタイトル.Location = New System.Drawing.Point(3, 157)
        Me.Pnl利用者の動きタイトル.Name = "Pnl利用者の動きタイトル"
        Me.Pnl利用者の動きタイトル.Size = New System.Drawing.Size(90, 17)
        Me.Pnl利用者の動きタイトル.TabIndex = 0
        'Lbl利用者の動きタイトル
        Me.Lbl利用者の動きタイトル.AutoSize = True
        Me.Lbl利用者の動きタイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Lbl利用者の動きタイトル.Location = New System.Drawing.Point(3, 5)
        Me.Lbl利用者の動きタイトル.Name = "Lbl利用者の動きタイトル"
        Me.Lbl利用者の動きタイトル.Size = New System.Drawing.Size(84, 12)
        Me.Lbl利用者の動きタイトル.TabIndex = 0
        Me.Lbl利用者の動きタイトル.Text = "■利用者の動き"
        'My入退所パネル_退所者_SS
        Me.My入退所パネル_退所者_SS.AutoSize = True
        Me.My入退所パネル_退所者_SS.Location = New System.Drawing.Point(8, 402)
        Me.My入退所パネル_退所者_SS.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My入退所パネル_退所者_SS.Name = "My入退所パネル_退所者_SS"
        Me.My入退所パネル_退所者_SS.Size = New System.Drawing.Size(819, 75)
        Me.My入退所パネル_退所者_SS.TabIndex = 100
        'My入退所パネル_入所者_SS
        Me.My入退所パネル_入所者_SS.AutoSize = True
        Me.My入退所パネル_入所者_SS.Location = New System.Drawing.Point(8, 252)
        Me.My入退所パネル_入所者_SS.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My入退所パネル_入所者_SS.Name = "My入退所パネル_入所者_SS"
        Me.My入退所パネル_入所者_SS.Size = New System.Drawing.Size(819, 75)
        Me.My入退所パネル_入所者_SS.TabIndex = 80
        'My入退所パネル_退所者
        Me.My入退所パネル_退所者.AutoSize = True
        Me.My入退所パネル_退所者.Location = New System.Drawing.Point(8, 327)
        Me.My入退所パネル_退所者.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My入退所パネル_退所者.Name = "My入退所パネル_退所者"
        Me.My入退所パネル_退所者.Size = New System.Drawing.Size(819, 75)
        Me.My入退所パネル_退所者.TabIndex = 90
        'My入退所パネル_入所者
        Me.My入退所パネル_入所者.AutoSize = True
        Me.My入退所パネル_入所者.Location = New System.Drawing.Point(8, 177)
        Me.My入退所パネル_入所者.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My入退所パネル_入所者.Name = "My入退所パネル_入所者"
        Me.My入退所パネル_入所者.Size = New System.Drawing.Size(819, 75)
        Me.My入退所パネル_入所者.TabIndex = 70
        'My外出外泊パネル_外出
        Me.My外出外泊パネル_外出.AutoSize = True
        Me.My外出外泊パネル_外出.Location = New System.Drawing.Point(8, 477)
        Me.My外出外泊パネル_外出.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My外出外泊パネル_外出.Name = "My外出外泊パネル_外出"
        Me.My外出外泊パネル_外出.Size = New System.Drawing.Size(822, 75)
        Me.My外出外泊パネル_外出.TabIndex = 110
        'My外出外泊パネル_外泊開始
        Me.My外出外泊パネル_外泊開始.AutoSize = True
        Me.My外出外泊パネル_外泊開始.Location = New System.Drawing.Point(8, 552)
        Me.My外出外泊パネル_外泊開始.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.My外出外泊パネル_外泊開始.Name = "My外出外泊パネル_外泊開始"
        Me.My外出外泊パネル_外泊開始.Size = New System.Drawing.Size(822, 75)
        Me.My外出外泊パネル_外泊開始.TabIndex = 120
        'GroupBox2
        Me.GroupBox2.AutoSize = True
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 896)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(819, 323)
        Me.GroupBox2.TabIndex = 300
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "■業務内容"
        'TableLayoutPanel1
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 703.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox12, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox11, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox10, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox8, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label30, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox13, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox14, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TransTextbox15, 1, 10)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(803, 290)
        Me.TableLayoutPanel1.TabIndex = 0
        'TransTextbox12
        Me.TransTextbox12._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox12._hasMaxHeight = False
        Me.TransTextbox12._MyText = ""
        Me.TransTextbox12._ReadOnly = False
        Me.TransTextbox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox12.Location = New System.Drawing.Point(103, 145)
        Me.TransTextbox12.MaxLength = 32767
        Me.TransTextbox12.Name = "TransTextbox12"
        Me.TransTextbox12.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox12.TabIndex = 250
        Me.TransTextbox12.Tag = "出勤者・夜勤明,varchar"
        Me.TransTextbox12.入力行数 = 1
        Me.TransTextbox12.行数 = 1
        'TransTextbox11
        Me.TransTextbox11._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox11._hasMaxHeight = False
        Me.TransTextbox11._MyText = ""
        Me.TransTextbox11._ReadOnly = False
        Me.TransTextbox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox11.Location = New System.Drawing.Point(103, 115)
        Me.TransTextbox11.MaxLength = 32767
        Me.TransTextbox11.Name = "TransTextbox11"
        Me.TransTextbox11.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox11.TabIndex = 240
        Me.TransTextbox11.Tag = "出勤者・夜勤入,varchar"
        Me.TransTextbox11.入力行数 = 1
        Me.TransTextbox11.行数 = 1
        'TransTextbox10
        Me.TransTextbox10._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox10._hasMaxHeight = False
        Me.TransTextbox10._MyText = ""
        Me.TransTextbox10._ReadOnly = False
        Me.TransTextbox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox10.Location = New System.Drawing.Point(103, 85)
        Me.TransTextbox10.MaxLength = 32767
        Me.TransTextbox10.Name = "TransTextbox10"
        Me.TransTextbox10.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox10.TabIndex = 230
        Me.TransTextbox10.Tag = "出勤者・遅出,varchar"
        Me.TransTextbox10.入力行数 = 1
        Me.TransTextbox10.行数 = 1
        'TransTextbox8
        Me.TransTextbox8._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox8._hasMaxHeight = False
        Me.TransTextbox8._MyText = ""
        Me.TransTextbox8._ReadOnly = False
        Me.TransTextbox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox8.Location = New System.Drawing.Point(103, 55)
        Me.TransTextbox8.MaxLength = 32767
        Me.TransTextbox8.Name = "TransTextbox8"
        Me.TransTextbox8.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox8.TabIndex = 220
        Me.TransTextbox8.Tag = "出勤者・日勤,varchar"
        Me.TransTextbox8.入力行数 = 1
        Me.TransTextbox8.行数 = 1
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(13, 259)
        Me.Label34.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "夜勤帯"
        'TransTextbox1
        Me.TransTextbox1._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox1._hasMaxHeight = False
        Me.TransTextbox1._MyText = ""
        Me.TransTextbox1._ReadOnly = False
        Me.TransTextbox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox1.Location = New System.Drawing.Point(103, 25)
        Me.TransTextbox1.MaxLength = 32767
        Me.TransTextbox1.Name = "TransTextbox1"
        Me.TransTextbox1.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox1.TabIndex = 210
        Me.TransTextbox1.Tag = "出勤者・早出,varchar"
        Me.TransTextbox1.入力行数 = 2
        Me.TransTextbox1.行数 = 1
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(13, 229)
        Me.Label35.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 12)
        Me.Label35.TabIndex = 60
        Me.Label35.Text = "午　後"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(13, 27)
        Me.Label25.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 12)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "早　出"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(13, 199)
        Me.Label39.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 12)
        Me.Label39.TabIndex = 59
        Me.Label39.Text = "午　前"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(13, 57)
        Me.Label27.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 12)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "日　勤"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(13, 87)
        Me.Label28.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 12)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "遅　出"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 5)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "□出勤者"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(13, 117)
        Me.Label29.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 12)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "夜勤入"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(13, 147)
        Me.Label30.Margin = New System.Windows.Forms.Padding(13, 5, 3, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 12)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "夜勤明"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 177)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 12)
        Me.Label33.TabIndex = 58
        Me.Label33.Text = "□一般業務"
        'TransTextbox13
        Me.TransTextbox13._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox13._hasMaxHeight = False
        Me.TransTextbox13._MyText = ""
        Me.TransTextbox13._ReadOnly = False
        Me.TransTextbox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox13.Location = New System.Drawing.Point(103, 197)
        Me.TransTextbox13.MaxLength = 32767
        Me.TransTextbox13.Name = "TransTextbox13"
        Me.TransTextbox13.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox13.TabIndex = 260
        Me.TransTextbox13.Tag = "業務・午前,varchar"
        Me.TransTextbox13.入力行数 = 1
        Me.TransTextbox13.行数 = 1
        'TransTextbox14
        Me.TransTextbox14._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox14._hasMaxHeight = False
        Me.TransTextbox14._MyText = ""
        Me.TransTextbox14._ReadOnly = False
        Me.TransTextbox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox14.Location = New System.Drawing.Point(103, 227)
        Me.TransTextbox14.MaxLength = 32767
        Me.TransTextbox14.Name = "TransTextbox14"
        Me.TransTextbox14.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox14.TabIndex = 270
        Me.TransTextbox14.Tag = "業務・午後,varchar"
        Me.TransTextbox14.入力行数 = 1
        Me.TransTextbox14.行数 = 1
        'TransTextbox15
        Me.TransTextbox15._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox15._hasMaxHeight = False
        Me.TransTextbox15._MyText = ""
        Me.TransTextbox15._ReadOnly = False
        Me.TransTextbox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox15.Location = New System.Drawing.Point(103, 257)
        Me.TransTextbox15.MaxLength = 32767
        Me.TransTextbox15.Name = "TransTextbox15"
        Me.TransTextbox15.Size = New System.Drawing.Size(550, 24)
        Me.TransTextbox15.TabIndex = 280
        Me.TransTextbox15.Tag = "業務・夜勤帯,varchar"
        Me.TransTextbox15.入力行数 = 1
        Me.TransTextbox15.行数 = 1
        'btn新規作成
        Me.btn新規作成.Location = New System.Drawing.Point(738, 47)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(59, 22)
        Me.btn新規作成.TabIndex = 0
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        'Tab事業所日報
        Me.Tab事業所日報.Controls.Add(Me.Tab共通)
        Me.Tab事業所日報.Controls.Add(Me.Tab日勤)
        Me.Tab事業所日報.Controls.Add(Me.Tab夜勤)
        Me.Tab事業所日報.Location = New System.Drawing.Point(18, 123)
        Me.Tab事業所日報.Name = "Tab事業所日報"
        Me.Tab事業所日報.SelectedIndex = 0
        Me.Tab事業所日報.Size = New System.Drawing.Size(964, 520)
        Me.Tab事業所日報.TabIndex = 8
        'Tab共通
        Me.Tab共通.BackColor = System.Drawing.Color.Transparent
        Me.Tab共通.Controls.Add(Me.Pnl事業所日報_共通)
        Me.Tab共通.Location = New System.Drawing.Point(4, 22)
        Me.Tab共通.Name = "Tab共通"
        Me.Tab共通.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab共通.Size = New System.Drawing.Size(956, 494)
        Me.Tab共通.TabIndex = 0
        Me.Tab共通.Text = "共通"
        'Tab日勤
        Me.Tab日勤.BackColor = System.Drawing.Color.Transparent
        Me.Tab日勤.Controls.Add(Me.Pnl事業所日報_日勤)
        Me.Tab日勤.Location = New System.Drawing.Point(4, 22)
        Me.Tab日勤.Name = "Tab日勤"
        Me.Tab日勤.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab日勤.Size = New System.Drawing.Size(956, 494)
        Me.Tab日勤.TabIndex = 1
        Me.Tab日勤.Text = "日勤"
        'Pnl事業所日報_日勤
        Me.Pnl事業所日報_日勤.AutoScroll = True
        Me.Pnl事業所日報_日勤.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl事業所日報_日勤.Controls.Add(Me.Tblレイアウト定義_日勤)
        Me.Pnl事業所日報_日勤.Location = New System.Drawing.Point(3, 3)
        Me.Pnl事業所日報_日勤.Name = "Pnl事業所日報_日勤"
        Me.Pnl事業所日報_日勤.Size = New System.Drawing.Size(950, 500)
        Me.Pnl事業所日報_日勤.TabIndex = 0
        'Tblレイアウト定義_日勤
        Me.Tblレイアウト定義_日勤.AutoSize = True
        Me.Tblレイアウト定義_日勤.ColumnCount = 1
        Me.Tblレイアウト定義_日勤.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tblレイアウト定義_日勤.Controls.Add(Me.GroupBox6, 0, 0)
        Me.Tblレイアウト定義_日勤.Controls.Add(Me.GroupBox12, 0, 1)
        Me.Tblレイアウト定義_日勤.Controls.Add(Me.GroupBox9, 0, 3)
        Me.Tblレイアウト定義_日勤.Controls.Add(Me.GroupBox8, 0, 2)
        Me.Tblレイアウト定義_日勤.Location = New System.Drawing.Point(3, 3)
        Me.Tblレイアウト定義_日勤.Name = "Tblレイアウト定義_日勤"
        Me.Tblレイアウト定義_日勤.RowCount = 4
        Me.Tblレイアウト定義_日勤.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_日勤.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_日勤.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_日勤.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_日勤.Size = New System.Drawing.Size(867, 464)
        Me.Tblレイアウト定義_日勤.TabIndex = 0
        'GroupBox6
        Me.GroupBox6.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.TransTextbox2)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "■介護特記事項"
        'TransTextbox2
        Me.TransTextbox2._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox2._hasMaxHeight = False
        Me.TransTextbox2._MyText = ""
        Me.TransTextbox2._ReadOnly = False
        Me.TransTextbox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox2.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox2.MaxLength = 32767
        Me.TransTextbox2.Name = "TransTextbox2"
        Me.TransTextbox2.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox2.TabIndex = 10
        Me.TransTextbox2.Tag = "特記事項・介護・日勤,varchar"
        Me.TransTextbox2.グループ最大行数 = 6
        Me.TransTextbox2.入力行数 = 2
        Me.TransTextbox2.行数 = 3
        'GroupBox12
        Me.GroupBox12.AutoSize = True
        Me.GroupBox12.Controls.Add(Me.TransTextbox9)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 119)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "■看護特記事項"
        'TransTextbox9
        Me.TransTextbox9._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox9._hasMaxHeight = False
        Me.TransTextbox9._MyText = ""
        Me.TransTextbox9._ReadOnly = False
        Me.TransTextbox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox9.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox9.MaxLength = 32767
        Me.TransTextbox9.Name = "TransTextbox9"
        Me.TransTextbox9.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox9.TabIndex = 20
        Me.TransTextbox9.Tag = "特記事項・看護・日勤,varchar"
        Me.TransTextbox9.グループ最大行数 = 6
        Me.TransTextbox9.入力行数 = 2
        Me.TransTextbox9.行数 = 3
        'GroupBox9
        Me.GroupBox9.AutoSize = True
        Me.GroupBox9.Controls.Add(Me.TransTextbox5)
        Me.GroupBox9.Location = New System.Drawing.Point(3, 351)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "■備考"
        'TransTextbox5
        Me.TransTextbox5._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox5._hasMaxHeight = False
        Me.TransTextbox5._MyText = ""
        Me.TransTextbox5._ReadOnly = False
        Me.TransTextbox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox5.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox5.MaxLength = 32767
        Me.TransTextbox5.Name = "TransTextbox5"
        Me.TransTextbox5.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox5.TabIndex = 40
        Me.TransTextbox5.Tag = "備考・日勤,varchar"
        Me.TransTextbox5.グループ最大行数 = 6
        Me.TransTextbox5.入力行数 = 2
        Me.TransTextbox5.行数 = 3
        'GroupBox8
        Me.GroupBox8.AutoSize = True
        Me.GroupBox8.Controls.Add(Me.TransTextbox4)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 235)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = ""
        Me.GroupBox8.Text = "■物品購入"
        'TransTextbox4
        Me.TransTextbox4._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox4._hasMaxHeight = False
        Me.TransTextbox4._MyText = ""
        Me.TransTextbox4._ReadOnly = False
        Me.TransTextbox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox4.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox4.MaxLength = 32767
        Me.TransTextbox4.Name = "TransTextbox4"
        Me.TransTextbox4.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox4.TabIndex = 30
        Me.TransTextbox4.Tag = "物品購入,varchar"
        Me.TransTextbox4.グループ最大行数 = 6
        Me.TransTextbox4.入力行数 = 2
        Me.TransTextbox4.行数 = 3
        'Tab夜勤
        Me.Tab夜勤.BackColor = System.Drawing.Color.Transparent
        Me.Tab夜勤.Controls.Add(Me.Pnl事業所日報_夜勤)
        Me.Tab夜勤.Location = New System.Drawing.Point(4, 22)
        Me.Tab夜勤.Name = "Tab夜勤"
        Me.Tab夜勤.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab夜勤.Size = New System.Drawing.Size(956, 494)
        Me.Tab夜勤.TabIndex = 2
        Me.Tab夜勤.Text = "夜勤"
        'Pnl事業所日報_夜勤
        Me.Pnl事業所日報_夜勤.AutoScroll = True
        Me.Pnl事業所日報_夜勤.BackColor = System.Drawing.Color.Transparent
        Me.Pnl事業所日報_夜勤.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl事業所日報_夜勤.Controls.Add(Me.Tblレイアウト定義_夜勤)
        Me.Pnl事業所日報_夜勤.Location = New System.Drawing.Point(3, 3)
        Me.Pnl事業所日報_夜勤.Name = "Pnl事業所日報_夜勤"
        Me.Pnl事業所日報_夜勤.Size = New System.Drawing.Size(950, 500)
        Me.Pnl事業所日報_夜勤.TabIndex = 0
        'Tblレイアウト定義_夜勤
        Me.Tblレイアウト定義_夜勤.AutoSize = True
        Me.Tblレイアウト定義_夜勤.ColumnCount = 1
        Me.Tblレイアウト定義_夜勤.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Tblレイアウト定義_夜勤.Controls.Add(Me.GroupBox4, 0, 0)
        Me.Tblレイアウト定義_夜勤.Controls.Add(Me.GroupBox10, 0, 1)
        Me.Tblレイアウト定義_夜勤.Controls.Add(Me.GroupBox7, 0, 2)
        Me.Tblレイアウト定義_夜勤.Location = New System.Drawing.Point(3, 3)
        Me.Tblレイアウト定義_夜勤.Name = "Tblレイアウト定義_夜勤"
        Me.Tblレイアウト定義_夜勤.RowCount = 3
        Me.Tblレイアウト定義_夜勤.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_夜勤.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_夜勤.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tblレイアウト定義_夜勤.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tblレイアウト定義_夜勤.Size = New System.Drawing.Size(867, 348)
        Me.Tblレイアウト定義_夜勤.TabIndex = 0
        'GroupBox4
        Me.GroupBox4.AutoSize = True
        Me.GroupBox4.Controls.Add(Me.TransTextbox6)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "■夜勤帯引き継ぎ事項"
        'TransTextbox6
        Me.TransTextbox6._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox6._hasMaxHeight = False
        Me.TransTextbox6._MyText = ""
        Me.TransTextbox6._ReadOnly = False
        Me.TransTextbox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox6.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox6.MaxLength = 32767
        Me.TransTextbox6.Name = "TransTextbox6"
        Me.TransTextbox6.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox6.TabIndex = 10
        Me.TransTextbox6.Tag = "夜勤帯・引き継ぎ事項,varchar"
        Me.TransTextbox6.グループ最大行数 = 6
        Me.TransTextbox6.入力行数 = 2
        Me.TransTextbox6.行数 = 3
        'GroupBox10
        Me.GroupBox10.AutoSize = True
        Me.GroupBox10.Controls.Add(Me.TransTextbox7)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 119)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox10.TabIndex = 56
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "■健康状態・巡視状況"
        'TransTextbox7
        Me.TransTextbox7._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox7._hasMaxHeight = False
        Me.TransTextbox7._MyText = ""
        Me.TransTextbox7._ReadOnly = False
        Me.TransTextbox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox7.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox7.MaxLength = 32767
        Me.TransTextbox7.Name = "TransTextbox7"
        Me.TransTextbox7.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox7.TabIndex = 20
        Me.TransTextbox7.Tag = "健康状態・巡視状況,varchar"
        Me.TransTextbox7.グループ最大行数 = 6
        Me.TransTextbox7.入力行数 = 2
        Me.TransTextbox7.行数 = 3
        'GroupBox7
        Me.GroupBox7.AutoSize = True
        Me.GroupBox7.Controls.Add(Me.TransTextbox3)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 235)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(626, 110)
        Me.GroupBox7.TabIndex = 57
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "■備考"
        'TransTextbox3
        Me.TransTextbox3._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox3._hasMaxHeight = False
        Me.TransTextbox3._MyText = ""
        Me.TransTextbox3._ReadOnly = False
        Me.TransTextbox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransTextbox3.Location = New System.Drawing.Point(13, 20)
        Me.TransTextbox3.MaxLength = 32767
        Me.TransTextbox3.Name = "TransTextbox3"
        Me.TransTextbox3.Size = New System.Drawing.Size(607, 72)
        Me.TransTextbox3.TabIndex = 30
        Me.TransTextbox3.Tag = "備考・夜勤,varchar"
        Me.TransTextbox3.グループ最大行数 = 6
        Me.TransTextbox3.入力行数 = 2
        Me.TransTextbox3.行数 = 3
        'Tabその他
        Me.Tabその他.BackColor = System.Drawing.Color.Transparent
        Me.Tabその他.Controls.Add(Me.Pnl事業所日報_その他)
        Me.Tabその他.Location = New System.Drawing.Point(4, 22)
        Me.Tabその他.Name = "Tabその他"
        Me.Tabその他.Padding = New System.Windows.Forms.Padding(3)
        Me.Tabその他.Size = New System.Drawing.Size(956, 508)
        Me.Tabその他.TabIndex = 3
        Me.Tabその他.Text = "その他"
        'Pnl事業所日報_その他
        Me.Pnl事業所日報_その他.AutoScroll = True
        Me.Pnl事業所日報_その他.BackColor = System.Drawing.Color.Transparent
        Me.Pnl事業所日報_その他.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl事業所日報_その他.Location = New System.Drawing.Point(3, 3)
        Me.Pnl事業所日報_その他.Name = "Pnl事業所日報_その他"
        Me.Pnl事業所日報_その他.Size = New System.Drawing.Size(950, 500)
        Me.Pnl事業所日報_その他.TabIndex = 2
        Me.Pnl事業所日報_その他.Visible = False
        'Btn再取得
        Me.Btn再取得.Location = New System.Drawing.Point(921, 47)
        Me.Btn再取得.Name = "Btn再取得"
        Me.Btn再取得.Size = New System.Drawing.Size(59, 22)
        Me.Btn再取得.TabIndex = 4
        Me.Btn再取得.Tag = ""
        Me.Btn再取得.Text = "再取得"
        Me.Btn再取得.UseVisualStyleBackColor = True
        'Btn設定
        Me.Btn設定.Location = New System.Drawing.Point(921, 99)
        Me.Btn設定.Name = "Btn設定"
        Me.Btn設定.Size = New System.Drawing.Size(59, 22)
        Me.Btn設定.TabIndex = 7
        Me.Btn設定.Tag = ""
        Me.Btn設定.Text = "設定"
        Me.Btn設定.UseVisualStyleBackColor = True
        'Btn発行
        Me.Btn発行.Location = New System.Drawing.Point(860, 99)
        Me.Btn発行.Name = "Btn発行"
        Me.Btn発行.Size = New System.Drawing.Size(59, 22)
        Me.Btn発行.TabIndex = 6
        Me.Btn発行.Tag = ""
        Me.Btn発行.Text = "発行"
        Me.Btn発行.UseVisualStyleBackColor = True
        'Lbl発行済み
        Me.Lbl発行済み.AutoSize = True
        Me.Lbl発行済み.BackColor = System.Drawing.Color.Red
        Me.Lbl発行済み.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl発行済み.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl発行済み.ForeColor = System.Drawing.Color.White
        Me.Lbl発行済み.Location = New System.Drawing.Point(783, 100)
        Me.Lbl発行済み.Margin = New System.Windows.Forms.Padding(3)
        Me.Lbl発行済み.Name = "Lbl発行済み"
        Me.Lbl発行済み.Padding = New System.Windows.Forms.Padding(3)
        Me.Lbl発行済み.Size = New System.Drawing.Size(75, 21)
        Me.Lbl発行済み.TabIndex = 365
        Me.Lbl発行済み.Text = "発行済み"
        Me.Lbl発行済み.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'My日常業務_報告連絡PageButton1
        Me.My日常業務_報告連絡PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.My日常業務_報告連絡PageButton1.Location = New System.Drawing.Point(431, 50)
        Me.My日常業務_報告連絡PageButton1.Name = "My日常業務_報告連絡PageButton1"
        Me.My日常業務_報告連絡PageButton1.Size = New System.Drawing.Size(261, 37)
        Me.My日常業務_報告連絡PageButton1.TabIndex = 362
        'Date対象年月日
        Me.Date対象年月日._MyIsReadOnly = False
        Me.Date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date対象年月日._MyIsボタン表示 = True
        Me.Date対象年月日._My日付 = New Date(CType(0, Long))
        Me.Date対象年月日.BackColor = System.Drawing.Color.White
        Me.Date対象年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date対象年月日.Location = New System.Drawing.Point(791, 78)
        Me.Date対象年月日.Name = "Date対象年月日"
        Me.Date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.Date対象年月日.TabIndex = 5
        Me.Date対象年月日.Tag = ""
        'Pnl表示文言
        Me.Pnl表示文言.Controls.Add(Me.Lbl注意文言２)
        Me.Pnl表示文言.Controls.Add(Me.Label注意文言1)
        Me.Pnl表示文言.Location = New System.Drawing.Point(347, 100)
        Me.Pnl表示文言.Name = "Pnl表示文言"
        Me.Pnl表示文言.Size = New System.Drawing.Size(436, 42)
        Me.Pnl表示文言.TabIndex = 366
        'Lbl注意文言２
        Me.Lbl注意文言２.AutoSize = True
        Me.Lbl注意文言２.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl注意文言２.Location = New System.Drawing.Point(3, 25)
        Me.Lbl注意文言２.Name = "Lbl注意文言２"
        Me.Lbl注意文言２.Size = New System.Drawing.Size(428, 12)
        Me.Lbl注意文言２.TabIndex = 1
        Me.Lbl注意文言２.Text = "体験利用で作成した日報は正式版に引き継ぐことができません。あらかじめご了承ください。"
        'Label注意文言1
        Me.Label注意文言1.AutoSize = True
        Me.Label注意文言1.ForeColor = System.Drawing.Color.DimGray
        Me.Label注意文言1.Location = New System.Drawing.Point(3, 5)
        Me.Label注意文言1.Name = "Label注意文言1"
        Me.Label注意文言1.Size = New System.Drawing.Size(408, 12)
        Me.Label注意文言1.TabIndex = 0
        Me.Label注意文言1.Text = "本機能は体験版となります。正式リリースの際、画面仕様が変更になることがあります。"
        'f施設利用管理_事業所日報
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Pnl表示文言)
        Me.Controls.Add(Me.Lbl発行済み)
        Me.Controls.Add(Me.Btn発行)
        Me.Controls.Add(Me.Btn設定)
        Me.Controls.Add(Me.Btn再取得)
        Me.Controls.Add(Me.Tab事業所日報)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.My日常業務_報告連絡PageButton1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl年月_元号)
        Me.Controls.Add(Me.lbl年月_日)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lbl年月_月)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lbl年月_曜日)
        Me.Controls.Add(Me.lbl年月_年)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.Date対象年月日)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設利用管理_事業所日報"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl事業所日報_共通.ResumeLayout(False)
        Me.Pnl事業所日報_共通.PerformLayout()
        Me.Tblレイアウト定義_共通.ResumeLayout(False)
        Me.Tblレイアウト定義_共通.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pnl利用者の動きタイトル.ResumeLayout(False)
        Me.Pnl利用者の動きタイトル.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Tab事業所日報.ResumeLayout(False)
        Me.Tab共通.ResumeLayout(False)
        Me.Tab日勤.ResumeLayout(False)
        Me.Pnl事業所日報_日勤.ResumeLayout(False)
        Me.Pnl事業所日報_日勤.PerformLayout()
        Me.Tblレイアウト定義_日勤.ResumeLayout(False)
        Me.Tblレイアウト定義_日勤.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Tab夜勤.ResumeLayout(False)
        Me.Pnl事業所日報_夜勤.ResumeLayout(False)
        Me.Pnl事業所日報_夜勤.PerformLayout()
        Me.Tblレイアウト定義_夜勤.ResumeLayout(False)
        Me.Tblレイアウト定義_夜勤.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Tabその他.ResumeLayout(False)
        Me.Pnl表示文言.ResumeLayout(False)
        Me.Pnl表示文言.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
