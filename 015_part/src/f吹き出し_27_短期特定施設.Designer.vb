<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_27_短期特定施設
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
        Me.components = New System.ComponentModel.Container()
        Me.baseサービス種類 = New System.Windows.Forms.Panel()
        Me.lbl期間_終了日 = New 施設版.My3Dパネル()
        Me.lbl期間_開始日 = New 施設版.My3Dパネル()
        Me.lbl日１ = New System.Windows.Forms.Label()
        Me.lbl日２ = New System.Windows.Forms.Label()
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.dateカレンダー = New 施設版.MyCalendar()
        Me.picタイトル = New System.Windows.Forms.PictureBox()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.lbl単位数 = New System.Windows.Forms.Label()
        Me.line = New System.Windows.Forms.Panel()
        Me.line_gray = New System.Windows.Forms.PictureBox()
        Me.line_white = New System.Windows.Forms.PictureBox()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.base背景 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk夜間看護体制加算 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton()
        Me.radio減算_なし = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl事業所名称 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk30日超過スケジュール = New System.Windows.Forms.CheckBox()
        Me.baseサービス種類.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.chk30日超過スケジュール)
        Me.baseサービス種類.Controls.Add(Me.lbl期間_終了日)
        Me.baseサービス種類.Controls.Add(Me.lbl期間_開始日)
        Me.baseサービス種類.Controls.Add(Me.lbl日１)
        Me.baseサービス種類.Controls.Add(Me.lbl日２)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.btn削除)
        Me.baseサービス種類.Controls.Add(Me.dateカレンダー)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.lblMsg)
        Me.baseサービス種類.Controls.Add(Me.lbl単位数)
        Me.baseサービス種類.Controls.Add(Me.line)
        Me.baseサービス種類.Controls.Add(Me.lblDuration)
        Me.baseサービス種類.Controls.Add(Me.lblFrom)
        Me.baseサービス種類.Controls.Add(Me.btnOK)
        Me.baseサービス種類.Controls.Add(Me.btnCancel)
        Me.baseサービス種類.Controls.Add(Me.Label35)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(1, 1)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(515, 263)
        Me.baseサービス種類.TabIndex = 330
        '
        'lbl期間_終了日
        '
        Me.lbl期間_終了日._Myツールチップ = ""
        Me.lbl期間_終了日._Myパネル形状 = FCLib.en.PanelType.通常
        Me.lbl期間_終了日._My文字列 = ""
        Me.lbl期間_終了日._My文字列フォント = Nothing
        Me.lbl期間_終了日._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.lbl期間_終了日._My通常_右下枠色 = System.Drawing.Color.Black
        Me.lbl期間_終了日._My通常_左上枠色 = System.Drawing.Color.Black
        Me.lbl期間_終了日._My通常_文字色 = System.Drawing.Color.Black
        Me.lbl期間_終了日._My通常_表面色 = System.Drawing.Color.White
        Me.lbl期間_終了日.Location = New System.Drawing.Point(312, 38)
        Me.lbl期間_終了日.Name = "lbl期間_終了日"
        Me.lbl期間_終了日.Size = New System.Drawing.Size(24, 17)
        Me.lbl期間_終了日.TabIndex = 405
        Me.lbl期間_終了日.Visible = False
        '
        'lbl期間_開始日
        '
        Me.lbl期間_開始日._Myツールチップ = ""
        Me.lbl期間_開始日._Myパネル形状 = FCLib.en.PanelType.通常
        Me.lbl期間_開始日._My文字列 = ""
        Me.lbl期間_開始日._My文字列フォント = Nothing
        Me.lbl期間_開始日._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.lbl期間_開始日._My通常_右下枠色 = System.Drawing.Color.Black
        Me.lbl期間_開始日._My通常_左上枠色 = System.Drawing.Color.Black
        Me.lbl期間_開始日._My通常_文字色 = System.Drawing.Color.Black
        Me.lbl期間_開始日._My通常_表面色 = System.Drawing.Color.White
        Me.lbl期間_開始日.Location = New System.Drawing.Point(237, 38)
        Me.lbl期間_開始日.Name = "lbl期間_開始日"
        Me.lbl期間_開始日.Size = New System.Drawing.Size(24, 17)
        Me.lbl期間_開始日.TabIndex = 404
        Me.lbl期間_開始日.Visible = False
        '
        'lbl日１
        '
        Me.lbl日１.AutoSize = True
        Me.lbl日１.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl日１.Location = New System.Drawing.Point(265, 41)
        Me.lbl日１.Name = "lbl日１"
        Me.lbl日１.Size = New System.Drawing.Size(17, 12)
        Me.lbl日１.TabIndex = 403
        Me.lbl日１.Text = "日"
        Me.lbl日１.Visible = False
        '
        'lbl日２
        '
        Me.lbl日２.AutoSize = True
        Me.lbl日２.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl日２.Location = New System.Drawing.Point(340, 41)
        Me.lbl日２.Name = "lbl日２"
        Me.lbl日２.Size = New System.Drawing.Size(17, 12)
        Me.lbl日２.TabIndex = 402
        Me.lbl日２.Text = "日"
        Me.lbl日２.Visible = False
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(255, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "特定施設入居者生活介護サービス（短期利用）"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(264, 232)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 19)
        Me.btn削除.TabIndex = 342
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'dateカレンダー
        '
        Me.dateカレンダー._MyIsExtraデータ表示 = False
        Me.dateカレンダー._MyIsクローズボタン = False
        Me.dateカレンダー._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー._MyIs日付複数選択可 = False
        Me.dateカレンダー._MyIs月固定 = True
        Me.dateカレンダー._MyIs月移動時にクリックイベントを発生させる = False
        Me.dateカレンダー._MyIs次月_翌年ボタン表示 = True
        Me.dateカレンダー._Myデフォルト年月 = New Date(2007, 8, 19, 0, 0, 0, 0)
        Me.dateカレンダー._Myデフォルト日付 = 0
        Me.dateカレンダー._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.dateカレンダー._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dateカレンダー._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.dateカレンダー._My文字フォント = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.dateカレンダー._My無効_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dateカレンダー._My無効_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効日付リスト = Nothing
        Me.dateカレンダー._My通常_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._My通常_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.dateカレンダー._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.dateカレンダー._My選択中_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.dateカレンダー._My選択日リスト = New Boolean() {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.dateカレンダー.Is選択済みの日付の再クリックを無視 = False
        Me.dateカレンダー.Location = New System.Drawing.Point(5, 47)
        Me.dateカレンダー.Name = "dateカレンダー"
        Me.dateカレンダー.Size = New System.Drawing.Size(150, 150)
        Me.dateカレンダー.TabIndex = 340
        Me.dateカレンダー.Visible = False
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(509, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(10, 213)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(197, 12)
        Me.lblMsg.TabIndex = 337
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'lbl単位数
        '
        Me.lbl単位数.AutoSize = True
        Me.lbl単位数.Location = New System.Drawing.Point(10, 240)
        Me.lbl単位数.Name = "lbl単位数"
        Me.lbl単位数.Size = New System.Drawing.Size(217, 12)
        Me.lbl単位数.TabIndex = 334
        Me.lbl単位数.Text = "基本単位数 1,234単位×　2日= 2,468単位"
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 205)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, 0)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDuration.Location = New System.Drawing.Point(359, 41)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(65, 12)
        Me.lblDuration.TabIndex = 18
        Me.lblDuration.Text = "【　　　日間】"
        Me.lblDuration.Visible = False
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.BackColor = System.Drawing.Color.Gainsboro
        Me.lblFrom.Location = New System.Drawing.Point(287, 41)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(17, 12)
        Me.lblFrom.TabIndex = 17
        Me.lblFrom.Text = "～"
        Me.lblFrom.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(344, 232)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(428, 232)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 19)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Location = New System.Drawing.Point(169, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "提供期間"
        Me.Label35.Visible = False
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(515, 263)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chk夜間看護体制加算)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Location = New System.Drawing.Point(166, 270)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 116)
        Me.GroupBox1.TabIndex = 331
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "提供事業所"
        Me.GroupBox1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(6, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 21)
        Me.Label4.TabIndex = 409
        Me.Label4.Text = "非表示中！"
        Me.Label4.Visible = False
        '
        'chk夜間看護体制加算
        '
        Me.chk夜間看護体制加算.AutoSize = True
        Me.chk夜間看護体制加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk夜間看護体制加算.Location = New System.Drawing.Point(124, 72)
        Me.chk夜間看護体制加算.Name = "chk夜間看護体制加算"
        Me.chk夜間看護体制加算.Size = New System.Drawing.Size(120, 16)
        Me.chk夜間看護体制加算.TabIndex = 407
        Me.chk夜間看護体制加算.Text = "夜間看護体制加算"
        Me.chk夜間看護体制加算.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Gainsboro
        Me.Label30.Location = New System.Drawing.Point(16, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 345
        Me.Label30.Text = "減算指定"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.radio減算_職員欠員)
        Me.Panel2.Controls.Add(Me.radio減算_なし)
        Me.Panel2.Location = New System.Drawing.Point(120, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(198, 20)
        Me.Panel2.TabIndex = 344
        '
        'radio減算_職員欠員
        '
        Me.radio減算_職員欠員.AutoSize = True
        Me.radio減算_職員欠員.Location = New System.Drawing.Point(61, 3)
        Me.radio減算_職員欠員.Name = "radio減算_職員欠員"
        Me.radio減算_職員欠員.Size = New System.Drawing.Size(71, 16)
        Me.radio減算_職員欠員.TabIndex = 2
        Me.radio減算_職員欠員.TabStop = True
        Me.radio減算_職員欠員.Text = "職員欠員"
        Me.radio減算_職員欠員.UseVisualStyleBackColor = True
        '
        'radio減算_なし
        '
        Me.radio減算_なし.AutoSize = True
        Me.radio減算_なし.Location = New System.Drawing.Point(4, 3)
        Me.radio減算_なし.Name = "radio減算_なし"
        Me.radio減算_なし.Size = New System.Drawing.Size(42, 16)
        Me.radio減算_なし.TabIndex = 0
        Me.radio減算_なし.TabStop = True
        Me.radio減算_なし.Text = "なし"
        Me.radio減算_なし.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl事業所名称)
        Me.Panel1.Location = New System.Drawing.Point(46, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 19)
        Me.Panel1.TabIndex = 342
        '
        'lbl事業所名称
        '
        Me.lbl事業所名称.ForeColor = System.Drawing.Color.Blue
        Me.lbl事業所名称.Location = New System.Drawing.Point(2, 3)
        Me.lbl事業所名称.Name = "lbl事業所名称"
        Me.lbl事業所名称.Size = New System.Drawing.Size(279, 14)
        Me.lbl事業所名称.TabIndex = 0
        Me.lbl事業所名称.Text = "事業所一覧からお選び下さい"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Gainsboro
        Me.Label29.Location = New System.Drawing.Point(14, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "名称"
        '
        'chk30日超過スケジュール
        '
        Me.chk30日超過スケジュール.AutoSize = True
        Me.chk30日超過スケジュール.BackColor = System.Drawing.Color.Gainsboro
        Me.chk30日超過スケジュール.Location = New System.Drawing.Point(374, 181)
        Me.chk30日超過スケジュール.Name = "chk30日超過スケジュール"
        Me.chk30日超過スケジュール.Size = New System.Drawing.Size(128, 16)
        Me.chk30日超過スケジュール.TabIndex = 409
        Me.chk30日超過スケジュール.Text = "30日超過スケジュール"
        Me.chk30日超過スケジュール.UseVisualStyleBackColor = False
        '
        'f吹き出し_27_短期特定施設
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(518, 264)
        Me.Controls.Add(Me.baseサービス種類)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_27_短期特定施設"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_33_特定施設"
        Me.TopMost = True
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents baseサービス種類 As Panel
    Friend WithEvents lblサービス種類タイトル As Label
    Friend WithEvents btn削除 As Button
    Friend WithEvents dateカレンダー As MyCalendar
    Friend WithEvents picタイトル As PictureBox
    Friend WithEvents lblMsg As Label
    Friend WithEvents lbl単位数 As Label
    Friend WithEvents line As Panel
    Friend WithEvents line_gray As PictureBox
    Friend WithEvents line_white As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents radio減算_職員欠員 As RadioButton
    Friend WithEvents radio減算_なし As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbl事業所名称 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents lblDuration As Label
    Friend WithEvents lblFrom As Label
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents Label35 As Label
    Friend WithEvents base背景 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lbl日１ As Label
    Friend WithEvents lbl日２ As Label
    Friend WithEvents lbl期間_開始日 As My3Dパネル
    Friend WithEvents lbl期間_終了日 As My3Dパネル
    Friend WithEvents chk夜間看護体制加算 As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents chk30日超過スケジュール As CheckBox
End Class
