<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MyR4_PageButton
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.My3Dパネル1 = New 施設版.My3Dパネル()
        Me.My3Dパネル4 = New 施設版.My3Dパネル()
        Me.lbl1_インテーク = New System.Windows.Forms.Label()
        Me.My3Dパネル3 = New 施設版.My3Dパネル()
        Me.btn1_インテーク = New 施設版.MyButton()
        Me.My3Dパネル2 = New 施設版.My3Dパネル()
        Me.btn2_プレインテーク = New 施設版.MyButton()
        Me.lbl2_プレインテーク = New System.Windows.Forms.Label()
        Me.lbl10_サービス計画 = New System.Windows.Forms.Label()
        Me.btn3_適正アセスメント = New 施設版.MyButton()
        Me.btn10_サービス計画 = New 施設版.MyButton()
        Me.lbl3_適正アセスメント = New System.Windows.Forms.Label()
        Me.lbl9_専門職アセスメント = New System.Windows.Forms.Label()
        Me.btn4_専門職コメント = New 施設版.MyButton()
        Me.btn9_専門職アセスメント = New 施設版.MyButton()
        Me.lbl4_専門職コメント = New System.Windows.Forms.Label()
        Me.lbl8_見直し判定 = New System.Windows.Forms.Label()
        Me.btn5_判定会議 = New 施設版.MyButton()
        Me.btb8_見直し判定 = New 施設版.MyButton()
        Me.lbl5_判定会議 = New System.Windows.Forms.Label()
        Me.lbl7_ICFアセスメント = New System.Windows.Forms.Label()
        Me.btn6_暫定プラン = New 施設版.MyButton()
        Me.btn7_ICF = New 施設版.MyButton()
        Me.lbl6_暫定プラン = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = FCLib.en.PanelType.平面
        Me.My3Dパネル1._My文字列 = "A1"
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.My3Dパネル1.Location = New System.Drawing.Point(3, 3)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(181, 19)
        Me.My3Dパネル1.TabIndex = 309
        '
        'My3Dパネル4
        '
        Me.My3Dパネル4._Myツールチップ = ""
        Me.My3Dパネル4._Myパネル形状 = FCLib.en.PanelType.平面
        Me.My3Dパネル4._My文字列 = "A4"
        Me.My3Dパネル4._My文字列フォント = Nothing
        Me.My3Dパネル4._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.My3Dパネル4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル4._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル4._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル4.Location = New System.Drawing.Point(740, 3)
        Me.My3Dパネル4.Name = "My3Dパネル4"
        Me.My3Dパネル4.Size = New System.Drawing.Size(182, 19)
        Me.My3Dパネル4.TabIndex = 312
        '
        'lbl1_インテーク
        '
        Me.lbl1_インテーク.BackColor = System.Drawing.Color.White
        Me.lbl1_インテーク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl1_インテーク.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl1_インテーク.Location = New System.Drawing.Point(2, 44)
        Me.lbl1_インテーク.Name = "lbl1_インテーク"
        Me.lbl1_インテーク.Size = New System.Drawing.Size(90, 16)
        Me.lbl1_インテーク.TabIndex = 289
        Me.lbl1_インテーク.Text = "H22.04.01"
        Me.lbl1_インテーク.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'My3Dパネル3
        '
        Me.My3Dパネル3._Myツールチップ = ""
        Me.My3Dパネル3._Myパネル形状 = FCLib.en.PanelType.平面
        Me.My3Dパネル3._My文字列 = "A3"
        Me.My3Dパネル3._My文字列フォント = Nothing
        Me.My3Dパネル3._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.My3Dパネル3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル3._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル3._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル3.Location = New System.Drawing.Point(556, 3)
        Me.My3Dパネル3.Name = "My3Dパネル3"
        Me.My3Dパネル3.Size = New System.Drawing.Size(182, 19)
        Me.My3Dパネル3.TabIndex = 311
        '
        'btn1_インテーク
        '
        Me.btn1_インテーク._MyIs選択状態 = True
        Me.btn1_インテーク._Myツールチップ = ""
        Me.btn1_インテーク._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn1_インテーク._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn1_インテーク._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn1_インテーク._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn1_インテーク._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn1_インテーク._My文字列 = "インテーク"
        Me.btn1_インテーク._My文字列フォント = Nothing
        Me.btn1_インテーク._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn1_インテーク._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn1_インテーク._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn1_インテーク._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn1_インテーク._My無効_表面色 = System.Drawing.Color.White
        Me.btn1_インテーク._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn1_インテーク._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn1_インテーク._My通常_文字色 = System.Drawing.Color.Black
        Me.btn1_インテーク._My通常_表面色 = System.Drawing.Color.White
        Me.btn1_インテーク._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn1_インテーク._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn1_インテーク._My選択中_文字色 = System.Drawing.Color.White
        Me.btn1_インテーク._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn1_インテーク.Location = New System.Drawing.Point(3, 24)
        Me.btn1_インテーク.Name = "btn1_インテーク"
        Me.btn1_インテーク.Size = New System.Drawing.Size(90, 18)
        Me.btn1_インテーク.TabIndex = 290
        '
        'My3Dパネル2
        '
        Me.My3Dパネル2._Myツールチップ = ""
        Me.My3Dパネル2._Myパネル形状 = FCLib.en.PanelType.平面
        Me.My3Dパネル2._My文字列 = "A2"
        Me.My3Dパネル2._My文字列フォント = Nothing
        Me.My3Dパネル2._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.My3Dパネル2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル2._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル2._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.My3Dパネル2.Location = New System.Drawing.Point(186, 3)
        Me.My3Dパネル2.Name = "My3Dパネル2"
        Me.My3Dパネル2.Size = New System.Drawing.Size(368, 19)
        Me.My3Dパネル2.TabIndex = 310
        '
        'btn2_プレインテーク
        '
        Me.btn2_プレインテーク._MyIs選択状態 = False
        Me.btn2_プレインテーク._Myツールチップ = ""
        Me.btn2_プレインテーク._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn2_プレインテーク._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn2_プレインテーク._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn2_プレインテーク._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn2_プレインテーク._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn2_プレインテーク._My文字列 = "プレインテーク"
        Me.btn2_プレインテーク._My文字列フォント = Nothing
        Me.btn2_プレインテーク._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn2_プレインテーク._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn2_プレインテーク._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn2_プレインテーク._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn2_プレインテーク._My無効_表面色 = System.Drawing.Color.White
        Me.btn2_プレインテーク._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn2_プレインテーク._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn2_プレインテーク._My通常_文字色 = System.Drawing.Color.Black
        Me.btn2_プレインテーク._My通常_表面色 = System.Drawing.Color.White
        Me.btn2_プレインテーク._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn2_プレインテーク._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn2_プレインテーク._My選択中_文字色 = System.Drawing.Color.White
        Me.btn2_プレインテーク._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn2_プレインテーク.Location = New System.Drawing.Point(94, 24)
        Me.btn2_プレインテーク.Name = "btn2_プレインテーク"
        Me.btn2_プレインテーク.Size = New System.Drawing.Size(90, 18)
        Me.btn2_プレインテーク.TabIndex = 291
        '
        'lbl2_プレインテーク
        '
        Me.lbl2_プレインテーク.BackColor = System.Drawing.Color.White
        Me.lbl2_プレインテーク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2_プレインテーク.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl2_プレインテーク.Location = New System.Drawing.Point(94, 44)
        Me.lbl2_プレインテーク.Name = "lbl2_プレインテーク"
        Me.lbl2_プレインテーク.Size = New System.Drawing.Size(90, 16)
        Me.lbl2_プレインテーク.TabIndex = 292
        Me.lbl2_プレインテーク.Text = "H22.04.01"
        Me.lbl2_プレインテーク.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl10_サービス計画
        '
        Me.lbl10_サービス計画.BackColor = System.Drawing.Color.White
        Me.lbl10_サービス計画.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10_サービス計画.ForeColor = System.Drawing.Color.Red
        Me.lbl10_サービス計画.Location = New System.Drawing.Point(832, 44)
        Me.lbl10_サービス計画.Name = "lbl10_サービス計画"
        Me.lbl10_サービス計画.Size = New System.Drawing.Size(90, 16)
        Me.lbl10_サービス計画.TabIndex = 308
        Me.lbl10_サービス計画.Text = "02:未作成"
        Me.lbl10_サービス計画.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn3_適正アセスメント
        '
        Me.btn3_適正アセスメント._MyIs選択状態 = False
        Me.btn3_適正アセスメント._Myツールチップ = ""
        Me.btn3_適正アセスメント._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn3_適正アセスメント._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn3_適正アセスメント._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn3_適正アセスメント._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn3_適正アセスメント._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn3_適正アセスメント._My文字列 = "適性ｱｾｽﾒﾝﾄ"
        Me.btn3_適正アセスメント._My文字列フォント = Nothing
        Me.btn3_適正アセスメント._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn3_適正アセスメント._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn3_適正アセスメント._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn3_適正アセスメント._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn3_適正アセスメント._My無効_表面色 = System.Drawing.Color.White
        Me.btn3_適正アセスメント._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn3_適正アセスメント._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn3_適正アセスメント._My通常_文字色 = System.Drawing.Color.Black
        Me.btn3_適正アセスメント._My通常_表面色 = System.Drawing.Color.White
        Me.btn3_適正アセスメント._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn3_適正アセスメント._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn3_適正アセスメント._My選択中_文字色 = System.Drawing.Color.White
        Me.btn3_適正アセスメント._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn3_適正アセスメント.Location = New System.Drawing.Point(187, 24)
        Me.btn3_適正アセスメント.Name = "btn3_適正アセスメント"
        Me.btn3_適正アセスメント.Size = New System.Drawing.Size(90, 18)
        Me.btn3_適正アセスメント.TabIndex = 293
        '
        'btn10_サービス計画
        '
        Me.btn10_サービス計画._MyIs選択状態 = False
        Me.btn10_サービス計画._Myツールチップ = ""
        Me.btn10_サービス計画._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn10_サービス計画._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn10_サービス計画._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn10_サービス計画._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn10_サービス計画._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn10_サービス計画._My文字列 = "サービス計画"
        Me.btn10_サービス計画._My文字列フォント = Nothing
        Me.btn10_サービス計画._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn10_サービス計画._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn10_サービス計画._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn10_サービス計画._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn10_サービス計画._My無効_表面色 = System.Drawing.Color.White
        Me.btn10_サービス計画._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn10_サービス計画._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn10_サービス計画._My通常_文字色 = System.Drawing.Color.Black
        Me.btn10_サービス計画._My通常_表面色 = System.Drawing.Color.White
        Me.btn10_サービス計画._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn10_サービス計画._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn10_サービス計画._My選択中_文字色 = System.Drawing.Color.White
        Me.btn10_サービス計画._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn10_サービス計画.Location = New System.Drawing.Point(832, 24)
        Me.btn10_サービス計画.Name = "btn10_サービス計画"
        Me.btn10_サービス計画.Size = New System.Drawing.Size(90, 18)
        Me.btn10_サービス計画.TabIndex = 307
        '
        'lbl3_適正アセスメント
        '
        Me.lbl3_適正アセスメント.BackColor = System.Drawing.Color.White
        Me.lbl3_適正アセスメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl3_適正アセスメント.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl3_適正アセスメント.Location = New System.Drawing.Point(187, 44)
        Me.lbl3_適正アセスメント.Name = "lbl3_適正アセスメント"
        Me.lbl3_適正アセスメント.Size = New System.Drawing.Size(90, 16)
        Me.lbl3_適正アセスメント.TabIndex = 294
        Me.lbl3_適正アセスメント.Text = "H22.04.01"
        Me.lbl3_適正アセスメント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl9_専門職アセスメント
        '
        Me.lbl9_専門職アセスメント.BackColor = System.Drawing.Color.White
        Me.lbl9_専門職アセスメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl9_専門職アセスメント.ForeColor = System.Drawing.Color.Red
        Me.lbl9_専門職アセスメント.Location = New System.Drawing.Point(740, 44)
        Me.lbl9_専門職アセスメント.Name = "lbl9_専門職アセスメント"
        Me.lbl9_専門職アセスメント.Size = New System.Drawing.Size(90, 16)
        Me.lbl9_専門職アセスメント.TabIndex = 306
        Me.lbl9_専門職アセスメント.Text = "02:未作成"
        Me.lbl9_専門職アセスメント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn4_専門職コメント
        '
        Me.btn4_専門職コメント._MyIs選択状態 = False
        Me.btn4_専門職コメント._Myツールチップ = ""
        Me.btn4_専門職コメント._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn4_専門職コメント._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn4_専門職コメント._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn4_専門職コメント._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn4_専門職コメント._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn4_専門職コメント._My文字列 = "専門職ｺﾒﾝﾄ"
        Me.btn4_専門職コメント._My文字列フォント = Nothing
        Me.btn4_専門職コメント._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn4_専門職コメント._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn4_専門職コメント._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn4_専門職コメント._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn4_専門職コメント._My無効_表面色 = System.Drawing.Color.White
        Me.btn4_専門職コメント._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn4_専門職コメント._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn4_専門職コメント._My通常_文字色 = System.Drawing.Color.Black
        Me.btn4_専門職コメント._My通常_表面色 = System.Drawing.Color.White
        Me.btn4_専門職コメント._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn4_専門職コメント._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn4_専門職コメント._My選択中_文字色 = System.Drawing.Color.White
        Me.btn4_専門職コメント._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn4_専門職コメント.Location = New System.Drawing.Point(279, 24)
        Me.btn4_専門職コメント.Name = "btn4_専門職コメント"
        Me.btn4_専門職コメント.Size = New System.Drawing.Size(90, 18)
        Me.btn4_専門職コメント.TabIndex = 295
        '
        'btn9_専門職アセスメント
        '
        Me.btn9_専門職アセスメント._MyIs選択状態 = False
        Me.btn9_専門職アセスメント._Myツールチップ = ""
        Me.btn9_専門職アセスメント._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn9_専門職アセスメント._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn9_専門職アセスメント._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn9_専門職アセスメント._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn9_専門職アセスメント._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn9_専門職アセスメント._My文字列 = "専門職ｱｾｽﾒﾝﾄ"
        Me.btn9_専門職アセスメント._My文字列フォント = Nothing
        Me.btn9_専門職アセスメント._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn9_専門職アセスメント._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn9_専門職アセスメント._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn9_専門職アセスメント._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn9_専門職アセスメント._My無効_表面色 = System.Drawing.Color.White
        Me.btn9_専門職アセスメント._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn9_専門職アセスメント._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn9_専門職アセスメント._My通常_文字色 = System.Drawing.Color.Black
        Me.btn9_専門職アセスメント._My通常_表面色 = System.Drawing.Color.White
        Me.btn9_専門職アセスメント._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn9_専門職アセスメント._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn9_専門職アセスメント._My選択中_文字色 = System.Drawing.Color.White
        Me.btn9_専門職アセスメント._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn9_専門職アセスメント.Location = New System.Drawing.Point(740, 24)
        Me.btn9_専門職アセスメント.Name = "btn9_専門職アセスメント"
        Me.btn9_専門職アセスメント.Size = New System.Drawing.Size(90, 18)
        Me.btn9_専門職アセスメント.TabIndex = 305
        '
        'lbl4_専門職コメント
        '
        Me.lbl4_専門職コメント.BackColor = System.Drawing.Color.White
        Me.lbl4_専門職コメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl4_専門職コメント.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl4_専門職コメント.Location = New System.Drawing.Point(279, 44)
        Me.lbl4_専門職コメント.Name = "lbl4_専門職コメント"
        Me.lbl4_専門職コメント.Size = New System.Drawing.Size(90, 16)
        Me.lbl4_専門職コメント.TabIndex = 296
        Me.lbl4_専門職コメント.Text = "H22.04.01"
        Me.lbl4_専門職コメント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl8_見直し判定
        '
        Me.lbl8_見直し判定.BackColor = System.Drawing.Color.White
        Me.lbl8_見直し判定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl8_見直し判定.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl8_見直し判定.Location = New System.Drawing.Point(648, 44)
        Me.lbl8_見直し判定.Name = "lbl8_見直し判定"
        Me.lbl8_見直し判定.Size = New System.Drawing.Size(90, 16)
        Me.lbl8_見直し判定.TabIndex = 304
        Me.lbl8_見直し判定.Text = "01:H22.04.01"
        Me.lbl8_見直し判定.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn5_判定会議
        '
        Me.btn5_判定会議._MyIs選択状態 = False
        Me.btn5_判定会議._Myツールチップ = ""
        Me.btn5_判定会議._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn5_判定会議._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn5_判定会議._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn5_判定会議._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn5_判定会議._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn5_判定会議._My文字列 = "判定会議"
        Me.btn5_判定会議._My文字列フォント = Nothing
        Me.btn5_判定会議._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn5_判定会議._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn5_判定会議._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn5_判定会議._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn5_判定会議._My無効_表面色 = System.Drawing.Color.White
        Me.btn5_判定会議._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn5_判定会議._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn5_判定会議._My通常_文字色 = System.Drawing.Color.Black
        Me.btn5_判定会議._My通常_表面色 = System.Drawing.Color.White
        Me.btn5_判定会議._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn5_判定会議._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn5_判定会議._My選択中_文字色 = System.Drawing.Color.White
        Me.btn5_判定会議._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn5_判定会議.Location = New System.Drawing.Point(371, 24)
        Me.btn5_判定会議.Name = "btn5_判定会議"
        Me.btn5_判定会議.Size = New System.Drawing.Size(90, 18)
        Me.btn5_判定会議.TabIndex = 297
        '
        'btb8_見直し判定
        '
        Me.btb8_見直し判定._MyIs選択状態 = False
        Me.btb8_見直し判定._Myツールチップ = ""
        Me.btb8_見直し判定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btb8_見直し判定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btb8_見直し判定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btb8_見直し判定._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btb8_見直し判定._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btb8_見直し判定._My文字列 = "見直し判定"
        Me.btb8_見直し判定._My文字列フォント = Nothing
        Me.btb8_見直し判定._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btb8_見直し判定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btb8_見直し判定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btb8_見直し判定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btb8_見直し判定._My無効_表面色 = System.Drawing.Color.White
        Me.btb8_見直し判定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btb8_見直し判定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btb8_見直し判定._My通常_文字色 = System.Drawing.Color.Black
        Me.btb8_見直し判定._My通常_表面色 = System.Drawing.Color.White
        Me.btb8_見直し判定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btb8_見直し判定._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btb8_見直し判定._My選択中_文字色 = System.Drawing.Color.White
        Me.btb8_見直し判定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btb8_見直し判定.Location = New System.Drawing.Point(648, 24)
        Me.btb8_見直し判定.Name = "btb8_見直し判定"
        Me.btb8_見直し判定.Size = New System.Drawing.Size(90, 18)
        Me.btb8_見直し判定.TabIndex = 303
        '
        'lbl5_判定会議
        '
        Me.lbl5_判定会議.BackColor = System.Drawing.Color.White
        Me.lbl5_判定会議.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl5_判定会議.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl5_判定会議.Location = New System.Drawing.Point(371, 44)
        Me.lbl5_判定会議.Name = "lbl5_判定会議"
        Me.lbl5_判定会議.Size = New System.Drawing.Size(90, 16)
        Me.lbl5_判定会議.TabIndex = 298
        Me.lbl5_判定会議.Text = "H22.04.01"
        Me.lbl5_判定会議.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl7_ICFアセスメント
        '
        Me.lbl7_ICFアセスメント.BackColor = System.Drawing.Color.White
        Me.lbl7_ICFアセスメント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl7_ICFアセスメント.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl7_ICFアセスメント.Location = New System.Drawing.Point(556, 44)
        Me.lbl7_ICFアセスメント.Name = "lbl7_ICFアセスメント"
        Me.lbl7_ICFアセスメント.Size = New System.Drawing.Size(90, 16)
        Me.lbl7_ICFアセスメント.TabIndex = 302
        Me.lbl7_ICFアセスメント.Text = "02:H22.04.01"
        Me.lbl7_ICFアセスメント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn6_暫定プラン
        '
        Me.btn6_暫定プラン._MyIs選択状態 = False
        Me.btn6_暫定プラン._Myツールチップ = ""
        Me.btn6_暫定プラン._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn6_暫定プラン._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn6_暫定プラン._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn6_暫定プラン._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn6_暫定プラン._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn6_暫定プラン._My文字列 = "暫定プラン"
        Me.btn6_暫定プラン._My文字列フォント = Nothing
        Me.btn6_暫定プラン._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn6_暫定プラン._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn6_暫定プラン._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn6_暫定プラン._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn6_暫定プラン._My無効_表面色 = System.Drawing.Color.White
        Me.btn6_暫定プラン._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn6_暫定プラン._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn6_暫定プラン._My通常_文字色 = System.Drawing.Color.Black
        Me.btn6_暫定プラン._My通常_表面色 = System.Drawing.Color.White
        Me.btn6_暫定プラン._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn6_暫定プラン._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn6_暫定プラン._My選択中_文字色 = System.Drawing.Color.White
        Me.btn6_暫定プラン._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn6_暫定プラン.Location = New System.Drawing.Point(463, 24)
        Me.btn6_暫定プラン.Name = "btn6_暫定プラン"
        Me.btn6_暫定プラン.Size = New System.Drawing.Size(90, 18)
        Me.btn6_暫定プラン.TabIndex = 299
        '
        'btn7_ICF
        '
        Me.btn7_ICF._MyIs選択状態 = False
        Me.btn7_ICF._Myツールチップ = ""
        Me.btn7_ICF._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn7_ICF._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn7_ICF._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn7_ICF._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn7_ICF._Myボタンタイプ = FCLib.en.ButtonType.ON_OFF_保持
        Me.btn7_ICF._My文字列 = "ICFｱｾｽﾒﾝﾄ"
        Me.btn7_ICF._My文字列フォント = Nothing
        Me.btn7_ICF._My文字表示位置 = FCLib.en.文字列表示位置.中央_中央
        Me.btn7_ICF._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn7_ICF._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn7_ICF._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn7_ICF._My無効_表面色 = System.Drawing.Color.White
        Me.btn7_ICF._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn7_ICF._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn7_ICF._My通常_文字色 = System.Drawing.Color.Black
        Me.btn7_ICF._My通常_表面色 = System.Drawing.Color.White
        Me.btn7_ICF._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn7_ICF._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn7_ICF._My選択中_文字色 = System.Drawing.Color.White
        Me.btn7_ICF._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn7_ICF.Location = New System.Drawing.Point(556, 24)
        Me.btn7_ICF.Name = "btn7_ICF"
        Me.btn7_ICF.Size = New System.Drawing.Size(90, 18)
        Me.btn7_ICF.TabIndex = 301
        '
        'lbl6_暫定プラン
        '
        Me.lbl6_暫定プラン.BackColor = System.Drawing.Color.White
        Me.lbl6_暫定プラン.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl6_暫定プラン.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbl6_暫定プラン.Location = New System.Drawing.Point(463, 44)
        Me.lbl6_暫定プラン.Name = "lbl6_暫定プラン"
        Me.lbl6_暫定プラン.Size = New System.Drawing.Size(90, 16)
        Me.lbl6_暫定プラン.TabIndex = 300
        Me.lbl6_暫定プラン.Text = "H22.04.01"
        Me.lbl6_暫定プラン.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MyR4_PageButton
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.My3Dパネル1)
        Me.Controls.Add(Me.My3Dパネル4)
        Me.Controls.Add(Me.lbl1_インテーク)
        Me.Controls.Add(Me.My3Dパネル3)
        Me.Controls.Add(Me.btn1_インテーク)
        Me.Controls.Add(Me.My3Dパネル2)
        Me.Controls.Add(Me.btn2_プレインテーク)
        Me.Controls.Add(Me.lbl2_プレインテーク)
        Me.Controls.Add(Me.lbl10_サービス計画)
        Me.Controls.Add(Me.btn3_適正アセスメント)
        Me.Controls.Add(Me.btn10_サービス計画)
        Me.Controls.Add(Me.lbl3_適正アセスメント)
        Me.Controls.Add(Me.lbl9_専門職アセスメント)
        Me.Controls.Add(Me.btn4_専門職コメント)
        Me.Controls.Add(Me.btn9_専門職アセスメント)
        Me.Controls.Add(Me.lbl4_専門職コメント)
        Me.Controls.Add(Me.lbl8_見直し判定)
        Me.Controls.Add(Me.btn5_判定会議)
        Me.Controls.Add(Me.btb8_見直し判定)
        Me.Controls.Add(Me.lbl5_判定会議)
        Me.Controls.Add(Me.lbl7_ICFアセスメント)
        Me.Controls.Add(Me.btn6_暫定プラン)
        Me.Controls.Add(Me.btn7_ICF)
        Me.Controls.Add(Me.lbl6_暫定プラン)
        Me.Name = "MyR4_PageButton"
        Me.Size = New System.Drawing.Size(925, 62)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents My3Dパネル1 As My3Dパネル
    Friend WithEvents My3Dパネル4 As My3Dパネル
    Friend WithEvents lbl1_インテーク As Label
    Friend WithEvents My3Dパネル3 As My3Dパネル
    Friend WithEvents btn1_インテーク As MyButton
    Friend WithEvents My3Dパネル2 As My3Dパネル
    Friend WithEvents btn2_プレインテーク As MyButton
    Friend WithEvents lbl2_プレインテーク As Label
    Friend WithEvents lbl10_サービス計画 As Label
    Friend WithEvents btn3_適正アセスメント As MyButton
    Friend WithEvents btn10_サービス計画 As MyButton
    Friend WithEvents lbl3_適正アセスメント As Label
    Friend WithEvents lbl9_専門職アセスメント As Label
    Friend WithEvents btn4_専門職コメント As MyButton
    Friend WithEvents btn9_専門職アセスメント As MyButton
    Friend WithEvents lbl4_専門職コメント As Label
    Friend WithEvents lbl8_見直し判定 As Label
    Friend WithEvents btn5_判定会議 As MyButton
    Friend WithEvents btb8_見直し判定 As MyButton
    Friend WithEvents lbl5_判定会議 As Label
    Friend WithEvents lbl7_ICFアセスメント As Label
    Friend WithEvents btn6_暫定プラン As MyButton
    Friend WithEvents btn7_ICF As MyButton
    Friend WithEvents lbl6_暫定プラン As Label

End Class
