<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My介護支援経過_行
    Inherits My記録系_行_基本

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
        Me.components = New System.ComponentModel.Container()
        Me.年月日 = New MyDate()
        Me.時刻 = New MyTime()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.印刷オプション = New System.Windows.Forms.CheckBox()
        Me.強調印字オプション = New System.Windows.Forms.CheckBox()
        Me.支援経過内容 = New TransTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb分類 = New MySentakuCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl行番号 = New System.Windows.Forms.Label()
        Me.利用者氏名 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb場所 = New MySentakuCombo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbサービス区分 = New System.Windows.Forms.GroupBox()
        Me.chk通所 = New System.Windows.Forms.CheckBox()
        Me.chk短期 = New System.Windows.Forms.CheckBox()
        Me.chk入所 = New System.Windows.Forms.CheckBox()
        Me.MyImage1 = New MyImage()
        Me.chk写真 = New System.Windows.Forms.CheckBox()
        Me.chk情報公開 = New System.Windows.Forms.CheckBox()
        Me.報告者 = New MyCombo職員情報()
        Me.gbサービス区分.SuspendLayout()
        Me.SuspendLayout()
        '
        '年月日
        '
        Me.年月日._MyIsReadOnly = False
        Me.年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.年月日._MyIsボタン表示 = True
        Me.年月日._My日付 = New Date(0)
        Me.年月日.BackColor = System.Drawing.Color.White
        Me.年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.年月日.Location = New System.Drawing.Point(15, 28)
        Me.年月日.Name = "年月日"
        Me.年月日.Size = New System.Drawing.Size(126, 19)
        Me.年月日.TabIndex = 0
        '
        '時刻
        '
        Me.時刻.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.時刻.Location = New System.Drawing.Point(50, 48)
        Me.時刻.Name = "時刻"
        Me.時刻.Size = New System.Drawing.Size(38, 19)
        Me.時刻.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 119
        Me.Label11.Text = "時刻"
        '
        '印刷オプション
        '
        Me.印刷オプション.AutoSize = True
        Me.印刷オプション.ForeColor = System.Drawing.Color.Blue
        Me.印刷オプション.Location = New System.Drawing.Point(19, 86)
        Me.印刷オプション.Name = "印刷オプション"
        Me.印刷オプション.Size = New System.Drawing.Size(72, 16)
        Me.印刷オプション.TabIndex = 122
        Me.印刷オプション.Text = "印刷対象" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.印刷オプション.UseVisualStyleBackColor = True
        '
        '強調印字オプション
        '
        Me.強調印字オプション.AutoSize = True
        Me.強調印字オプション.Location = New System.Drawing.Point(19, 69)
        Me.強調印字オプション.Name = "強調印字オプション"
        Me.強調印字オプション.Size = New System.Drawing.Size(120, 16)
        Me.強調印字オプション.TabIndex = 121
        Me.強調印字オプション.Text = "強調（太字）印刷"
        Me.強調印字オプション.UseVisualStyleBackColor = True
        '
        '支援経過内容
        '
        Me.支援経過内容._BackColor = System.Drawing.SystemColors.Window
        Me.支援経過内容._hasMaxHeight = False
        Me.支援経過内容._MyText = ""
        Me.支援経過内容._ReadOnly = False
        Me.支援経過内容.Location = New System.Drawing.Point(168, 29)
        Me.支援経過内容.MaxLength = 4000
        Me.支援経過内容.Name = "支援経過内容"
        Me.支援経過内容.Size = New System.Drawing.Size(322, 132)
        Me.支援経過内容.TabIndex = 124
        Me.支援経過内容.入力行数 = 10
        Me.支援経過内容.行数 = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "分類"
        '
        'cmb分類
        '
        Me.cmb分類._MyMax漢字文字数 = CType(0, Short)
        Me.cmb分類._Myかな漢字モード = False
        Me.cmb分類._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb分類._Myツールチップ = Nothing
        Me.cmb分類._Myデータ取得または設定 = ""
        Me.cmb分類._Myヒストリ項目名 = Nothing
        Me.cmb分類.BackColor = System.Drawing.Color.AliceBlue
        Me.cmb分類.Location = New System.Drawing.Point(35, 3)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(127, 20)
        Me.cmb分類.TabIndex = 123
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "報告者"
        '
        'lbl行番号
        '
        Me.lbl行番号.AutoSize = True
        Me.lbl行番号.Location = New System.Drawing.Point(449, 11)
        Me.lbl行番号.Name = "lbl行番号"
        Me.lbl行番号.Size = New System.Drawing.Size(41, 12)
        Me.lbl行番号.TabIndex = 129
        Me.lbl行番号.Text = "Label3"
        '
        '利用者氏名
        '
        Me.利用者氏名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.利用者氏名.FormattingEnabled = True
        Me.利用者氏名.Location = New System.Drawing.Point(3, 3)
        Me.利用者氏名.Name = "利用者氏名"
        Me.利用者氏名.Size = New System.Drawing.Size(126, 20)
        Me.利用者氏名.TabIndex = 131
        Me.利用者氏名.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "場所"
        '
        'cmb場所
        '
        Me.cmb場所._MyMax漢字文字数 = CType(0, Short)
        Me.cmb場所._Myかな漢字モード = False
        Me.cmb場所._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb場所._Myツールチップ = Nothing
        Me.cmb場所._Myデータ取得または設定 = ""
        Me.cmb場所._Myヒストリ項目名 = ""
        Me.cmb場所.BackColor = System.Drawing.Color.White
        Me.cmb場所.Location = New System.Drawing.Point(47, 101)
        Me.cmb場所.Name = "cmb場所"
        Me.cmb場所.Size = New System.Drawing.Size(97, 20)
        Me.cmb場所.TabIndex = 133
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(3, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(486, 1)
        Me.Panel1.TabIndex = 134
        '
        'gbサービス区分
        '
        Me.gbサービス区分.Controls.Add(Me.chk通所)
        Me.gbサービス区分.Controls.Add(Me.chk短期)
        Me.gbサービス区分.Controls.Add(Me.chk入所)
        Me.gbサービス区分.Location = New System.Drawing.Point(490, 16)
        Me.gbサービス区分.Name = "gbサービス区分"
        Me.gbサービス区分.Size = New System.Drawing.Size(165, 31)
        Me.gbサービス区分.TabIndex = 135
        Me.gbサービス区分.TabStop = False
        '
        'chk通所
        '
        Me.chk通所.AutoSize = True
        Me.chk通所.ForeColor = System.Drawing.Color.Blue
        Me.chk通所.Location = New System.Drawing.Point(114, 13)
        Me.chk通所.Name = "chk通所"
        Me.chk通所.Size = New System.Drawing.Size(48, 16)
        Me.chk通所.TabIndex = 125
        Me.chk通所.Text = "通所"
        Me.chk通所.UseVisualStyleBackColor = True
        '
        'chk短期
        '
        Me.chk短期.AutoSize = True
        Me.chk短期.ForeColor = System.Drawing.Color.Blue
        Me.chk短期.Location = New System.Drawing.Point(60, 12)
        Me.chk短期.Name = "chk短期"
        Me.chk短期.Size = New System.Drawing.Size(48, 16)
        Me.chk短期.TabIndex = 124
        Me.chk短期.Text = "短期"
        Me.chk短期.UseVisualStyleBackColor = True
        '
        'chk入所
        '
        Me.chk入所.AutoSize = True
        Me.chk入所.ForeColor = System.Drawing.Color.Blue
        Me.chk入所.Location = New System.Drawing.Point(6, 12)
        Me.chk入所.Name = "chk入所"
        Me.chk入所.Size = New System.Drawing.Size(48, 16)
        Me.chk入所.TabIndex = 123
        Me.chk入所.Text = "入所"
        Me.chk入所.UseVisualStyleBackColor = True
        '
        'MyImage1
        '
        Me.MyImage1._IsOrg拡大率 = True
        Me.MyImage1._IsThumbnail = False
        Me.MyImage1._Isコンテクスト非表示 = False
        Me.MyImage1._Isサイズ変換 = True
        Me.MyImage1._Jpeg形式で保存 = True
        Me.MyImage1._MyOrgImage = Nothing
        Me.MyImage1._初期表示Image = Nothing
        Me.MyImage1._変換サイズHeight = CType(256, Short)
        Me.MyImage1._変換サイズWidth = CType(341, Short)
        Me.MyImage1.AllowDrop = True
        Me.MyImage1.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage1.Location = New System.Drawing.Point(14, 165)
        Me.MyImage1.Name = "MyImage1"
        Me.MyImage1.Size = New System.Drawing.Size(150, 100)
        Me.MyImage1.TabIndex = 136
        Me.MyImage1.Visible = False
        '
        'chk写真
        '
        Me.chk写真.AutoSize = True
        Me.chk写真.ForeColor = System.Drawing.Color.Blue
        Me.chk写真.Location = New System.Drawing.Point(19, 143)
        Me.chk写真.Name = "chk写真"
        Me.chk写真.Size = New System.Drawing.Size(48, 16)
        Me.chk写真.TabIndex = 137
        Me.chk写真.Text = "写真"
        Me.chk写真.UseVisualStyleBackColor = True
        '
        'chk情報公開
        '
        Me.chk情報公開.AutoSize = True
        Me.chk情報公開.Location = New System.Drawing.Point(19, 125)
        Me.chk情報公開.Name = "chk情報公開"
        Me.chk情報公開.Size = New System.Drawing.Size(102, 16)
        Me.chk情報公開.TabIndex = 138
        Me.chk情報公開.Text = "おたよりNetへ"
        Me.chk情報公開.UseVisualStyleBackColor = True
        '
        '報告者
        '
        Me.報告者._Isリスト先頭に空行あり = True
        Me.報告者._Selected職員Key = ""
        Me.報告者._指定サービス種類 = 0
        Me.報告者._空行のキャプション = ""
        Me.報告者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.報告者.FormattingEnabled = True
        Me.報告者.Location = New System.Drawing.Point(319, 3)
        Me.報告者.Name = "報告者"
        Me.報告者.Size = New System.Drawing.Size(121, 20)
        Me.報告者.TabIndex = 358
        '
        'My介護支援経過_行
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.報告者)
        Me.Controls.Add(Me.chk情報公開)
        Me.Controls.Add(Me.支援経過内容)
        Me.Controls.Add(Me.chk写真)
        Me.Controls.Add(Me.MyImage1)
        Me.Controls.Add(Me.gbサービス区分)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmb場所)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb分類)
        Me.Controls.Add(Me.利用者氏名)
        Me.Controls.Add(Me.lbl行番号)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.印刷オプション)
        Me.Controls.Add(Me.強調印字オプション)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.時刻)
        Me.Controls.Add(Me.年月日)
        Me.Name = "My介護支援経過_行"
        Me.Size = New System.Drawing.Size(496, 172)
        Me.gbサービス区分.ResumeLayout(False)
        Me.gbサービス区分.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 年月日 As MyDate
    Friend WithEvents 時刻 As MyTime
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 印刷オプション As System.Windows.Forms.CheckBox
    Friend WithEvents 強調印字オプション As System.Windows.Forms.CheckBox
    Friend WithEvents 支援経過内容 As TransTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb分類 As MySentakuCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl行番号 As System.Windows.Forms.Label
    Friend WithEvents 利用者氏名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb場所 As MySentakuCombo
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbサービス区分 As System.Windows.Forms.GroupBox
    Friend WithEvents chk通所 As System.Windows.Forms.CheckBox
    Friend WithEvents chk短期 As System.Windows.Forms.CheckBox
    Friend WithEvents chk入所 As System.Windows.Forms.CheckBox
    Friend WithEvents MyImage1 As MyImage
    Friend WithEvents chk写真 As System.Windows.Forms.CheckBox
    Friend WithEvents chk情報公開 As System.Windows.Forms.CheckBox
    Friend WithEvents 報告者 As MyCombo職員情報

End Class
