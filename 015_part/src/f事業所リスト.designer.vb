<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f事業所リスト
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
        Me.cmbサービス種類 = New System.Windows.Forms.ComboBox()
        Me.lbl見出し = New System.Windows.Forms.Label()
        Me.chk無効 = New System.Windows.Forms.CheckBox()
        Me.panel氏名リスト = New System.Windows.Forms.Panel()
        Me.MyNameList1 = New MyNameList()
        Me.panelオプション = New System.Windows.Forms.Panel()
        Me.MyBtnRight = New MyButton()
        Me.MyBtnLeft = New MyButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.panel氏名リスト.SuspendLayout()
        Me.panelオプション.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbサービス種類
        '
        Me.cmbサービス種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス種類.DropDownWidth = 140
        Me.cmbサービス種類.FormattingEnabled = True
        Me.cmbサービス種類.Location = New System.Drawing.Point(63, 27)
        Me.cmbサービス種類.Name = "cmbサービス種類"
        Me.cmbサービス種類.Size = New System.Drawing.Size(95, 20)
        Me.cmbサービス種類.TabIndex = 4
        '
        'lbl見出し
        '
        Me.lbl見出し.Location = New System.Drawing.Point(4, 32)
        Me.lbl見出し.Name = "lbl見出し"
        Me.lbl見出し.Size = New System.Drawing.Size(53, 14)
        Me.lbl見出し.TabIndex = 3
        Me.lbl見出し.Text = "サービス"
        Me.lbl見出し.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(164, 28)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 2
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'panel氏名リスト
        '
        Me.panel氏名リスト.Controls.Add(Me.MyNameList1)
        Me.panel氏名リスト.Location = New System.Drawing.Point(2, 64)
        Me.panel氏名リスト.Name = "panel氏名リスト"
        Me.panel氏名リスト.Size = New System.Drawing.Size(240, 570)
        Me.panel氏名リスト.TabIndex = 5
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
        Me.panelオプション.Controls.Add(Me.MyBtnRight)
        Me.panelオプション.Controls.Add(Me.MyBtnLeft)
        Me.panelオプション.Controls.Add(Me.PictureBox1)
        Me.panelオプション.Controls.Add(Me.cmbサービス種類)
        Me.panelオプション.Controls.Add(Me.lbl見出し)
        Me.panelオプション.Controls.Add(Me.chk無効)
        Me.panelオプション.Location = New System.Drawing.Point(2, 0)
        Me.panelオプション.Name = "panelオプション"
        Me.panelオプション.Size = New System.Drawing.Size(240, 63)
        Me.panelオプション.TabIndex = 6
        '
        'MyBtnRight
        '
        Me.MyBtnRight._MyIs選択状態 = False
        Me.MyBtnRight._Myツールチップ = ""
        Me.MyBtnRight._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnRight._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtnRight._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._Myボタンタイプ = FCLib.en.ButtonType.TriState
        Me.MyBtnRight._My文字列 = ">>"
        Me.MyBtnRight._My文字列フォント = Nothing
        Me.MyBtnRight._My文字表示位置 = FCLib.en.文字列表示位置.左上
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
        Me.MyBtnRight.Location = New System.Drawing.Point(216, 3)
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
        Me.MyBtnLeft._Myボタンタイプ = FCLib.en.ButtonType.TriState
        Me.MyBtnLeft._My文字列 = "<<"
        Me.MyBtnLeft._My文字列フォント = Nothing
        Me.MyBtnLeft._My文字表示位置 = FCLib.en.文字列表示位置.左上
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
        Me.MyBtnLeft.Location = New System.Drawing.Point(4, 3)
        Me.MyBtnLeft.Name = "MyBtnLeft"
        Me.MyBtnLeft.Size = New System.Drawing.Size(22, 16)
        Me.MyBtnLeft.TabIndex = 8
        Me.MyBtnLeft.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(6, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 2)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'f事業所リスト
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(244, 637)
        Me.Controls.Add(Me.panel氏名リスト)
        Me.Controls.Add(Me.panelオプション)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f事業所リスト"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "事業所リスト"
        Me.panel氏名リスト.ResumeLayout(False)
        Me.panelオプション.ResumeLayout(False)
        Me.panelオプション.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbサービス種類 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl見出し As System.Windows.Forms.Label
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents MyNameList1 As MyNameList
    Friend WithEvents MyBtnRight As MyButton
    Friend WithEvents panel氏名リスト As System.Windows.Forms.Panel
    Friend WithEvents MyBtnLeft As MyButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents panelオプション As System.Windows.Forms.Panel
End Class
