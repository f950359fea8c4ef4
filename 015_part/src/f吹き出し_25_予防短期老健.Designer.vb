<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class f吹き出し_25_予防短期老健
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.radio送迎_なし = New System.Windows.Forms.RadioButton()
        Me.radio送迎_送りのみ = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.radio送迎_迎えのみ = New System.Windows.Forms.RadioButton()
        Me.radio送迎_送迎 = New System.Windows.Forms.RadioButton()
        Me.lbl事業所名称 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lbl期間_終了日 = New 施設版.My3Dパネル()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.baseサービス種類 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox()
        Me.lbl期間_開始日 = New 施設版.My3Dパネル()
        Me.lbl日１ = New System.Windows.Forms.Label()
        Me.lbl日２ = New System.Windows.Forms.Label()
        Me.cmb居住の種類 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.chk30日超過スケジュール = New System.Windows.Forms.CheckBox()
        Me.chk療養食加算 = New System.Windows.Forms.CheckBox()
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
        Me.Label21 = New System.Windows.Forms.Label()
        Me.base背景 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.chk個別リハビリテーション実施加算 = New System.Windows.Forms.CheckBox()
        Me.Panel172 = New System.Windows.Forms.Panel()
        Me.RadioButton91 = New System.Windows.Forms.RadioButton()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.RadioButton393 = New System.Windows.Forms.RadioButton()
        Me.RadioButton394 = New System.Windows.Forms.RadioButton()
        Me.RadioButton395 = New System.Windows.Forms.RadioButton()
        Me.chk療養体制維持特別加算 = New System.Windows.Forms.CheckBox()
        Me.chkユニットケア体制未整備 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton()
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton()
        Me.radio減算_なし = New System.Windows.Forms.RadioButton()
        Me.chkリハビリテーション機能強化加算 = New System.Windows.Forms.CheckBox()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.baseサービス種類.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'radio送迎_なし
        '
        Me.radio送迎_なし.AutoSize = True
        Me.radio送迎_なし.Location = New System.Drawing.Point(198, 3)
        Me.radio送迎_なし.Name = "radio送迎_なし"
        Me.radio送迎_なし.Size = New System.Drawing.Size(42, 16)
        Me.radio送迎_なし.TabIndex = 3
        Me.radio送迎_なし.TabStop = True
        Me.radio送迎_なし.Text = "なし"
        Me.radio送迎_なし.UseVisualStyleBackColor = True
        '
        'radio送迎_送りのみ
        '
        Me.radio送迎_送りのみ.AutoSize = True
        Me.radio送迎_送りのみ.Location = New System.Drawing.Point(128, 3)
        Me.radio送迎_送りのみ.Name = "radio送迎_送りのみ"
        Me.radio送迎_送りのみ.Size = New System.Drawing.Size(64, 16)
        Me.radio送迎_送りのみ.TabIndex = 2
        Me.radio送迎_送りのみ.TabStop = True
        Me.radio送迎_送りのみ.Text = "送りのみ"
        Me.radio送迎_送りのみ.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.Controls.Add(Me.radio送迎_なし)
        Me.Panel6.Controls.Add(Me.radio送迎_送りのみ)
        Me.Panel6.Controls.Add(Me.radio送迎_迎えのみ)
        Me.Panel6.Controls.Add(Me.radio送迎_送迎)
        Me.Panel6.Location = New System.Drawing.Point(226, 83)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(252, 20)
        Me.Panel6.TabIndex = 392
        '
        'radio送迎_迎えのみ
        '
        Me.radio送迎_迎えのみ.AutoSize = True
        Me.radio送迎_迎えのみ.Location = New System.Drawing.Point(59, 3)
        Me.radio送迎_迎えのみ.Name = "radio送迎_迎えのみ"
        Me.radio送迎_迎えのみ.Size = New System.Drawing.Size(65, 16)
        Me.radio送迎_迎えのみ.TabIndex = 1
        Me.radio送迎_迎えのみ.TabStop = True
        Me.radio送迎_迎えのみ.Text = "迎えのみ"
        Me.radio送迎_迎えのみ.UseVisualStyleBackColor = True
        '
        'radio送迎_送迎
        '
        Me.radio送迎_送迎.AutoSize = True
        Me.radio送迎_送迎.Location = New System.Drawing.Point(7, 3)
        Me.radio送迎_送迎.Name = "radio送迎_送迎"
        Me.radio送迎_送迎.Size = New System.Drawing.Size(47, 16)
        Me.radio送迎_送迎.TabIndex = 0
        Me.radio送迎_送迎.TabStop = True
        Me.radio送迎_送迎.Text = "送迎"
        Me.radio送迎_送迎.UseVisualStyleBackColor = True
        '
        'lbl事業所名称
        '
        Me.lbl事業所名称.ForeColor = System.Drawing.Color.Blue
        Me.lbl事業所名称.Location = New System.Drawing.Point(2, 3)
        Me.lbl事業所名称.Name = "lbl事業所名称"
        Me.lbl事業所名称.Size = New System.Drawing.Size(235, 14)
        Me.lbl事業所名称.TabIndex = 0
        Me.lbl事業所名称.Text = "事業所一覧からお選び下さい"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl事業所名称)
        Me.Panel1.Location = New System.Drawing.Point(44, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(242, 19)
        Me.Panel1.TabIndex = 342
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Gainsboro
        Me.Label29.Location = New System.Drawing.Point(14, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "名称"
        '
        'lbl期間_終了日
        '
        Me.lbl期間_終了日._Myツールチップ = ""
        Me.lbl期間_終了日._Myパネル形状 = FCLib.en.PanelType.NONE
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
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.CheckBox1)
        Me.baseサービス種類.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.baseサービス種類.Controls.Add(Me.Panel6)
        Me.baseサービス種類.Controls.Add(Me.lbl期間_終了日)
        Me.baseサービス種類.Controls.Add(Me.chk個別リハビリテーション実施加算)
        Me.baseサービス種類.Controls.Add(Me.lbl期間_開始日)
        Me.baseサービス種類.Controls.Add(Me.lbl日１)
        Me.baseサービス種類.Controls.Add(Me.lbl日２)
        Me.baseサービス種類.Controls.Add(Me.cmb居住の種類)
        Me.baseサービス種類.Controls.Add(Me.Label56)
        Me.baseサービス種類.Controls.Add(Me.chk30日超過スケジュール)
        Me.baseサービス種類.Controls.Add(Me.chk療養食加算)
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
        Me.baseサービス種類.Controls.Add(Me.Label21)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 0)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(512, 291)
        Me.baseサービス種類.TabIndex = 332
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox1.Location = New System.Drawing.Point(171, 149)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox1.TabIndex = 411
        Me.CheckBox1.Text = "認知症緊急対応加算"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(171, 171)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.Size = New System.Drawing.Size(180, 16)
        Me.chk若年性認知症ケア加算.TabIndex = 410
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        Me.chk若年性認知症ケア加算.UseVisualStyleBackColor = False
        '
        'lbl期間_開始日
        '
        Me.lbl期間_開始日._Myツールチップ = ""
        Me.lbl期間_開始日._Myパネル形状 = FCLib.en.PanelType.NONE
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
        '
        'cmb居住の種類
        '
        Me.cmb居住の種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb居住の種類.FormattingEnabled = True
        Me.cmb居住の種類.Items.AddRange(New Object() {"1.従来型個室", "2.多床室", "3.ユニット型個室", "4.ユニット型準個室"})
        Me.cmb居住の種類.Location = New System.Drawing.Point(241, 60)
        Me.cmb居住の種類.Name = "cmb居住の種類"
        Me.cmb居住の種類.Size = New System.Drawing.Size(151, 20)
        Me.cmb居住の種類.TabIndex = 398
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Gainsboro
        Me.Label56.Location = New System.Drawing.Point(169, 65)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(63, 12)
        Me.Label56.TabIndex = 397
        Me.Label56.Text = "居住の種類"
        '
        'chk30日超過スケジュール
        '
        Me.chk30日超過スケジュール.AutoSize = True
        Me.chk30日超過スケジュール.BackColor = System.Drawing.Color.Gainsboro
        Me.chk30日超過スケジュール.Location = New System.Drawing.Point(374, 193)
        Me.chk30日超過スケジュール.Name = "chk30日超過スケジュール"
        Me.chk30日超過スケジュール.Size = New System.Drawing.Size(128, 16)
        Me.chk30日超過スケジュール.TabIndex = 390
        Me.chk30日超過スケジュール.Text = "30日超過スケジュール"
        Me.chk30日超過スケジュール.UseVisualStyleBackColor = False
        '
        'chk療養食加算
        '
        Me.chk療養食加算.AutoSize = True
        Me.chk療養食加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk療養食加算.Location = New System.Drawing.Point(171, 129)
        Me.chk療養食加算.Name = "chk療養食加算"
        Me.chk療養食加算.Size = New System.Drawing.Size(84, 16)
        Me.chk療養食加算.TabIndex = 383
        Me.chk療養食加算.Text = "療養食加算"
        Me.chk療養食加算.UseVisualStyleBackColor = False
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(242, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "介護予防短期入所療養介護サービス（老健）"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(264, 254)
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
        Me.picタイトル.Size = New System.Drawing.Size(506, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(10, 235)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(197, 12)
        Me.lblMsg.TabIndex = 337
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'lbl単位数
        '
        Me.lbl単位数.AutoSize = True
        Me.lbl単位数.Location = New System.Drawing.Point(10, 262)
        Me.lbl単位数.Name = "lbl単位数"
        Me.lbl単位数.Size = New System.Drawing.Size(217, 12)
        Me.lbl単位数.TabIndex = 334
        Me.lbl単位数.Text = "基本単位数 1,234単位×　2日= 2,468単位"
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 227)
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
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(344, 254)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(428, 254)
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
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.Label21.Location = New System.Drawing.Point(169, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 393
        Me.Label21.Text = "送迎加算"
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(512, 291)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel172)
        Me.GroupBox1.Controls.Add(Me.chk療養体制維持特別加算)
        Me.GroupBox1.Controls.Add(Me.chkユニットケア体制未整備)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.chkリハビリテーション機能強化加算)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Location = New System.Drawing.Point(171, 276)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 215)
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
        Me.Label4.Location = New System.Drawing.Point(6, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 21)
        Me.Label4.TabIndex = 422
        Me.Label4.Text = "非表示中！"
        Me.Label4.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox2.Location = New System.Drawing.Point(18, 193)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox2.TabIndex = 421
        Me.CheckBox2.Text = "夜勤職員配置加算"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(287, 13)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(45, 19)
        Me.Panel5.TabIndex = 417
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 399
        Me.Label3.Text = "地域内"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(16, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 12)
        Me.Label2.TabIndex = 416
        Me.Label2.Text = "夜間勤務条件基準"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton5)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Location = New System.Drawing.Point(119, 145)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(210, 24)
        Me.Panel4.TabIndex = 415
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(4, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "基準型"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(72, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "減算型"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'chk個別リハビリテーション実施加算
        '
        Me.chk個別リハビリテーション実施加算.AutoSize = True
        Me.chk個別リハビリテーション実施加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk個別リハビリテーション実施加算.Location = New System.Drawing.Point(171, 109)
        Me.chk個別リハビリテーション実施加算.Name = "chk個別リハビリテーション実施加算"
        Me.chk個別リハビリテーション実施加算.Size = New System.Drawing.Size(172, 16)
        Me.chk個別リハビリテーション実施加算.TabIndex = 395
        Me.chk個別リハビリテーション実施加算.Text = "個別リハビリテーション実施加算"
        Me.chk個別リハビリテーション実施加算.UseVisualStyleBackColor = False
        '
        'Panel172
        '
        Me.Panel172.Controls.Add(Me.RadioButton91)
        Me.Panel172.Controls.Add(Me.Label267)
        Me.Panel172.Controls.Add(Me.RadioButton393)
        Me.Panel172.Controls.Add(Me.RadioButton394)
        Me.Panel172.Controls.Add(Me.RadioButton395)
        Me.Panel172.Location = New System.Drawing.Point(18, 80)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(303, 20)
        Me.Panel172.TabIndex = 394
        '
        'RadioButton91
        '
        Me.RadioButton91.AutoSize = True
        Me.RadioButton91.Location = New System.Drawing.Point(259, 3)
        Me.RadioButton91.Name = "RadioButton91"
        Me.RadioButton91.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton91.TabIndex = 3
        Me.RadioButton91.TabStop = True
        Me.RadioButton91.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton91.Text = "Ⅲ"
        Me.RadioButton91.UseVisualStyleBackColor = True
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(2, 5)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(138, 12)
        Me.Label267.TabIndex = 390
        Me.Label267.Text = "サービス提供体制強化加算"
        '
        'RadioButton393
        '
        Me.RadioButton393.AutoSize = True
        Me.RadioButton393.Location = New System.Drawing.Point(223, 3)
        Me.RadioButton393.Name = "RadioButton393"
        Me.RadioButton393.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton393.TabIndex = 2
        Me.RadioButton393.TabStop = True
        Me.RadioButton393.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton393.Text = "Ⅱ"
        Me.RadioButton393.UseVisualStyleBackColor = True
        '
        'RadioButton394
        '
        Me.RadioButton394.AutoSize = True
        Me.RadioButton394.Location = New System.Drawing.Point(186, 3)
        Me.RadioButton394.Name = "RadioButton394"
        Me.RadioButton394.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton394.TabIndex = 1
        Me.RadioButton394.TabStop = True
        Me.RadioButton394.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton394.Text = "Ⅰ"
        Me.RadioButton394.UseVisualStyleBackColor = True
        '
        'RadioButton395
        '
        Me.RadioButton395.AutoSize = True
        Me.RadioButton395.Location = New System.Drawing.Point(143, 3)
        Me.RadioButton395.Name = "RadioButton395"
        Me.RadioButton395.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton395.TabIndex = 0
        Me.RadioButton395.TabStop = True
        Me.RadioButton395.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton395.Text = "なし"
        Me.RadioButton395.UseVisualStyleBackColor = True
        '
        'chk療養体制維持特別加算
        '
        Me.chk療養体制維持特別加算.AutoSize = True
        Me.chk療養体制維持特別加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk療養体制維持特別加算.Location = New System.Drawing.Point(18, 174)
        Me.chk療養体制維持特別加算.Name = "chk療養体制維持特別加算"
        Me.chk療養体制維持特別加算.Size = New System.Drawing.Size(144, 16)
        Me.chk療養体制維持特別加算.TabIndex = 390
        Me.chk療養体制維持特別加算.Text = "療養体制維持特別加算"
        Me.chk療養体制維持特別加算.UseVisualStyleBackColor = False
        '
        'chkユニットケア体制未整備
        '
        Me.chkユニットケア体制未整備.AutoSize = True
        Me.chkユニットケア体制未整備.BackColor = System.Drawing.Color.Gainsboro
        Me.chkユニットケア体制未整備.Location = New System.Drawing.Point(127, 128)
        Me.chkユニットケア体制未整備.Name = "chkユニットケア体制未整備"
        Me.chkユニットケア体制未整備.Size = New System.Drawing.Size(136, 16)
        Me.chkユニットケア体制未整備.TabIndex = 387
        Me.chkユニットケア体制未整備.Text = "ユニットケア体制未整備"
        Me.chkユニットケア体制未整備.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Gainsboro
        Me.Label30.Location = New System.Drawing.Point(19, 108)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 345
        Me.Label30.Text = "減算指定"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.radio減算_職員欠員)
        Me.Panel2.Controls.Add(Me.radio減算_定員超過)
        Me.Panel2.Controls.Add(Me.radio減算_なし)
        Me.Panel2.Location = New System.Drawing.Point(123, 103)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(198, 20)
        Me.Panel2.TabIndex = 344
        '
        'radio減算_職員欠員
        '
        Me.radio減算_職員欠員.AutoSize = True
        Me.radio減算_職員欠員.Location = New System.Drawing.Point(124, 3)
        Me.radio減算_職員欠員.Name = "radio減算_職員欠員"
        Me.radio減算_職員欠員.Size = New System.Drawing.Size(71, 16)
        Me.radio減算_職員欠員.TabIndex = 2
        Me.radio減算_職員欠員.TabStop = True
        Me.radio減算_職員欠員.Text = "職員欠員"
        Me.radio減算_職員欠員.UseVisualStyleBackColor = True
        '
        'radio減算_定員超過
        '
        Me.radio減算_定員超過.AutoSize = True
        Me.radio減算_定員超過.Location = New System.Drawing.Point(51, 3)
        Me.radio減算_定員超過.Name = "radio減算_定員超過"
        Me.radio減算_定員超過.Size = New System.Drawing.Size(71, 16)
        Me.radio減算_定員超過.TabIndex = 1
        Me.radio減算_定員超過.TabStop = True
        Me.radio減算_定員超過.Text = "定員超過"
        Me.radio減算_定員超過.UseVisualStyleBackColor = True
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
        'chkリハビリテーション機能強化加算
        '
        Me.chkリハビリテーション機能強化加算.AutoSize = True
        Me.chkリハビリテーション機能強化加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chkリハビリテーション機能強化加算.Location = New System.Drawing.Point(22, 35)
        Me.chkリハビリテーション機能強化加算.Name = "chkリハビリテーション機能強化加算"
        Me.chkリハビリテーション機能強化加算.Size = New System.Drawing.Size(172, 16)
        Me.chkリハビリテーション機能強化加算.TabIndex = 343
        Me.chkリハビリテーション機能強化加算.Text = "リハビリテーション機能強化加算"
        Me.chkリハビリテーション機能強化加算.UseVisualStyleBackColor = False
        '
        'f吹き出し_25_予防短期老健
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(512, 291)
        Me.Controls.Add(Me.baseサービス種類)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_25_予防短期老健"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_25_予防短期老健"
        Me.TopMost = True
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel172.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents radio送迎_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_送りのみ As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents radio送迎_迎えのみ As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_送迎 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl事業所名称 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbl期間_終了日 As 施設版.My3Dパネル
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents lbl期間_開始日 As 施設版.My3Dパネル
    Friend WithEvents lbl日１ As System.Windows.Forms.Label
    Friend WithEvents lbl日２ As System.Windows.Forms.Label
    Friend WithEvents cmb居住の種類 As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents chk30日超過スケジュール As System.Windows.Forms.CheckBox
    Friend WithEvents chk療養食加算 As System.Windows.Forms.CheckBox
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents dateカレンダー As 施設版.MyCalendar
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents lbl単位数 As System.Windows.Forms.Label
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkユニットケア体制未整備 As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents chkリハビリテーション機能強化加算 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents chk療養体制維持特別加算 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel172 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton91 As System.Windows.Forms.RadioButton
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents RadioButton393 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton394 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton395 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk若年性認知症ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk個別リハビリテーション実施加算 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
