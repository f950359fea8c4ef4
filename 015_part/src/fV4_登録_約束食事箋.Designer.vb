<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_登録_約束食事箋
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_登録_約束食事箋))
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.My登録情報_その他情報PageButton1 = New 施設版.My登録情報_その他情報PageButton()
        Me.zBase約束食事箋 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.ComboBox151 = New System.Windows.Forms.ComboBox()
        Me.GroupBox96 = New System.Windows.Forms.GroupBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.GroupBox76 = New System.Windows.Forms.GroupBox()
        Me.MyComboButton3 = New 施設版.MyComboButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyComboButton2 = New 施設版.MyComboButton()
        Me.MyComboButton1 = New 施設版.MyComboButton()
        Me.cmbBtn主食 = New 施設版.MyComboButton()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.grp指示内容 = New System.Windows.Forms.GroupBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox95 = New System.Windows.Forms.GroupBox()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.hist約束食事箋名称 = New 施設版.MyHistoryCombo()
        Me.GroupBox94 = New System.Windows.Forms.GroupBox()
        Me.hist算定法的根拠種別 = New 施設版.MyHistoryCombo()
        Me.radio算定しない = New System.Windows.Forms.RadioButton()
        Me.radio算定する = New System.Windows.Forms.RadioButton()
        Me.lbl約束食事箋_件数 = New System.Windows.Forms.Label()
        Me.lst約束食事箋 = New 施設版.MyGradSelectList()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase約束食事箋.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox96.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        Me.grp指示内容.SuspendLayout()
        Me.GroupBox95.SuspendLayout()
        Me.GroupBox94.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(645, 131)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 0
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(805, 131)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 22)
        Me.Button3.TabIndex = 2
        Me.Button3.Tag = "削除"
        Me.Button3.Text = "削除"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(725, 131)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 1
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_8_登録
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1018, 669)
        Me.PictureBox1.TabIndex = 204
        Me.PictureBox1.TabStop = False
        '
        'My登録情報_その他情報PageButton1
        '
        Me.My登録情報_その他情報PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My登録情報_その他情報PageButton1.Location = New System.Drawing.Point(35, 48)
        Me.My登録情報_その他情報PageButton1.Name = "My登録情報_その他情報PageButton1"
        Me.My登録情報_その他情報PageButton1.Size = New System.Drawing.Size(941, 42)
        Me.My登録情報_その他情報PageButton1.TabIndex = 208
        '
        'zBase約束食事箋
        '
        Me.zBase約束食事箋.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase約束食事箋.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase約束食事箋.Controls.Add(Me.TextBox1)
        Me.zBase約束食事箋.Controls.Add(Me.GroupBox46)
        Me.zBase約束食事箋.Controls.Add(Me.GroupBox96)
        Me.zBase約束食事箋.Controls.Add(Me.GroupBox76)
        Me.zBase約束食事箋.Controls.Add(Me.grp指示内容)
        Me.zBase約束食事箋.Controls.Add(Me.CheckBox8)
        Me.zBase約束食事箋.Controls.Add(Me.GroupBox95)
        Me.zBase約束食事箋.Controls.Add(Me.GroupBox94)
        Me.zBase約束食事箋.Location = New System.Drawing.Point(35, 317)
        Me.zBase約束食事箋.Name = "zBase約束食事箋"
        Me.zBase約束食事箋.Size = New System.Drawing.Size(893, 324)
        Me.zBase約束食事箋.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(574, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(285, 19)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Tag = "無効理由,varchar,100"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.Label320)
        Me.GroupBox46.Controls.Add(Me.ComboBox151)
        Me.GroupBox46.Location = New System.Drawing.Point(21, 70)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(155, 48)
        Me.GroupBox46.TabIndex = 4
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "摂食方法"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(25, 20)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(53, 12)
        Me.Label320.TabIndex = 240
        Me.Label320.Text = "経口摂取"
        '
        'ComboBox151
        '
        Me.ComboBox151.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox151.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox151.FormattingEnabled = True
        Me.ComboBox151.Location = New System.Drawing.Point(18, 16)
        Me.ComboBox151.Name = "ComboBox151"
        Me.ComboBox151.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox151.TabIndex = 239
        Me.ComboBox151.Tag = "摂食方法,varchar,20"
        '
        'GroupBox96
        '
        Me.GroupBox96.Controls.Add(Me.TextBox15)
        Me.GroupBox96.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox96.Location = New System.Drawing.Point(327, 16)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Size = New System.Drawing.Size(113, 48)
        Me.GroupBox96.TabIndex = 1
        Me.GroupBox96.TabStop = False
        Me.GroupBox96.Text = "表示短縮名"
        '
        'TextBox15
        '
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox15.Location = New System.Drawing.Point(13, 19)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(82, 19)
        Me.TextBox15.TabIndex = 0
        Me.TextBox15.Tag = "短縮名称_約束食事箋,varchar,12"
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.MyComboButton3)
        Me.GroupBox76.Controls.Add(Me.Label1)
        Me.GroupBox76.Controls.Add(Me.MyComboButton2)
        Me.GroupBox76.Controls.Add(Me.MyComboButton1)
        Me.GroupBox76.Controls.Add(Me.cmbBtn主食)
        Me.GroupBox76.Controls.Add(Me.Label325)
        Me.GroupBox76.Controls.Add(Me.Label323)
        Me.GroupBox76.Controls.Add(Me.Label321)
        Me.GroupBox76.Location = New System.Drawing.Point(19, 180)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Size = New System.Drawing.Size(558, 46)
        Me.GroupBox76.TabIndex = 6
        Me.GroupBox76.TabStop = False
        Me.GroupBox76.Text = "完食時値"
        '
        'MyComboButton3
        '
        Me.MyComboButton3._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton3._MyIs非選択状態なし = False
        Me.MyComboButton3._MyTag = ""
        Me.MyComboButton3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton3._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton3._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton3._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton3._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton3._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton3._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton3._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton3._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton3._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton3._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton3._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton3._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton3._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton3._My非選択時_文字列 = ""
        Me.MyComboButton3._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton3.Is直接値入力あり = True
        Me.MyComboButton3.Items = Nothing
        Me.MyComboButton3.Location = New System.Drawing.Point(491, 21)
        Me.MyComboButton3.Name = "MyComboButton3"
        Me.MyComboButton3.SelectedIndex = -1
        Me.MyComboButton3.SelectedItem = Nothing
        Me.MyComboButton3.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton3.TabIndex = 3
        Me.MyComboButton3.Tag = "完食_お茶類初期値,int"
        Me.MyComboButton3.直接値入力_単位 = " ml"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(447, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 12)
        Me.Label1.TabIndex = 247
        Me.Label1.Text = "お茶類："
        '
        'MyComboButton2
        '
        Me.MyComboButton2._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton2._MyIs非選択状態なし = False
        Me.MyComboButton2._MyTag = ""
        Me.MyComboButton2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton2._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton2._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton2._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton2._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton2._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton2._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton2._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton2._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton2._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton2._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton2._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton2._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton2._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton2._My非選択時_文字列 = ""
        Me.MyComboButton2._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton2.Is直接値入力あり = True
        Me.MyComboButton2.Items = Nothing
        Me.MyComboButton2.Location = New System.Drawing.Point(374, 21)
        Me.MyComboButton2.Name = "MyComboButton2"
        Me.MyComboButton2.SelectedIndex = -1
        Me.MyComboButton2.SelectedItem = Nothing
        Me.MyComboButton2.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton2.TabIndex = 2
        Me.MyComboButton2.Tag = "完食_汁物初期値,int"
        Me.MyComboButton2.直接値入力_単位 = " ml"
        '
        'MyComboButton1
        '
        Me.MyComboButton1._MyIsクリックのトグル条件に非選択状態あり = False
        Me.MyComboButton1._MyIs非選択状態なし = False
        Me.MyComboButton1._MyTag = ""
        Me.MyComboButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyComboButton1._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton1._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MyComboButton1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MyComboButton1._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.MyComboButton1._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.MyComboButton1._My選択時_文字色 = System.Drawing.Color.White
        Me.MyComboButton1._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton1._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton1._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyComboButton1._My非選択_文字色 = System.Drawing.Color.Black
        Me.MyComboButton1._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyComboButton1._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyComboButton1._My非選択_表面色 = System.Drawing.Color.White
        Me.MyComboButton1._My非選択時_文字列 = ""
        Me.MyComboButton1._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.MyComboButton1.Is直接値入力あり = False
        Me.MyComboButton1.Items = Nothing
        Me.MyComboButton1.Location = New System.Drawing.Point(236, 21)
        Me.MyComboButton1.Name = "MyComboButton1"
        Me.MyComboButton1.SelectedIndex = -1
        Me.MyComboButton1.SelectedItem = Nothing
        Me.MyComboButton1.Size = New System.Drawing.Size(47, 16)
        Me.MyComboButton1.TabIndex = 1
        Me.MyComboButton1.Tag = "完食_副食初期値,int"
        Me.MyComboButton1.直接値入力_単位 = Nothing
        '
        'cmbBtn主食
        '
        Me.cmbBtn主食._MyIsクリックのトグル条件に非選択状態あり = False
        Me.cmbBtn主食._MyIs非選択状態なし = False
        Me.cmbBtn主食._MyTag = ""
        Me.cmbBtn主食._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.cmbBtn主食._Myフォーカス_明影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbBtn主食._Myフォーカス_暗影色 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbBtn主食._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.cmbBtn主食._My指定の文字列で文字色を変更するSelectedIndex = 9999
        Me.cmbBtn主食._My指定の文字列で文字色を変更する文字色 = System.Drawing.Color.Empty
        Me.cmbBtn主食._My選択時_文字色 = System.Drawing.Color.White
        Me.cmbBtn主食._My選択時_明影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.cmbBtn主食._My選択時_暗影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cmbBtn主食._My選択時_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBtn主食._My非選択_文字色 = System.Drawing.Color.Black
        Me.cmbBtn主食._My非選択_明影色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cmbBtn主食._My非選択_暗影色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.cmbBtn主食._My非選択_表面色 = System.Drawing.Color.White
        Me.cmbBtn主食._My非選択時_文字列 = ""
        Me.cmbBtn主食._My非選択状態から始めてクリックされたときのデフォルト値 = Nothing
        Me.cmbBtn主食.Is直接値入力あり = False
        Me.cmbBtn主食.Items = Nothing
        Me.cmbBtn主食.Location = New System.Drawing.Point(82, 21)
        Me.cmbBtn主食.Name = "cmbBtn主食"
        Me.cmbBtn主食.SelectedIndex = -1
        Me.cmbBtn主食.SelectedItem = Nothing
        Me.cmbBtn主食.Size = New System.Drawing.Size(47, 16)
        Me.cmbBtn主食.TabIndex = 0
        Me.cmbBtn主食.Tag = "完食_主食初期値,int"
        Me.cmbBtn主食.直接値入力_単位 = Nothing
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(305, 23)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(71, 12)
        Me.Label325.TabIndex = 243
        Me.Label325.Text = "汁物初期値："
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(166, 23)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(71, 12)
        Me.Label323.TabIndex = 242
        Me.Label323.Text = "副食初期値："
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(10, 23)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(71, 12)
        Me.Label321.TabIndex = 241
        Me.Label321.Text = "主食初期値："
        '
        'grp指示内容
        '
        Me.grp指示内容.Controls.Add(Me.TextBox14)
        Me.grp指示内容.Location = New System.Drawing.Point(20, 235)
        Me.grp指示内容.Name = "grp指示内容"
        Me.grp指示内容.Size = New System.Drawing.Size(330, 74)
        Me.grp指示内容.TabIndex = 7
        Me.grp指示内容.TabStop = False
        Me.grp指示内容.Text = "指示内容"
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox14.Location = New System.Drawing.Point(10, 18)
        Me.TextBox14.MaxLength = 300
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(308, 46)
        Me.TextBox14.TabIndex = 0
        Me.TextBox14.Tag = "指示内容,varchar,1000,L3"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(520, 31)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox8.TabIndex = 2
        Me.CheckBox8.Tag = "有効フラグ,varchar,1,反"
        Me.CheckBox8.Text = "無効"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox95
        '
        Me.GroupBox95.Controls.Add(Me.Label299)
        Me.GroupBox95.Controls.Add(Me.hist約束食事箋名称)
        Me.GroupBox95.Location = New System.Drawing.Point(20, 16)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Size = New System.Drawing.Size(296, 48)
        Me.GroupBox95.TabIndex = 0
        Me.GroupBox95.TabStop = False
        Me.GroupBox95.Text = "約束食事箋名称"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label299.Location = New System.Drawing.Point(20, 22)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(245, 12)
        Me.Label299.TabIndex = 238
        Me.Label299.Text = "約束食事箋名称１２３４５６７８９０１２３"
        '
        'hist約束食事箋名称
        '
        Me.hist約束食事箋名称._MyMax漢字文字数 = 20
        Me.hist約束食事箋名称._Myかな漢字モード = True
        Me.hist約束食事箋名称._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist約束食事箋名称._Myツールチップ = Nothing
        Me.hist約束食事箋名称._Myデータ取得または設定 = ""
        Me.hist約束食事箋名称._Myヒストリ項目名 = "約束食事箋_名称"
        Me.hist約束食事箋名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist約束食事箋名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist約束食事箋名称.Location = New System.Drawing.Point(17, 18)
        Me.hist約束食事箋名称.Name = "hist約束食事箋名称"
        Me.hist約束食事箋名称.Size = New System.Drawing.Size(267, 20)
        Me.hist約束食事箋名称.TabIndex = 0
        Me.hist約束食事箋名称.Tag = "約束食事箋名称,varchar,40"
        '
        'GroupBox94
        '
        Me.GroupBox94.Controls.Add(Me.hist算定法的根拠種別)
        Me.GroupBox94.Controls.Add(Me.radio算定しない)
        Me.GroupBox94.Controls.Add(Me.radio算定する)
        Me.GroupBox94.Location = New System.Drawing.Point(19, 126)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Size = New System.Drawing.Size(457, 42)
        Me.GroupBox94.TabIndex = 5
        Me.GroupBox94.TabStop = False
        Me.GroupBox94.Text = "療養食加算の算定"
        '
        'hist算定法的根拠種別
        '
        Me.hist算定法的根拠種別._MyMax漢字文字数 = 20
        Me.hist算定法的根拠種別._Myかな漢字モード = True
        Me.hist算定法的根拠種別._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist算定法的根拠種別._Myツールチップ = Nothing
        Me.hist算定法的根拠種別._Myデータ取得または設定 = ""
        Me.hist算定法的根拠種別._Myヒストリ項目名 = "約束食事箋_療養食算定根拠"
        Me.hist算定法的根拠種別.BackColor = System.Drawing.Color.White
        Me.hist算定法的根拠種別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist算定法的根拠種別.Location = New System.Drawing.Point(174, 13)
        Me.hist算定法的根拠種別.Name = "hist算定法的根拠種別"
        Me.hist算定法的根拠種別.Size = New System.Drawing.Size(267, 20)
        Me.hist算定法的根拠種別.TabIndex = 2
        Me.hist算定法的根拠種別.Tag = "算定法的根拠種別,varchar,100"
        '
        'radio算定しない
        '
        Me.radio算定しない.AutoSize = True
        Me.radio算定しない.Location = New System.Drawing.Point(16, 17)
        Me.radio算定しない.Name = "radio算定しない"
        Me.radio算定しない.Size = New System.Drawing.Size(76, 16)
        Me.radio算定しない.TabIndex = 0
        Me.radio算定しない.TabStop = True
        Me.radio算定しない.Tag = "療養食算定有無,varchar,20,1.算定しない"
        Me.radio算定しない.Text = "算定しない"
        Me.radio算定しない.UseVisualStyleBackColor = True
        '
        'radio算定する
        '
        Me.radio算定する.AutoSize = True
        Me.radio算定する.Location = New System.Drawing.Point(105, 17)
        Me.radio算定する.Name = "radio算定する"
        Me.radio算定する.Size = New System.Drawing.Size(66, 16)
        Me.radio算定する.TabIndex = 1
        Me.radio算定する.TabStop = True
        Me.radio算定する.Tag = "療養食算定有無,varchar,20,2.算定する"
        Me.radio算定する.Text = "算定する"
        Me.radio算定する.UseVisualStyleBackColor = True
        '
        'lbl約束食事箋_件数
        '
        Me.lbl約束食事箋_件数.Location = New System.Drawing.Point(621, 110)
        Me.lbl約束食事箋_件数.Name = "lbl約束食事箋_件数"
        Me.lbl約束食事箋_件数.Size = New System.Drawing.Size(207, 14)
        Me.lbl約束食事箋_件数.TabIndex = 246
        Me.lbl約束食事箋_件数.Text = "全 XX 件"
        Me.lbl約束食事箋_件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lst約束食事箋
        '
        Me.lst約束食事箋._Isスクロールバー非表示 = False
        Me.lst約束食事箋._Isマウスオーバー時の強制フォーカス禁止 = False
        Me.lst約束食事箋._MyIs有効_ホイール = False
        Me.lst約束食事箋._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst約束食事箋._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst約束食事箋._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst約束食事箋._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst約束食事箋._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst約束食事箋._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst約束食事箋._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst約束食事箋._My無効_表面色 = System.Drawing.Color.White
        Me.lst約束食事箋._My行の高さ = 17
        Me.lst約束食事箋._My行表示_無変化 = False
        Me.lst約束食事箋._My行間 = 0
        Me.lst約束食事箋._My行頭Index = -1
        Me.lst約束食事箋._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst約束食事箋._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst約束食事箋._My通常_文字色 = System.Drawing.Color.Black
        Me.lst約束食事箋._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst約束食事箋._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst約束食事箋._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst約束食事箋._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst約束食事箋._My選択中_文字色 = System.Drawing.Color.White
        Me.lst約束食事箋._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst約束食事箋.ListIndex = -1
        Me.lst約束食事箋.ListIndexWithNoEvent = -1
        Me.lst約束食事箋.Location = New System.Drawing.Point(21, 21)
        Me.lst約束食事箋.Name = "lst約束食事箋"
        Me.lst約束食事箋.Size = New System.Drawing.Size(821, 85)
        Me.lst約束食事箋.TabIndex = 40
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(20, 1)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(821, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label319)
        Me.Panel3.Controls.Add(Me.Label318)
        Me.Panel3.Controls.Add(Me.Label315)
        Me.Panel3.Controls.Add(Me.Label301)
        Me.Panel3.Controls.Add(Me.Label300)
        Me.Panel3.Controls.Add(Me.Label298)
        Me.Panel3.Controls.Add(Me.Label297)
        Me.Panel3.Controls.Add(Me.Label295)
        Me.Panel3.Controls.Add(Me.Label235)
        Me.Panel3.Controls.Add(Me.Label233)
        Me.Panel3.Controls.Add(Me.Label117)
        Me.Panel3.Controls.Add(Me.Label116)
        Me.Panel3.Controls.Add(Me.Label234)
        Me.Panel3.Controls.Add(Me.Label76)
        Me.Panel3.Controls.Add(Me.Label115)
        Me.Panel3.Controls.Add(Me.lst約束食事箋)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Controls.Add(Me.lbl約束食事箋_件数)
        Me.Panel3.Location = New System.Drawing.Point(35, 171)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(861, 131)
        Me.Panel3.TabIndex = 374
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label319.Location = New System.Drawing.Point(290, 56)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(53, 12)
        Me.Label319.TabIndex = 261
        Me.Label319.Text = "経口摂取"
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label318.Location = New System.Drawing.Point(290, 39)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(65, 12)
        Me.Label318.TabIndex = 260
        Me.Label318.Text = "経腸栄養他"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label315.Location = New System.Drawing.Point(290, 22)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(53, 12)
        Me.Label315.TabIndex = 259
        Me.Label315.Text = "経口摂取"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label301.Location = New System.Drawing.Point(290, 3)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(53, 12)
        Me.Label301.TabIndex = 258
        Me.Label301.Text = "摂食方法"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label300.Location = New System.Drawing.Point(444, 56)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(29, 12)
        Me.Label300.TabIndex = 257
        Me.Label300.Text = "----"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label298.Location = New System.Drawing.Point(27, 56)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(119, 12)
        Me.Label298.TabIndex = 256
        Me.Label298.Text = "約束食事箋名称 No.3"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label297.Location = New System.Drawing.Point(27, 39)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(119, 12)
        Me.Label297.TabIndex = 255
        Me.Label297.Text = "約束食事箋名称 No.2"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label295.Location = New System.Drawing.Point(444, 39)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(29, 12)
        Me.Label295.TabIndex = 254
        Me.Label295.Text = "あり"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label235.Location = New System.Drawing.Point(529, 22)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(107, 12)
        Me.Label235.TabIndex = 253
        Me.Label235.Text = "療養食の根拠 No.1"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label233.Location = New System.Drawing.Point(529, 39)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(107, 12)
        Me.Label233.TabIndex = 252
        Me.Label233.Text = "療養食の根拠 No.2"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(444, 22)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(29, 12)
        Me.Label117.TabIndex = 251
        Me.Label117.Text = "あり"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(27, 22)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(119, 12)
        Me.Label116.TabIndex = 250
        Me.Label116.Text = "約束食事箋名称 No.1"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label234.Location = New System.Drawing.Point(427, 3)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(65, 12)
        Me.Label234.TabIndex = 249
        Me.Label234.Text = "療養食加算"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(529, 4)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(89, 12)
        Me.Label76.TabIndex = 248
        Me.Label76.Text = "療養食法的根拠"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(34, 4)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(77, 12)
        Me.Label115.TabIndex = 247
        Me.Label115.Text = "約束食事箋名"
        '
        'fV4_登録_約束食事箋
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1018, 669)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.zBase約束食事箋)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.My登録情報_その他情報PageButton1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_登録_約束食事箋"
        Me.ShowInTaskbar = False
        Me.Text = "f登録_保険者画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase約束食事箋.ResumeLayout(False)
        Me.zBase約束食事箋.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox96.ResumeLayout(False)
        Me.GroupBox96.PerformLayout()
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        Me.grp指示内容.ResumeLayout(False)
        Me.grp指示内容.PerformLayout()
        Me.GroupBox95.ResumeLayout(False)
        Me.GroupBox95.PerformLayout()
        Me.GroupBox94.ResumeLayout(False)
        Me.GroupBox94.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn新規作成 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents My登録情報_その他情報PageButton1 As My登録情報_その他情報PageButton
    Friend WithEvents zBase約束食事箋 As Panel
    Friend WithEvents GroupBox46 As GroupBox
    Friend WithEvents Label320 As Label
    Friend WithEvents ComboBox151 As ComboBox
    Friend WithEvents GroupBox96 As GroupBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents lbl約束食事箋_件数 As Label
    Friend WithEvents GroupBox76 As GroupBox
    Friend WithEvents MyComboButton3 As MyComboButton
    Friend WithEvents Label1 As Label
    Friend WithEvents MyComboButton2 As MyComboButton
    Friend WithEvents MyComboButton1 As MyComboButton
    Friend WithEvents cmbBtn主食 As MyComboButton
    Friend WithEvents Label325 As Label
    Friend WithEvents Label323 As Label
    Friend WithEvents Label321 As Label
    Friend WithEvents grp指示内容 As GroupBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents GroupBox95 As GroupBox
    Friend WithEvents Label299 As Label
    Friend WithEvents hist約束食事箋名称 As MyHistoryCombo
    Friend WithEvents GroupBox94 As GroupBox
    Friend WithEvents hist算定法的根拠種別 As MyHistoryCombo
    Friend WithEvents radio算定しない As RadioButton
    Friend WithEvents radio算定する As RadioButton
    Friend WithEvents lst約束食事箋 As MyGradSelectList
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label319 As Label
    Friend WithEvents Label318 As Label
    Friend WithEvents Label315 As Label
    Friend WithEvents Label301 As Label
    Friend WithEvents Label300 As Label
    Friend WithEvents Label298 As Label
    Friend WithEvents Label297 As Label
    Friend WithEvents Label295 As Label
    Friend WithEvents Label235 As Label
    Friend WithEvents Label233 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label234 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents TextBox1 As TextBox
End Class
