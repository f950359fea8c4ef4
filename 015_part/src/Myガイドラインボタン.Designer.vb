<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myガイドラインボタン
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn0609 = New 施設版.MyButton()
        Me.btn0608 = New 施設版.MyButton()
        Me.btn0607 = New 施設版.MyButton()
        Me.btn0606 = New 施設版.MyButton()
        Me.btn0605 = New 施設版.MyButton()
        Me.btn0604 = New 施設版.MyButton()
        Me.btn0603 = New 施設版.MyButton()
        Me.btn0602 = New 施設版.MyButton()
        Me.btn0601 = New 施設版.MyButton()
        Me.btn03 = New 施設版.MyButton()
        Me.btn05 = New 施設版.MyButton()
        Me.btn04 = New 施設版.MyButton()
        Me.btn08 = New 施設版.MyButton()
        Me.btn07 = New 施設版.MyButton()
        Me.btn02 = New 施設版.MyButton()
        Me.btn01 = New 施設版.MyButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn0609)
        Me.GroupBox1.Controls.Add(Me.btn0608)
        Me.GroupBox1.Controls.Add(Me.btn0607)
        Me.GroupBox1.Controls.Add(Me.btn0606)
        Me.GroupBox1.Controls.Add(Me.btn0605)
        Me.GroupBox1.Controls.Add(Me.btn0604)
        Me.GroupBox1.Controls.Add(Me.btn0603)
        Me.GroupBox1.Controls.Add(Me.btn0602)
        Me.GroupBox1.Controls.Add(Me.btn0601)
        Me.GroupBox1.Controls.Add(Me.btn03)
        Me.GroupBox1.Controls.Add(Me.btn05)
        Me.GroupBox1.Controls.Add(Me.btn04)
        Me.GroupBox1.Controls.Add(Me.btn08)
        Me.GroupBox1.Controls.Add(Me.btn07)
        Me.GroupBox1.Controls.Add(Me.btn02)
        Me.GroupBox1.Controls.Add(Me.btn01)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(777, 61)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btn0609
        '
        Me.btn0609._MyIs選択状態 = False
        Me.btn0609._Myツールチップ = ""
        Me.btn0609._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0609._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0609._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0609._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0609._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0609._My文字列 = "医師の意見"
        Me.btn0609._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0609._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0609._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0609._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0609._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0609._My無効_表面色 = System.Drawing.Color.White
        Me.btn0609._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0609._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0609._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0609._My通常_表面色 = System.Drawing.Color.White
        Me.btn0609._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0609._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0609._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0609._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0609.Location = New System.Drawing.Point(685, 35)
        Me.btn0609.Name = "btn0609"
        Me.btn0609.Size = New System.Drawing.Size(81, 18)
        Me.btn0609.TabIndex = 13
        '
        'btn0608
        '
        Me.btn0608._MyIs選択状態 = False
        Me.btn0608._Myツールチップ = ""
        Me.btn0608._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0608._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0608._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0608._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0608._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0608._My文字列 = "医療"
        Me.btn0608._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0608._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0608._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0608._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0608._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0608._My無効_表面色 = System.Drawing.Color.White
        Me.btn0608._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0608._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0608._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0608._My通常_表面色 = System.Drawing.Color.White
        Me.btn0608._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0608._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0608._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0608._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0608.Location = New System.Drawing.Point(600, 35)
        Me.btn0608.Name = "btn0608"
        Me.btn0608.Size = New System.Drawing.Size(81, 18)
        Me.btn0608.TabIndex = 12
        '
        'btn0607
        '
        Me.btn0607._MyIs選択状態 = False
        Me.btn0607._Myツールチップ = ""
        Me.btn0607._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0607._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0607._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0607._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0607._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0607._My文字列 = "行動障害"
        Me.btn0607._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0607._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0607._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0607._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0607._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0607._My無効_表面色 = System.Drawing.Color.White
        Me.btn0607._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0607._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0607._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0607._My通常_表面色 = System.Drawing.Color.White
        Me.btn0607._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0607._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0607._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0607._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0607.Location = New System.Drawing.Point(515, 35)
        Me.btn0607.Name = "btn0607"
        Me.btn0607.Size = New System.Drawing.Size(81, 18)
        Me.btn0607.TabIndex = 11
        '
        'btn0606
        '
        Me.btn0606._MyIs選択状態 = False
        Me.btn0606._Myツールチップ = ""
        Me.btn0606._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0606._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0606._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0606._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0606._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0606._My文字列 = "ｺﾐｭﾆｹｰｼｮﾝ"
        Me.btn0606._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0606._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0606._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0606._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0606._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0606._My無効_表面色 = System.Drawing.Color.White
        Me.btn0606._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0606._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0606._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0606._My通常_表面色 = System.Drawing.Color.White
        Me.btn0606._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0606._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0606._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0606._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0606.Location = New System.Drawing.Point(430, 35)
        Me.btn0606.Name = "btn0606"
        Me.btn0606.Size = New System.Drawing.Size(81, 18)
        Me.btn0606.TabIndex = 10
        '
        'btn0605
        '
        Me.btn0605._MyIs選択状態 = False
        Me.btn0605._Myツールチップ = ""
        Me.btn0605._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0605._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0605._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0605._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0605._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0605._My文字列 = "生活管理"
        Me.btn0605._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0605._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0605._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0605._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0605._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0605._My無効_表面色 = System.Drawing.Color.White
        Me.btn0605._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0605._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0605._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0605._My通常_表面色 = System.Drawing.Color.White
        Me.btn0605._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0605._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0605._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0605._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0605.Location = New System.Drawing.Point(345, 35)
        Me.btn0605.Name = "btn0605"
        Me.btn0605.Size = New System.Drawing.Size(81, 18)
        Me.btn0605.TabIndex = 9
        '
        'btn0604
        '
        Me.btn0604._MyIs選択状態 = False
        Me.btn0604._Myツールチップ = ""
        Me.btn0604._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0604._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0604._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0604._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0604._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0604._My文字列 = "排泄"
        Me.btn0604._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0604._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0604._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0604._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0604._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0604._My無効_表面色 = System.Drawing.Color.White
        Me.btn0604._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0604._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0604._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0604._My通常_表面色 = System.Drawing.Color.White
        Me.btn0604._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0604._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0604._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0604._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0604.Location = New System.Drawing.Point(260, 35)
        Me.btn0604.Name = "btn0604"
        Me.btn0604.Size = New System.Drawing.Size(81, 18)
        Me.btn0604.TabIndex = 8
        '
        'btn0603
        '
        Me.btn0603._MyIs選択状態 = False
        Me.btn0603._Myツールチップ = ""
        Me.btn0603._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0603._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0603._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0603._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0603._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0603._My文字列 = "食事"
        Me.btn0603._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0603._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0603._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0603._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0603._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0603._My無効_表面色 = System.Drawing.Color.White
        Me.btn0603._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0603._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0603._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0603._My通常_表面色 = System.Drawing.Color.White
        Me.btn0603._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0603._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0603._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0603._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0603.Location = New System.Drawing.Point(175, 35)
        Me.btn0603.Name = "btn0603"
        Me.btn0603.Size = New System.Drawing.Size(81, 18)
        Me.btn0603.TabIndex = 7
        '
        'btn0602
        '
        Me.btn0602._MyIs選択状態 = False
        Me.btn0602._Myツールチップ = ""
        Me.btn0602._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0602._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0602._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0602._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0602._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0602._My文字列 = "入浴"
        Me.btn0602._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0602._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0602._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0602._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0602._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0602._My無効_表面色 = System.Drawing.Color.White
        Me.btn0602._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0602._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0602._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0602._My通常_表面色 = System.Drawing.Color.White
        Me.btn0602._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0602._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0602._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0602._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0602.Location = New System.Drawing.Point(90, 35)
        Me.btn0602.Name = "btn0602"
        Me.btn0602.Size = New System.Drawing.Size(81, 18)
        Me.btn0602.TabIndex = 6
        '
        'btn0601
        '
        Me.btn0601._MyIs選択状態 = False
        Me.btn0601._Myツールチップ = ""
        Me.btn0601._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0601._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0601._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn0601._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn0601._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn0601._My文字列 = "基本動作"
        Me.btn0601._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn0601._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn0601._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0601._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0601._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn0601._My無効_表面色 = System.Drawing.Color.White
        Me.btn0601._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn0601._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0601._My通常_文字色 = System.Drawing.Color.Black
        Me.btn0601._My通常_表面色 = System.Drawing.Color.White
        Me.btn0601._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn0601._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn0601._My選択中_文字色 = System.Drawing.Color.White
        Me.btn0601._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn0601.Location = New System.Drawing.Point(5, 35)
        Me.btn0601.Name = "btn0601"
        Me.btn0601.Size = New System.Drawing.Size(81, 18)
        Me.btn0601.TabIndex = 5
        '
        'btn03
        '
        Me.btn03._MyIs選択状態 = False
        Me.btn03._Myツールチップ = ""
        Me.btn03._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn03._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn03._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn03._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn03._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn03._My文字列 = "サービス利用"
        Me.btn03._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn03._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn03._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn03._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn03._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn03._My無効_表面色 = System.Drawing.Color.White
        Me.btn03._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn03._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn03._My通常_文字色 = System.Drawing.Color.Black
        Me.btn03._My通常_表面色 = System.Drawing.Color.White
        Me.btn03._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn03._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn03._My選択中_文字色 = System.Drawing.Color.White
        Me.btn03._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn03.Location = New System.Drawing.Point(175, 14)
        Me.btn03.Name = "btn03"
        Me.btn03.Size = New System.Drawing.Size(81, 18)
        Me.btn03.TabIndex = 2
        '
        'btn05
        '
        Me.btn05._MyIs選択状態 = False
        Me.btn05._Myツールチップ = ""
        Me.btn05._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn05._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn05._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn05._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn05._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn05._My文字列 = "健康状態"
        Me.btn05._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn05._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn05._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn05._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn05._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn05._My無効_表面色 = System.Drawing.Color.White
        Me.btn05._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn05._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn05._My通常_文字色 = System.Drawing.Color.Black
        Me.btn05._My通常_表面色 = System.Drawing.Color.White
        Me.btn05._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn05._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn05._My選択中_文字色 = System.Drawing.Color.White
        Me.btn05._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn05.Location = New System.Drawing.Point(345, 14)
        Me.btn05.Name = "btn05"
        Me.btn05.Size = New System.Drawing.Size(81, 18)
        Me.btn05.TabIndex = 4
        '
        'btn04
        '
        Me.btn04._MyIs選択状態 = False
        Me.btn04._Myツールチップ = ""
        Me.btn04._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn04._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn04._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn04._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn04._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn04._My文字列 = "住居の状況"
        Me.btn04._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn04._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn04._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn04._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn04._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn04._My無効_表面色 = System.Drawing.Color.White
        Me.btn04._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn04._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn04._My通常_文字色 = System.Drawing.Color.Black
        Me.btn04._My通常_表面色 = System.Drawing.Color.White
        Me.btn04._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn04._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn04._My選択中_文字色 = System.Drawing.Color.White
        Me.btn04._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn04.Location = New System.Drawing.Point(260, 14)
        Me.btn04.Name = "btn04"
        Me.btn04.Size = New System.Drawing.Size(81, 18)
        Me.btn04.TabIndex = 3
        '
        'btn08
        '
        Me.btn08._MyIs選択状態 = False
        Me.btn08._Myツールチップ = ""
        Me.btn08._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn08._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn08._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn08._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn08._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn08._My文字列 = "全体のまとめ"
        Me.btn08._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn08._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn08._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn08._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn08._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn08._My無効_表面色 = System.Drawing.Color.White
        Me.btn08._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn08._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn08._My通常_文字色 = System.Drawing.Color.Black
        Me.btn08._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn08._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn08._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn08._My選択中_文字色 = System.Drawing.Color.White
        Me.btn08._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn08.Location = New System.Drawing.Point(515, 14)
        Me.btn08.Name = "btn08"
        Me.btn08.Size = New System.Drawing.Size(81, 18)
        Me.btn08.TabIndex = 14
        '
        'btn07
        '
        Me.btn07._MyIs選択状態 = False
        Me.btn07._Myツールチップ = ""
        Me.btn07._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn07._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn07._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn07._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn07._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn07._My文字列 = "一日の予定"
        Me.btn07._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn07._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn07._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn07._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn07._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn07._My無効_表面色 = System.Drawing.Color.White
        Me.btn07._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn07._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn07._My通常_文字色 = System.Drawing.Color.Black
        Me.btn07._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn07._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn07._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn07._My選択中_文字色 = System.Drawing.Color.White
        Me.btn07._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn07.Location = New System.Drawing.Point(600, 14)
        Me.btn07.Name = "btn07"
        Me.btn07.Size = New System.Drawing.Size(81, 18)
        Me.btn07.TabIndex = 15
        '
        'btn02
        '
        Me.btn02._MyIs選択状態 = False
        Me.btn02._Myツールチップ = ""
        Me.btn02._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn02._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn02._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn02._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn02._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn02._My文字列 = "家族状況"
        Me.btn02._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn02._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn02._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn02._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn02._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn02._My無効_表面色 = System.Drawing.Color.White
        Me.btn02._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn02._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn02._My通常_文字色 = System.Drawing.Color.Black
        Me.btn02._My通常_表面色 = System.Drawing.Color.White
        Me.btn02._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn02._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn02._My選択中_文字色 = System.Drawing.Color.White
        Me.btn02._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn02.Location = New System.Drawing.Point(90, 14)
        Me.btn02.Name = "btn02"
        Me.btn02.Size = New System.Drawing.Size(81, 18)
        Me.btn02.TabIndex = 1
        '
        'btn01
        '
        Me.btn01._MyIs選択状態 = False
        Me.btn01._Myツールチップ = ""
        Me.btn01._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn01._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn01._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn01._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn01._Myボタンタイプ = FCLib.en.ButtonType.クリック
        Me.btn01._My文字列 = "フェースシート"
        Me.btn01._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn01._My文字表示位置 = FCLib.en.文字列表示位置.センタリング
        Me.btn01._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn01._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn01._My無効_文字色 = System.Drawing.Color.White
        Me.btn01._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn01._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn01._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn01._My通常_文字色 = System.Drawing.Color.Black
        Me.btn01._My通常_表面色 = System.Drawing.Color.White
        Me.btn01._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn01._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn01._My選択中_文字色 = System.Drawing.Color.White
        Me.btn01._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn01.Location = New System.Drawing.Point(5, 14)
        Me.btn01.Name = "btn01"
        Me.btn01.Size = New System.Drawing.Size(81, 18)
        Me.btn01.TabIndex = 0
        '
        'Myガイドラインボタン
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Myガイドラインボタン"
        Me.Size = New System.Drawing.Size(777, 61)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn0609 As MyButton
    Friend WithEvents btn0608 As MyButton
    Friend WithEvents btn0607 As MyButton
    Friend WithEvents btn0606 As MyButton
    Friend WithEvents btn0605 As MyButton
    Friend WithEvents btn0604 As MyButton
    Friend WithEvents btn0603 As MyButton
    Friend WithEvents btn0602 As MyButton
    Friend WithEvents btn0601 As MyButton
    Friend WithEvents btn03 As MyButton
    Friend WithEvents btn05 As MyButton
    Friend WithEvents btn04 As MyButton
    Friend WithEvents btn08 As MyButton
    Friend WithEvents btn07 As MyButton
    Friend WithEvents btn02 As MyButton
    Friend WithEvents btn01 As MyButton
End Class
