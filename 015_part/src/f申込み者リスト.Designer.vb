<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f申込み者リスト
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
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
        Me.panel氏名リスト = New System.Windows.Forms.Panel
        Me.MyNameList1 = New 施設版.MyNameList
        Me.panelオプション = New System.Windows.Forms.Panel
        Me.chk日付順 = New System.Windows.Forms.CheckBox
        Me.MyBtnRight = New 施設版.MyButton
        Me.MyBtnLeft = New 施設版.MyButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MyBtn予防 = New 施設版.MyButton
        Me.MyBtn居宅 = New 施設版.MyButton
        Me.cmbサービス種類 = New System.Windows.Forms.ComboBox
        Me.lblサービス種類 = New System.Windows.Forms.Label
        Me.chk無効 = New System.Windows.Forms.CheckBox
        Me.cmb申込み状態 = New System.Windows.Forms.ComboBox
        Me.lbl申込み状態 = New System.Windows.Forms.Label
        Me.panel氏名リスト.SuspendLayout()
        Me.panelオプション.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel氏名リスト
        '
        Me.panel氏名リスト.Controls.Add(Me.MyNameList1)
        Me.panel氏名リスト.Location = New System.Drawing.Point(0, 77)
        Me.panel氏名リスト.Name = "panel氏名リスト"
        Me.panel氏名リスト.Size = New System.Drawing.Size(240, 570)
        Me.panel氏名リスト.TabIndex = 3
        '
        'MyNameList1
        '
        Me.MyNameList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyNameList1.ListIndex = -1
        Me.MyNameList1.Location = New System.Drawing.Point(0, 0)
        Me.MyNameList1.Name = "MyNameList1"
        Me.MyNameList1.Size = New System.Drawing.Size(240, 570)
        Me.MyNameList1.TabIndex = 2
        '
        'panelオプション
        '
        Me.panelオプション.Controls.Add(Me.chk日付順)
        Me.panelオプション.Controls.Add(Me.MyBtnRight)
        Me.panelオプション.Controls.Add(Me.MyBtnLeft)
        Me.panelオプション.Controls.Add(Me.PictureBox1)
        Me.panelオプション.Controls.Add(Me.MyBtn予防)
        Me.panelオプション.Controls.Add(Me.MyBtn居宅)
        Me.panelオプション.Controls.Add(Me.cmbサービス種類)
        Me.panelオプション.Controls.Add(Me.lblサービス種類)
        Me.panelオプション.Controls.Add(Me.chk無効)
        Me.panelオプション.Controls.Add(Me.cmb申込み状態)
        Me.panelオプション.Controls.Add(Me.lbl申込み状態)
        Me.panelオプション.Location = New System.Drawing.Point(0, 0)
        Me.panelオプション.Name = "panelオプション"
        Me.panelオプション.Size = New System.Drawing.Size(240, 78)
        Me.panelオプション.TabIndex = 4
        '
        'chk日付順
        '
        Me.chk日付順.AutoSize = True
        Me.chk日付順.Location = New System.Drawing.Point(163, 50)
        Me.chk日付順.Name = "chk日付順"
        Me.chk日付順.Size = New System.Drawing.Size(108, 16)
        Me.chk日付順.TabIndex = 12
        Me.chk日付順.Text = "計画書作成日順"
        Me.chk日付順.UseVisualStyleBackColor = True
        '
        'MyBtnRight
        '
        Me.MyBtnRight._MyIs選択状態 = False
        Me.MyBtnRight._Myツールチップ = ""
        Me.MyBtnRight._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnRight._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtnRight._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._Myボタンタイプ = FCLib.en.ButtonType.ＯＮ_ＯＦＦ
        Me.MyBtnRight._My文字列 = ">>"
        Me.MyBtnRight._My文字列フォント = Nothing
        Me.MyBtnRight._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtnRight._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnRight._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtnRight._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnRight._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtnRight._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtnRight._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtnRight._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtnRight.Location = New System.Drawing.Point(214, 6)
        Me.MyBtnRight.Name = "MyBtnRight"
        Me.MyBtnRight.Size = New System.Drawing.Size(22, 16)
        Me.MyBtnRight.TabIndex = 9
        Me.MyBtnRight.Visible = False
        '
        'MyBtnLeft
        '
        Me.MyBtnLeft._MyIs選択状態 = False
        Me.MyBtnLeft._Myツールチップ = ""
        Me.MyBtnLeft._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnLeft._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtnLeft._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._Myボタンタイプ = FCLib.en.ButtonType.ＯＮ_ＯＦＦ
        Me.MyBtnLeft._My文字列 = "<<"
        Me.MyBtnLeft._My文字列フォント = Nothing
        Me.MyBtnLeft._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtnLeft._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnLeft._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtnLeft._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnLeft._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtnLeft._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtnLeft._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtnLeft._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtnLeft.Location = New System.Drawing.Point(7, 6)
        Me.MyBtnLeft.Name = "MyBtnLeft"
        Me.MyBtnLeft.Size = New System.Drawing.Size(22, 16)
        Me.MyBtnLeft.TabIndex = 8
        Me.MyBtnLeft.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(6, 74)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 2)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'MyBtn予防
        '
        Me.MyBtn予防._MyIs選択状態 = False
        Me.MyBtn予防._Myツールチップ = ""
        Me.MyBtn予防._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._Myボタンタイプ = FCLib.en.ButtonType.Radio
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._My文字列フォント = Nothing
        Me.MyBtn予防._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtn予防._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn予防._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn予防._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn予防.Location = New System.Drawing.Point(201, 54)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(36, 16)
        Me.MyBtn予防.TabIndex = 6
        '
        'MyBtn居宅
        '
        Me.MyBtn居宅._MyIs選択状態 = False
        Me.MyBtn居宅._Myツールチップ = ""
        Me.MyBtn居宅._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._Myボタンタイプ = FCLib.en.ButtonType.Radio
        Me.MyBtn居宅._My文字列 = "居宅"
        Me.MyBtn居宅._My文字列フォント = Nothing
        Me.MyBtn居宅._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.MyBtn居宅._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn居宅._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn居宅._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn居宅.Location = New System.Drawing.Point(164, 54)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(36, 16)
        Me.MyBtn居宅.TabIndex = 5
        '
        'cmbサービス種類
        '
        Me.cmbサービス種類.DropDownHeight = 74
        Me.cmbサービス種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス種類.FormattingEnabled = True
        Me.cmbサービス種類.IntegralHeight = False
        Me.cmbサービス種類.Location = New System.Drawing.Point(48, 22)
        Me.cmbサービス種類.Name = "cmbサービス種類"
        Me.cmbサービス種類.Size = New System.Drawing.Size(110, 20)
        Me.cmbサービス種類.TabIndex = 4
        '
        'lblサービス種類
        '
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(4, 27)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(42, 12)
        Me.lblサービス種類.TabIndex = 3
        Me.lblサービス種類.Text = "サービス"
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(164, 25)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 2
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'cmb申込み状態
        '
        Me.cmb申込み状態.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb申込み状態.FormattingEnabled = True
        Me.cmb申込み状態.Location = New System.Drawing.Point(48, 48)
        Me.cmb申込み状態.Name = "cmb申込み状態"
        Me.cmb申込み状態.Size = New System.Drawing.Size(110, 20)
        Me.cmb申込み状態.TabIndex = 0
        '
        'lbl申込み状態
        '
        Me.lbl申込み状態.AutoSize = True
        Me.lbl申込み状態.Location = New System.Drawing.Point(4, 51)
        Me.lbl申込み状態.Name = "lbl申込み状態"
        Me.lbl申込み状態.Size = New System.Drawing.Size(29, 12)
        Me.lbl申込み状態.TabIndex = 1
        Me.lbl申込み状態.Text = "状態"
        '
        'f申込み者リスト
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(244, 654)
        Me.Controls.Add(Me.panel氏名リスト)
        Me.Controls.Add(Me.panelオプション)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Location = New System.Drawing.Point(-1000, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f申込み者リスト"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "利用者リスト"
        Me.panel氏名リスト.ResumeLayout(False)
        Me.panelオプション.ResumeLayout(False)
        Me.panelオプション.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyNameList1 As 施設版.MyNameList
    Friend WithEvents panel氏名リスト As System.Windows.Forms.Panel
    Friend WithEvents panelオプション As System.Windows.Forms.Panel
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb申込み状態 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl申込み状態 As System.Windows.Forms.Label
    Friend WithEvents MyBtn居宅 As 施設版.MyButton
    Friend WithEvents cmbサービス種類 As System.Windows.Forms.ComboBox
    Friend WithEvents lblサービス種類 As System.Windows.Forms.Label
    Friend WithEvents MyBtn予防 As 施設版.MyButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MyBtnRight As 施設版.MyButton
    Friend WithEvents MyBtnLeft As 施設版.MyButton
    Friend WithEvents chk日付順 As System.Windows.Forms.CheckBox
End Class
