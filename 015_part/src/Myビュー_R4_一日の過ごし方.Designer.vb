<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myビュー_R4_一日の過ごし方
    Inherits System.Windows.Forms.UserControl

    'ユーザー コントロールがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnスケジュールの削除 = New System.Windows.Forms.Button()
        Me.btnスケジュールの新規変更 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.mypanel間隔 = New 施設版.My3Dパネル()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.time終了時間 = New 施設版.MyTime()
        Me.time開始時間 = New 施設版.MyTime()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl週間スケジュール_件数 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lst種類別_時間割スケジュール = New 施設版.MyGradSelectList()
        Me.pic種類別_週間スケジュール = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picスケジュール1 = New System.Windows.Forms.PictureBox()
        Me.pic見出し1 = New System.Windows.Forms.PictureBox()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.picゲージ = New System.Windows.Forms.PictureBox()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pic種類別_週間スケジュール, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picスケジュール1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic見出し1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picゲージ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnスケジュールの削除
        '
        Me.btnスケジュールの削除.Location = New System.Drawing.Point(98, 393)
        Me.btnスケジュールの削除.Name = "btnスケジュールの削除"
        Me.btnスケジュールの削除.Size = New System.Drawing.Size(75, 23)
        Me.btnスケジュールの削除.TabIndex = 453
        Me.btnスケジュールの削除.Text = "削除"
        Me.btnスケジュールの削除.UseVisualStyleBackColor = True
        '
        'btnスケジュールの新規変更
        '
        Me.btnスケジュールの新規変更.Location = New System.Drawing.Point(12, 393)
        Me.btnスケジュールの新規変更.Name = "btnスケジュールの新規変更"
        Me.btnスケジュールの新規変更.Size = New System.Drawing.Size(75, 23)
        Me.btnスケジュールの新規変更.TabIndex = 452
        Me.btnスケジュールの新規変更.Text = "新規／変更"
        Me.btnスケジュールの新規変更.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.mypanel間隔)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.time終了時間)
        Me.Panel3.Controls.Add(Me.time開始時間)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(12, 268)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 36)
        Me.Panel3.TabIndex = 451
        '
        'mypanel間隔
        '
        Me.mypanel間隔._Myツールチップ = ""
        Me.mypanel間隔._Myパネル形状 = FCLib.en.PanelType.Noraml
        Me.mypanel間隔._My文字列 = "分"
        Me.mypanel間隔._My文字列フォント = Nothing
        Me.mypanel間隔._My文字表示位置 = FCLib.en.文字列表示位置.右上
        Me.mypanel間隔._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.mypanel間隔._My通常_左上枠色 = System.Drawing.Color.White
        Me.mypanel間隔._My通常_文字色 = System.Drawing.Color.Black
        Me.mypanel間隔._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.mypanel間隔.Location = New System.Drawing.Point(154, 12)
        Me.mypanel間隔.Name = "mypanel間隔"
        Me.mypanel間隔.Size = New System.Drawing.Size(39, 17)
        Me.mypanel間隔.TabIndex = 443
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(90, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "～"
        '
        'time終了時間
        '
        Me.time終了時間.Location = New System.Drawing.Point(112, 10)
        Me.time終了時間.Name = "time終了時間"
        Me.time終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time終了時間.TabIndex = 2
        '
        'time開始時間
        '
        Me.time開始時間.Location = New System.Drawing.Point(45, 10)
        Me.time開始時間.Name = "time開始時間"
        Me.time開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time開始時間.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "時間"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lbl週間スケジュール_件数)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lst種類別_時間割スケジュール)
        Me.Panel2.Controls.Add(Me.pic種類別_週間スケジュール)
        Me.Panel2.Location = New System.Drawing.Point(12, -1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(264, 263)
        Me.Panel2.TabIndex = 449
        '
        'lbl週間スケジュール_件数
        '
        Me.lbl週間スケジュール_件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl週間スケジュール_件数.Location = New System.Drawing.Point(204, 3)
        Me.lbl週間スケジュール_件数.Name = "lbl週間スケジュール_件数"
        Me.lbl週間スケジュール_件数.Size = New System.Drawing.Size(53, 14)
        Me.lbl週間スケジュール_件数.TabIndex = 434
        Me.lbl週間スケジュール_件数.Text = "? 件"
        Me.lbl週間スケジュール_件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 12)
        Me.Label2.TabIndex = 433
        Me.Label2.Text = "全体"
        '
        'lst種類別_時間割スケジュール
        '
        Me.lst種類別_時間割スケジュール._MyIs有効_ホイール = False
        Me.lst種類別_時間割スケジュール._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst種類別_時間割スケジュール._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst種類別_時間割スケジュール._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My無効_表面色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My行の高さ = 17
        Me.lst種類別_時間割スケジュール._My行表示_無変化 = False
        Me.lst種類別_時間割スケジュール._My行間 = 0
        Me.lst種類別_時間割スケジュール._My行頭Index = -1
        Me.lst種類別_時間割スケジュール._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My通常_文字色 = System.Drawing.Color.Black
        Me.lst種類別_時間割スケジュール._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst種類別_時間割スケジュール._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst種類別_時間割スケジュール._My選択中_文字色 = System.Drawing.Color.White
        Me.lst種類別_時間割スケジュール._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst種類別_時間割スケジュール.ListIndex = -1
        Me.lst種類別_時間割スケジュール.ListIndexWithNoEvent = -1
        Me.lst種類別_時間割スケジュール.Location = New System.Drawing.Point(1, 19)
        Me.lst種類別_時間割スケジュール.Name = "lst種類別_時間割スケジュール"
        Me.lst種類別_時間割スケジュール.Size = New System.Drawing.Size(259, 237)
        Me.lst種類別_時間割スケジュール.TabIndex = 432
        '
        'pic種類別_週間スケジュール
        '
        Me.pic種類別_週間スケジュール.Image = My.Resources.Resources.背景_リストヘッダ_共通
        Me.pic種類別_週間スケジュール.Location = New System.Drawing.Point(0, -2)
        Me.pic種類別_週間スケジュール.Name = "pic種類別_週間スケジュール"
        Me.pic種類別_週間スケジュール.Size = New System.Drawing.Size(262, 20)
        Me.pic種類別_週間スケジュール.TabIndex = 428
        Me.pic種類別_週間スケジュール.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(11, 310)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(265, 79)
        Me.TextBox1.TabIndex = 454
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picスケジュール1)
        Me.Panel1.Controls.Add(Me.pic見出し1)
        Me.Panel1.Controls.Add(Me.VScrollBar1)
        Me.Panel1.Location = New System.Drawing.Point(280, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(697, 401)
        Me.Panel1.TabIndex = 456
        '
        'picスケジュール1
        '
        Me.picスケジュール1.Location = New System.Drawing.Point(94, 2)
        Me.picスケジュール1.Name = "picスケジュール1"
        Me.picスケジュール1.Size = New System.Drawing.Size(582, 396)
        Me.picスケジュール1.TabIndex = 12
        Me.picスケジュール1.TabStop = False
        '
        'pic見出し1
        '
        Me.pic見出し1.Location = New System.Drawing.Point(1, 2)
        Me.pic見出し1.Name = "pic見出し1"
        Me.pic見出し1.Size = New System.Drawing.Size(89, 396)
        Me.pic見出し1.TabIndex = 11
        Me.pic見出し1.TabStop = False
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(679, 2)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(18, 396)
        Me.VScrollBar1.TabIndex = 10
        '
        'picゲージ
        '
        Me.picゲージ.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.picゲージ.Location = New System.Drawing.Point(280, 0)
        Me.picゲージ.Name = "picゲージ"
        Me.picゲージ.Size = New System.Drawing.Size(700, 19)
        Me.picゲージ.TabIndex = 455
        Me.picゲージ.TabStop = False
        '
        'Myビュー_R4_一日の過ごし方
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.picゲージ)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnスケジュールの削除)
        Me.Controls.Add(Me.btnスケジュールの新規変更)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Myビュー_R4_一日の過ごし方"
        Me.Size = New System.Drawing.Size(699, 417)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pic種類別_週間スケジュール, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picスケジュール1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic見出し1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picゲージ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnスケジュールの削除 As System.Windows.Forms.Button
    Friend WithEvents btnスケジュールの新規変更 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents mypanel間隔 As 施設版.My3Dパネル
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents time終了時間 As 施設版.MyTime
    Friend WithEvents time開始時間 As 施設版.MyTime
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl週間スケジュール_件数 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lst種類別_時間割スケジュール As 施設版.MyGradSelectList
    Friend WithEvents pic種類別_週間スケジュール As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picスケジュール1 As PictureBox
    Friend WithEvents pic見出し1 As PictureBox
    Friend WithEvents VScrollBar1 As VScrollBar
    Friend WithEvents picゲージ As PictureBox
End Class
