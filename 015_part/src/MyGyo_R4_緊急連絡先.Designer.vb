<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyGyo_R4_緊急連絡先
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn削除 = New 施設版.MyButton()
        Me.MyHistoryCombo4 = New 施設版.MyHistoryCombo()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt住所1_連絡先1 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_連絡先1 = New 施設版.MyHistoryCombo()
        Me.hist都道府県_連絡先1 = New 施設版.MyHistoryCombo()
        Me.MyTel5 = New 施設版.MyTel()
        Me.tel連絡先１ = New 施設版.MyTel()
        Me.zip連絡先1 = New 施設版.MyYubin()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt住所2_連絡先1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.btn削除)
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txt住所1_連絡先1)
        Me.GroupBox3.Controls.Add(Me.hist市区町村_連絡先1)
        Me.GroupBox3.Controls.Add(Me.hist都道府県_連絡先1)
        Me.GroupBox3.Controls.Add(Me.MyTel5)
        Me.GroupBox3.Controls.Add(Me.tel連絡先１)
        Me.GroupBox3.Controls.Add(Me.zip連絡先1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txt住所2_連絡先1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(614, 117)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        '
        'btn削除
        '
        Me.btn削除._MyIs選択状態 = False
        Me.btn削除._Myツールチップ = ""
        Me.btn削除._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn削除._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn削除._Myボタンタイプ = FCLib.en.ButtonType.フォーカス可能
        Me.btn削除._My文字列 = "×"
        Me.btn削除._My文字列フォント = Nothing
        Me.btn削除._My文字表示位置 = FCLib.en.文字列表示位置.中央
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
        Me.btn削除.Location = New System.Drawing.Point(585, 18)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(20, 20)
        Me.btn削除.TabIndex = 44
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 6
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "続柄"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(51, 46)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo4.TabIndex = 37
        Me.MyHistoryCombo4.Tag = "連絡先１_続柄,varchar,12"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(51, 17)
        Me.TextBox6.MaxLength = 13
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(120, 19)
        Me.TextBox6.TabIndex = 35
        Me.TextBox6.Tag = "連絡先１_氏名,varchar,26"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "氏名"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "続柄"
        '
        'txt住所1_連絡先1
        '
        Me.txt住所1_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所1_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所1_連絡先1.Location = New System.Drawing.Point(294, 66)
        Me.txt住所1_連絡先1.MaxLength = 25
        Me.txt住所1_連絡先1.Name = "txt住所1_連絡先1"
        Me.txt住所1_連絡先1.Size = New System.Drawing.Size(314, 20)
        Me.txt住所1_連絡先1.TabIndex = 6
        Me.txt住所1_連絡先1.Tag = "連絡先１_住所_その他,varchar,100"
        '
        'hist市区町村_連絡先1
        '
        Me.hist市区町村_連絡先1._MyMax漢字文字数 = 0
        Me.hist市区町村_連絡先1._Myかな漢字モード = True
        Me.hist市区町村_連絡先1._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_連絡先1._Myツールチップ = Nothing
        Me.hist市区町村_連絡先1._Myデータ取得または設定 = ""
        Me.hist市区町村_連絡先1._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_連絡先1.BackColor = System.Drawing.Color.White
        Me.hist市区町村_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_連絡先1.Location = New System.Drawing.Point(294, 40)
        Me.hist市区町村_連絡先1.Name = "hist市区町村_連絡先1"
        Me.hist市区町村_連絡先1.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_連絡先1.TabIndex = 5
        Me.hist市区町村_連絡先1.Tag = "連絡先１_住所_市区町村,varchar,25"
        '
        'hist都道府県_連絡先1
        '
        Me.hist都道府県_連絡先1._MyMax漢字文字数 = 0
        Me.hist都道府県_連絡先1._Myかな漢字モード = True
        Me.hist都道府県_連絡先1._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_連絡先1._Myツールチップ = Nothing
        Me.hist都道府県_連絡先1._Myデータ取得または設定 = ""
        Me.hist都道府県_連絡先1._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_連絡先1.BackColor = System.Drawing.Color.White
        Me.hist都道府県_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_連絡先1.Location = New System.Drawing.Point(205, 39)
        Me.hist都道府県_連絡先1.Name = "hist都道府県_連絡先1"
        Me.hist都道府県_連絡先1.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_連絡先1.TabIndex = 4
        Me.hist都道府県_連絡先1.Tag = "連絡先１_住所_都道府県,varchar,25"
        '
        'MyTel5
        '
        Me.MyTel5._My電話番号 = ""
        Me.MyTel5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel5.Location = New System.Drawing.Point(436, 17)
        Me.MyTel5.Name = "MyTel5"
        Me.MyTel5.Size = New System.Drawing.Size(85, 21)
        Me.MyTel5.TabIndex = 1
        Me.MyTel5.Tag = "連絡先１_携帯番号,varchar,18"
        '
        'tel連絡先１
        '
        Me.tel連絡先１._My電話番号 = ""
        Me.tel連絡先１.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel連絡先１.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel連絡先１.Location = New System.Drawing.Point(298, 17)
        Me.tel連絡先１.Name = "tel連絡先１"
        Me.tel連絡先１.Size = New System.Drawing.Size(85, 23)
        Me.tel連絡先１.TabIndex = 0
        Me.tel連絡先１.Tag = "連絡先１_電話番号,varchar,18"
        '
        'zip連絡先1
        '
        Me.zip連絡先1._My郵便番号 = ""
        Me.zip連絡先1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip連絡先1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip連絡先1.Location = New System.Drawing.Point(205, 18)
        Me.zip連絡先1.Name = "zip連絡先1"
        Me.zip連絡先1.Size = New System.Drawing.Size(63, 28)
        Me.zip連絡先1.TabIndex = 3
        Me.zip連絡先1.Tag = "連絡先１_住所_郵便番号,varchar,8"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(385, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 12)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "携帯TEL"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(271, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 12)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "TEL"
        '
        'txt住所2_連絡先1
        '
        Me.txt住所2_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_連絡先1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_連絡先1.Location = New System.Drawing.Point(294, 88)
        Me.txt住所2_連絡先1.MaxLength = 25
        Me.txt住所2_連絡先1.Name = "txt住所2_連絡先1"
        Me.txt住所2_連絡先1.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2_連絡先1.TabIndex = 7
        Me.txt住所2_連絡先1.Tag = "連絡先１_住所_その他2,varchar,100"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(188, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "〒"
        '
        'MyGyo_R4_緊急連絡先
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "MyGyo_R4_緊急連絡先"
        Me.Size = New System.Drawing.Size(621, 121)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents MyHistoryCombo4 As MyHistoryCombo
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt住所1_連絡先1 As System.Windows.Forms.TextBox
    Friend WithEvents hist市区町村_連絡先1 As MyHistoryCombo
    Friend WithEvents hist都道府県_連絡先1 As MyHistoryCombo
    Friend WithEvents MyTel5 As MyTel
    Friend WithEvents tel連絡先１ As MyTel
    Friend WithEvents zip連絡先1 As MyYubin
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt住所2_連絡先1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As MyButton
End Class
