<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My改善報告_コメント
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl記入者_タイトル = New System.Windows.Forms.Label()
        Me.lbl項目名 = New System.Windows.Forms.Label()
        Me.txt内容 = New 施設版.TransTextbox()
        Me.btn削除 = New 施設版.MyButton()
        Me.Pnl写真 = New System.Windows.Forms.Panel()
        Me.MyImage5 = New 施設版.MyImage()
        Me.MyImage4 = New 施設版.MyImage()
        Me.MyImage3 = New 施設版.MyImage()
        Me.MyImage2 = New 施設版.MyImage()
        Me.MyImage1 = New 施設版.MyImage()
        Me.MyImage表示 = New 施設版.MyImage()
        Me.lbl提案 = New System.Windows.Forms.Label()
        Me.lbl予防 = New System.Windows.Forms.Label()
        Me.lbl苦情 = New System.Windows.Forms.Label()
        Me.lblヒヤリ = New System.Windows.Forms.Label()
        Me.lbl事故 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MyCombo記入者 = New 施設版.MyCombo職員情報()
        Me.Pnl写真.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl記入者_タイトル
        '
        Me.lbl記入者_タイトル.AutoSize = True
        Me.lbl記入者_タイトル.Location = New System.Drawing.Point(6, 9)
        Me.lbl記入者_タイトル.Name = "lbl記入者_タイトル"
        Me.lbl記入者_タイトル.Size = New System.Drawing.Size(53, 12)
        Me.lbl記入者_タイトル.TabIndex = 421
        Me.lbl記入者_タイトル.Text = "記入者："
        '
        'lbl項目名
        '
        Me.lbl項目名.AutoSize = True
        Me.lbl項目名.Location = New System.Drawing.Point(12, 35)
        Me.lbl項目名.Name = "lbl項目名"
        Me.lbl項目名.Size = New System.Drawing.Size(53, 12)
        Me.lbl項目名.TabIndex = 419
        Me.lbl項目名.Text = "状況説明"
        '
        'txt内容
        '
        Me.txt内容._BackColor = System.Drawing.SystemColors.Window
        Me.txt内容._MyText = ""
        Me.txt内容._ReadOnly = False
        Me.txt内容.Location = New System.Drawing.Point(14, 51)
        Me.txt内容.MaxLength = 32767
        Me.txt内容.Name = "txt内容"
        Me.txt内容.Size = New System.Drawing.Size(489, 48)
        Me.txt内容.TabIndex = 418
        Me.txt内容.入力行数 = 2
        Me.txt内容.行数 = 3
        '
        'btn削除
        '
        Me.btn削除._MyIs選択状態 = False
        Me.btn削除._Myツールチップ = "フォローを削除"
        Me.btn削除._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn削除._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn削除._Myボタンタイプ = FCLib.en.ButtonType.Flat
        Me.btn削除._My文字列 = "×"
        Me.btn削除._My文字列フォント = Nothing
        Me.btn削除._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn削除._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn削除._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn削除._My無効_表面色 = System.Drawing.Color.White
        Me.btn削除._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn削除._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My通常_文字色 = System.Drawing.Color.Black
        Me.btn削除._My通常_表面色 = System.Drawing.Color.White
        Me.btn削除._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn削除._My選択中_文字色 = System.Drawing.Color.White
        Me.btn削除._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn削除.Location = New System.Drawing.Point(611, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(25, 18)
        Me.btn削除.TabIndex = 429
        '
        'Pnl写真
        '
        Me.Pnl写真.Controls.Add(Me.MyImage5)
        Me.Pnl写真.Controls.Add(Me.MyImage4)
        Me.Pnl写真.Controls.Add(Me.MyImage3)
        Me.Pnl写真.Controls.Add(Me.MyImage2)
        Me.Pnl写真.Controls.Add(Me.MyImage1)
        Me.Pnl写真.Location = New System.Drawing.Point(14, 107)
        Me.Pnl写真.Name = "Pnl写真"
        Me.Pnl写真.Size = New System.Drawing.Size(611, 307)
        Me.Pnl写真.TabIndex = 431
        '
        'MyImage5
        '
        Me.MyImage5._IsOrg拡大率 = False
        Me.MyImage5._IsThumbnail = True
        Me.MyImage5._Isコンテクスト非表示 = False
        Me.MyImage5._Isサイズ変換 = False
        Me.MyImage5._Jpeg形式で保存 = False
        Me.MyImage5._MyOrgImage = Nothing
        Me.MyImage5._初期表示Image = Nothing
        Me.MyImage5._変換サイズHeight = 768
        Me.MyImage5._変換サイズWidth = 1024
        Me.MyImage5.AllowDrop = True
        Me.MyImage5.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage5.Location = New System.Drawing.Point(460, 158)
        Me.MyImage5.Name = "MyImage5"
        Me.MyImage5.Size = New System.Drawing.Size(140, 140)
        Me.MyImage5.TabIndex = 436
        '
        'MyImage4
        '
        Me.MyImage4._IsOrg拡大率 = False
        Me.MyImage4._IsThumbnail = True
        Me.MyImage4._Isコンテクスト非表示 = False
        Me.MyImage4._Isサイズ変換 = False
        Me.MyImage4._Jpeg形式で保存 = False
        Me.MyImage4._MyOrgImage = Nothing
        Me.MyImage4._初期表示Image = Nothing
        Me.MyImage4._変換サイズHeight = 768
        Me.MyImage4._変換サイズWidth = 1024
        Me.MyImage4.AllowDrop = True
        Me.MyImage4.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage4.Location = New System.Drawing.Point(313, 158)
        Me.MyImage4.Name = "MyImage4"
        Me.MyImage4.Size = New System.Drawing.Size(140, 140)
        Me.MyImage4.TabIndex = 435
        '
        'MyImage3
        '
        Me.MyImage3._IsOrg拡大率 = False
        Me.MyImage3._IsThumbnail = True
        Me.MyImage3._Isコンテクスト非表示 = False
        Me.MyImage3._Isサイズ変換 = False
        Me.MyImage3._Jpeg形式で保存 = False
        Me.MyImage3._MyOrgImage = Nothing
        Me.MyImage3._初期表示Image = Nothing
        Me.MyImage3._変換サイズHeight = 768
        Me.MyImage3._変換サイズWidth = 1024
        Me.MyImage3.AllowDrop = True
        Me.MyImage3.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage3.Location = New System.Drawing.Point(461, 10)
        Me.MyImage3.Name = "MyImage3"
        Me.MyImage3.Size = New System.Drawing.Size(140, 140)
        Me.MyImage3.TabIndex = 434
        '
        'MyImage2
        '
        Me.MyImage2._IsOrg拡大率 = False
        Me.MyImage2._IsThumbnail = True
        Me.MyImage2._Isコンテクスト非表示 = False
        Me.MyImage2._Isサイズ変換 = False
        Me.MyImage2._Jpeg形式で保存 = False
        Me.MyImage2._MyOrgImage = Nothing
        Me.MyImage2._初期表示Image = Nothing
        Me.MyImage2._変換サイズHeight = 768
        Me.MyImage2._変換サイズWidth = 1024
        Me.MyImage2.AllowDrop = True
        Me.MyImage2.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage2.Location = New System.Drawing.Point(313, 10)
        Me.MyImage2.Name = "MyImage2"
        Me.MyImage2.Size = New System.Drawing.Size(140, 140)
        Me.MyImage2.TabIndex = 433
        '
        'MyImage1
        '
        Me.MyImage1._IsOrg拡大率 = False
        Me.MyImage1._IsThumbnail = True
        Me.MyImage1._Isコンテクスト非表示 = False
        Me.MyImage1._Isサイズ変換 = False
        Me.MyImage1._Jpeg形式で保存 = False
        Me.MyImage1._MyOrgImage = Nothing
        Me.MyImage1._初期表示Image = Nothing
        Me.MyImage1._変換サイズHeight = 768
        Me.MyImage1._変換サイズWidth = 1024
        Me.MyImage1.AllowDrop = True
        Me.MyImage1.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage1.Location = New System.Drawing.Point(7, 4)
        Me.MyImage1.Name = "MyImage1"
        Me.MyImage1.Size = New System.Drawing.Size(300, 300)
        Me.MyImage1.TabIndex = 432
        '
        'MyImage表示
        '
        Me.MyImage表示._IsOrg拡大率 = False
        Me.MyImage表示._IsThumbnail = False
        Me.MyImage表示._Isコンテクスト非表示 = False
        Me.MyImage表示._Isサイズ変換 = False
        Me.MyImage表示._Jpeg形式で保存 = False
        Me.MyImage表示._MyOrgImage = Nothing
        Me.MyImage表示._初期表示Image = Nothing
        Me.MyImage表示._変換サイズHeight = 768
        Me.MyImage表示._変換サイズWidth = 1024
        Me.MyImage表示.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage表示.Location = New System.Drawing.Point(508, 3)
        Me.MyImage表示.Name = "MyImage表示"
        Me.MyImage表示.Size = New System.Drawing.Size(100, 100)
        Me.MyImage表示.TabIndex = 432
        '
        'lbl提案
        '
        Me.lbl提案.AutoSize = True
        Me.lbl提案.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl提案.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl提案.ForeColor = System.Drawing.Color.Blue
        Me.lbl提案.Location = New System.Drawing.Point(473, 10)
        Me.lbl提案.Name = "lbl提案"
        Me.lbl提案.Size = New System.Drawing.Size(29, 11)
        Me.lbl提案.TabIndex = 437
        Me.lbl提案.Text = "提案"
        '
        'lbl予防
        '
        Me.lbl予防.AutoSize = True
        Me.lbl予防.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl予防.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl予防.ForeColor = System.Drawing.Color.Blue
        Me.lbl予防.Location = New System.Drawing.Point(415, 10)
        Me.lbl予防.Name = "lbl予防"
        Me.lbl予防.Size = New System.Drawing.Size(29, 11)
        Me.lbl予防.TabIndex = 436
        Me.lbl予防.Text = "予防"
        '
        'lbl苦情
        '
        Me.lbl苦情.AutoSize = True
        Me.lbl苦情.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl苦情.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl苦情.ForeColor = System.Drawing.Color.Blue
        Me.lbl苦情.Location = New System.Drawing.Point(444, 10)
        Me.lbl苦情.Name = "lbl苦情"
        Me.lbl苦情.Size = New System.Drawing.Size(29, 11)
        Me.lbl苦情.TabIndex = 435
        Me.lbl苦情.Text = "苦情"
        '
        'lblヒヤリ
        '
        Me.lblヒヤリ.AutoSize = True
        Me.lblヒヤリ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblヒヤリ.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヒヤリ.ForeColor = System.Drawing.Color.Blue
        Me.lblヒヤリ.Location = New System.Drawing.Point(390, 10)
        Me.lblヒヤリ.Name = "lblヒヤリ"
        Me.lblヒヤリ.Size = New System.Drawing.Size(23, 11)
        Me.lblヒヤリ.TabIndex = 434
        Me.lblヒヤリ.Text = "ﾋﾔﾘ"
        '
        'lbl事故
        '
        Me.lbl事故.AutoSize = True
        Me.lbl事故.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl事故.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl事故.ForeColor = System.Drawing.Color.Blue
        Me.lbl事故.Location = New System.Drawing.Point(359, 10)
        Me.lbl事故.Name = "lbl事故"
        Me.lbl事故.Size = New System.Drawing.Size(29, 11)
        Me.lbl事故.TabIndex = 433
        Me.lbl事故.Text = "事故"
        '
        'MyCombo記入者
        '
        Me.MyCombo記入者._Isリスト先頭に空行あり = True
        Me.MyCombo記入者._Selected職員Key = ""
        Me.MyCombo記入者._指定サービス種類 = Nothing
        Me.MyCombo記入者._空行のキャプション = ""
        Me.MyCombo記入者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo記入者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyCombo記入者.FormattingEnabled = True
        Me.MyCombo記入者.Location = New System.Drawing.Point(54, 3)
        Me.MyCombo記入者.Name = "MyCombo記入者"
        Me.MyCombo記入者.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo記入者.TabIndex = 438
        '
        'My改善報告_コメント
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.MyCombo記入者)
        Me.Controls.Add(Me.lbl提案)
        Me.Controls.Add(Me.lbl予防)
        Me.Controls.Add(Me.lbl苦情)
        Me.Controls.Add(Me.lblヒヤリ)
        Me.Controls.Add(Me.lbl事故)
        Me.Controls.Add(Me.MyImage表示)
        Me.Controls.Add(Me.Pnl写真)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.lbl記入者_タイトル)
        Me.Controls.Add(Me.lbl項目名)
        Me.Controls.Add(Me.txt内容)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "My改善報告_コメント"
        Me.Size = New System.Drawing.Size(639, 423)
        Me.Pnl写真.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl記入者_タイトル As System.Windows.Forms.Label
    Friend WithEvents lbl項目名 As System.Windows.Forms.Label
    Friend WithEvents txt内容 As TransTextbox
    Friend WithEvents btn削除 As 施設版.MyButton
    Friend WithEvents Pnl写真 As System.Windows.Forms.Panel
    Friend WithEvents MyImage1 As MyImage
    Friend WithEvents MyImage5 As MyImage
    Friend WithEvents MyImage4 As MyImage
    Friend WithEvents MyImage3 As MyImage
    Friend WithEvents MyImage2 As MyImage
    Friend WithEvents MyImage表示 As MyImage
    Friend WithEvents lbl提案 As System.Windows.Forms.Label
    Friend WithEvents lbl予防 As System.Windows.Forms.Label
    Friend WithEvents lbl苦情 As System.Windows.Forms.Label
    Friend WithEvents lblヒヤリ As System.Windows.Forms.Label
    Friend WithEvents lbl事故 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents MyCombo記入者 As MyCombo職員情報
End Class
