<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d認証
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btn製品版登録 = New System.Windows.Forms.Button()
        Me.btn終了 = New System.Windows.Forms.Button()
        Me.btn体験版試用 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt認証番号1 = New System.Windows.Forms.TextBox()
        Me.txt認証番号2 = New System.Windows.Forms.TextBox()
        Me.txt認証番号3 = New System.Windows.Forms.TextBox()
        Me.txt認証番号4 = New System.Windows.Forms.TextBox()
        Me.txt認証番号5 = New System.Windows.Forms.TextBox()
        Me.txt認証番号6 = New System.Windows.Forms.TextBox()
        Me.txt認証番号7 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnアクティベーション = New System.Windows.Forms.Button()
        Me.txt認証番号0 = New System.Windows.Forms.TextBox()
        Me.pnlクラウドコード = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtクラウドコード1 = New System.Windows.Forms.TextBox()
        Me.txtクラウドコード2 = New System.Windows.Forms.TextBox()
        Me.chkgaltaviaクラウドサービスの利用 = New System.Windows.Forms.CheckBox()
        Me.lbl注意書き = New System.Windows.Forms.Label()
        Me.lbl利用規約に同意 = New System.Windows.Forms.Label()
        Me.grpクラウドサービス利用確認 = New System.Windows.Forms.GroupBox()
        Me.rdoスマート伝送利用 = New System.Windows.Forms.RadioButton()
        Me.rdoあずけて利用 = New System.Windows.Forms.RadioButton()
        Me.txtNum事業所番号 = New System.Windows.Forms.TextBox()
        Me.My3Dパネル1 = New 施設版.My3Dパネル()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlクラウドコード.SuspendLayout()
        Me.grpクラウドサービス利用確認.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.41666!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.58333!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn製品版登録, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn終了, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(325, 260)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(240, 27)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'btn製品版登録
        '
        Me.btn製品版登録.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn製品版登録.Location = New System.Drawing.Point(13, 3)
        Me.btn製品版登録.Name = "btn製品版登録"
        Me.btn製品版登録.Size = New System.Drawing.Size(129, 21)
        Me.btn製品版登録.TabIndex = 0
        Me.btn製品版登録.Text = "製品版登録"
        '
        'btn終了
        '
        Me.btn終了.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn終了.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn終了.Location = New System.Drawing.Point(164, 3)
        Me.btn終了.Name = "btn終了"
        Me.btn終了.Size = New System.Drawing.Size(67, 21)
        Me.btn終了.TabIndex = 1
        Me.btn終了.Text = "キャンセル"
        '
        'btn体験版試用
        '
        Me.btn体験版試用.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn体験版試用.Location = New System.Drawing.Point(18, 261)
        Me.btn体験版試用.Name = "btn体験版試用"
        Me.btn体験版試用.Size = New System.Drawing.Size(98, 23)
        Me.btn体験版試用.TabIndex = 11
        Me.btn体験版試用.Text = "体験版試用"
        Me.btn体験版試用.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "事業所番号："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "認証番号："
        '
        'txt認証番号1
        '
        Me.txt認証番号1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号1.Location = New System.Drawing.Point(137, 110)
        Me.txt認証番号1.MaxLength = 7
        Me.txt認証番号1.Name = "txt認証番号1"
        Me.txt認証番号1.Size = New System.Drawing.Size(63, 20)
        Me.txt認証番号1.TabIndex = 2
        Me.txt認証番号1.Text = "1234567"
        '
        'txt認証番号2
        '
        Me.txt認証番号2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号2.Location = New System.Drawing.Point(203, 110)
        Me.txt認証番号2.MaxLength = 6
        Me.txt認証番号2.Name = "txt認証番号2"
        Me.txt認証番号2.Size = New System.Drawing.Size(55, 20)
        Me.txt認証番号2.TabIndex = 3
        Me.txt認証番号2.Text = "123456"
        '
        'txt認証番号3
        '
        Me.txt認証番号3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号3.Location = New System.Drawing.Point(261, 110)
        Me.txt認証番号3.MaxLength = 6
        Me.txt認証番号3.Name = "txt認証番号3"
        Me.txt認証番号3.Size = New System.Drawing.Size(55, 20)
        Me.txt認証番号3.TabIndex = 4
        Me.txt認証番号3.Text = "A1234"
        '
        'txt認証番号4
        '
        Me.txt認証番号4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号4.Location = New System.Drawing.Point(319, 110)
        Me.txt認証番号4.MaxLength = 6
        Me.txt認証番号4.Name = "txt認証番号4"
        Me.txt認証番号4.Size = New System.Drawing.Size(55, 20)
        Me.txt認証番号4.TabIndex = 5
        Me.txt認証番号4.Text = "A1234"
        '
        'txt認証番号5
        '
        Me.txt認証番号5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号5.Location = New System.Drawing.Point(377, 109)
        Me.txt認証番号5.MaxLength = 6
        Me.txt認証番号5.Name = "txt認証番号5"
        Me.txt認証番号5.Size = New System.Drawing.Size(55, 20)
        Me.txt認証番号5.TabIndex = 6
        Me.txt認証番号5.Text = "A1234"
        '
        'txt認証番号6
        '
        Me.txt認証番号6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号6.Location = New System.Drawing.Point(435, 109)
        Me.txt認証番号6.MaxLength = 6
        Me.txt認証番号6.Name = "txt認証番号6"
        Me.txt認証番号6.Size = New System.Drawing.Size(55, 20)
        Me.txt認証番号6.TabIndex = 7
        Me.txt認証番号6.Text = "A1234"
        '
        'txt認証番号7
        '
        Me.txt認証番号7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号7.Location = New System.Drawing.Point(493, 109)
        Me.txt認証番号7.MaxLength = 6
        Me.txt認証番号7.Name = "txt認証番号7"
        Me.txt認証番号7.Size = New System.Drawing.Size(55, 20)
        Me.txt認証番号7.TabIndex = 8
        Me.txt認証番号7.Text = "A12345"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.ninshoNo
        Me.PictureBox1.Location = New System.Drawing.Point(12, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(548, 58)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'btnアクティベーション
        '
        Me.btnアクティベーション.Location = New System.Drawing.Point(367, 79)
        Me.btnアクティベーション.Name = "btnアクティベーション"
        Me.btnアクティベーション.Size = New System.Drawing.Size(144, 23)
        Me.btnアクティベーション.TabIndex = 13
        Me.btnアクティベーション.Text = "オンライン・アクティベーション"
        Me.btnアクティベーション.UseVisualStyleBackColor = True
        '
        'txt認証番号0
        '
        Me.txt認証番号0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認証番号0.Location = New System.Drawing.Point(87, 110)
        Me.txt認証番号0.MaxLength = 5
        Me.txt認証番号0.Name = "txt認証番号0"
        Me.txt認証番号0.Size = New System.Drawing.Size(47, 20)
        Me.txt認証番号0.TabIndex = 1
        Me.txt認証番号0.Text = "AZTTT"
        '
        'pnlクラウドコード
        '
        Me.pnlクラウドコード.Controls.Add(Me.Label3)
        Me.pnlクラウドコード.Controls.Add(Me.Label4)
        Me.pnlクラウドコード.Controls.Add(Me.txtクラウドコード1)
        Me.pnlクラウドコード.Controls.Add(Me.txtクラウドコード2)
        Me.pnlクラウドコード.Location = New System.Drawing.Point(96, 151)
        Me.pnlクラウドコード.Name = "pnlクラウドコード"
        Me.pnlクラウドコード.Size = New System.Drawing.Size(200, 31)
        Me.pnlクラウドコード.TabIndex = 10
        Me.pnlクラウドコード.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "クラウドコード："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(122, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "-"
        '
        'txtクラウドコード1
        '
        Me.txtクラウドコード1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラウドコード1.Location = New System.Drawing.Point(76, 7)
        Me.txtクラウドコード1.MaxLength = 4
        Me.txtクラウドコード1.Name = "txtクラウドコード1"
        Me.txtクラウドコード1.Size = New System.Drawing.Size(41, 20)
        Me.txtクラウドコード1.TabIndex = 0
        '
        'txtクラウドコード2
        '
        Me.txtクラウドコード2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラウドコード2.Location = New System.Drawing.Point(136, 7)
        Me.txtクラウドコード2.MaxLength = 4
        Me.txtクラウドコード2.Name = "txtクラウドコード2"
        Me.txtクラウドコード2.Size = New System.Drawing.Size(41, 20)
        Me.txtクラウドコード2.TabIndex = 1
        '
        'chkgaltaviaクラウドサービスの利用
        '
        Me.chkgaltaviaクラウドサービスの利用.AutoSize = True
        Me.chkgaltaviaクラウドサービスの利用.Location = New System.Drawing.Point(83, 135)
        Me.chkgaltaviaクラウドサービスの利用.Name = "chkgaltaviaクラウドサービスの利用"
        Me.chkgaltaviaクラウドサービスの利用.Size = New System.Drawing.Size(147, 16)
        Me.chkgaltaviaクラウドサービスの利用.TabIndex = 9
        Me.chkgaltaviaクラウドサービスの利用.Text = "クラウドサービスを利用する"
        Me.chkgaltaviaクラウドサービスの利用.UseVisualStyleBackColor = True
        '
        'lbl注意書き
        '
        Me.lbl注意書き.AutoSize = True
        Me.lbl注意書き.Location = New System.Drawing.Point(98, 154)
        Me.lbl注意書き.Name = "lbl注意書き"
        Me.lbl注意書き.Size = New System.Drawing.Size(213, 12)
        Me.lbl注意書き.TabIndex = 20
        Me.lbl注意書き.Text = "※ご利用には契約約款の同意が必要です。"
        '
        'lbl利用規約に同意
        '
        Me.lbl利用規約に同意.AutoSize = True
        Me.lbl利用規約に同意.Location = New System.Drawing.Point(288, 136)
        Me.lbl利用規約に同意.Name = "lbl利用規約に同意"
        Me.lbl利用規約に同意.Size = New System.Drawing.Size(130, 12)
        Me.lbl利用規約に同意.TabIndex = 19
        Me.lbl利用規約に同意.Text = "契約約款に同意しました。"
        '
        'grpクラウドサービス利用確認
        '
        Me.grpクラウドサービス利用確認.Controls.Add(Me.rdoスマート伝送利用)
        Me.grpクラウドサービス利用確認.Controls.Add(Me.rdoあずけて利用)
        Me.grpクラウドサービス利用確認.Location = New System.Drawing.Point(95, 191)
        Me.grpクラウドサービス利用確認.Name = "grpクラウドサービス利用確認"
        Me.grpクラウドサービス利用確認.Size = New System.Drawing.Size(396, 55)
        Me.grpクラウドサービス利用確認.TabIndex = 21
        Me.grpクラウドサービス利用確認.TabStop = False
        Me.grpクラウドサービス利用確認.Text = "クラウドサービスの利用確認"
        '
        'rdoスマート伝送利用
        '
        Me.rdoスマート伝送利用.AutoSize = True
        Me.rdoスマート伝送利用.Location = New System.Drawing.Point(12, 34)
        Me.rdoスマート伝送利用.Name = "rdoスマート伝送利用"
        Me.rdoスマート伝送利用.Size = New System.Drawing.Size(270, 16)
        Me.rdoスマート伝送利用.TabIndex = 1
        Me.rdoスマート伝送利用.TabStop = True
        Me.rdoスマート伝送利用.Text = "「スマート伝送」「トータルマネジメント」のみを利用する"
        Me.rdoスマート伝送利用.UseVisualStyleBackColor = True
        '
        'rdoあずけて利用
        '
        Me.rdoあずけて利用.AutoSize = True
        Me.rdoあずけて利用.Location = New System.Drawing.Point(12, 15)
        Me.rdoあずけて利用.Name = "rdoあずけて利用"
        Me.rdoあずけて利用.Size = New System.Drawing.Size(153, 16)
        Me.rdoあずけて利用.TabIndex = 0
        Me.rdoあずけて利用.TabStop = True
        Me.rdoあずけて利用.Text = "「あずけてねっと」を利用する"
        Me.rdoあずけて利用.UseVisualStyleBackColor = True
        '
        'txtNum事業所番号
        '
        Me.txtNum事業所番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtNum事業所番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNum事業所番号.Location = New System.Drawing.Point(102, 83)
        Me.txtNum事業所番号.MaxLength = 10
        Me.txtNum事業所番号.Name = "txtNum事業所番号"
        Me.txtNum事業所番号.Size = New System.Drawing.Size(90, 21)
        Me.txtNum事業所番号.TabIndex = 0
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My3Dパネル1.Location = New System.Drawing.Point(12, 73)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(544, 94)
        Me.My3Dパネル1.TabIndex = 2
        '
        'd認証
        '
        Me.AcceptButton = Me.btn製品版登録
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.btn終了
        Me.ClientSize = New System.Drawing.Size(577, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpクラウドサービス利用確認)
        Me.Controls.Add(Me.lbl注意書き)
        Me.Controls.Add(Me.lbl利用規約に同意)
        Me.Controls.Add(Me.chkgaltaviaクラウドサービスの利用)
        Me.Controls.Add(Me.txt認証番号0)
        Me.Controls.Add(Me.btnアクティベーション)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txt認証番号1)
        Me.Controls.Add(Me.txt認証番号7)
        Me.Controls.Add(Me.txt認証番号6)
        Me.Controls.Add(Me.txt認証番号5)
        Me.Controls.Add(Me.txt認証番号4)
        Me.Controls.Add(Me.txt認証番号3)
        Me.Controls.Add(Me.txt認証番号2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNum事業所番号)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn体験版試用)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.pnlクラウドコード)
        Me.Controls.Add(Me.My3Dパネル1)
        Me.Text = "認証番号設定"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d認証"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlクラウドコード.ResumeLayout(False)
        Me.pnlクラウドコード.PerformLayout()
        Me.grpクラウドサービス利用確認.ResumeLayout(False)
        Me.grpクラウドサービス利用確認.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn製品版登録 As System.Windows.Forms.Button
    Friend WithEvents btn終了 As System.Windows.Forms.Button
    Friend WithEvents btn体験版試用 As System.Windows.Forms.Button
    Friend WithEvents My3Dパネル1 As 施設版.My3Dパネル
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNum事業所番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt認証番号1 As System.Windows.Forms.TextBox
    Friend WithEvents txt認証番号2 As System.Windows.Forms.TextBox
    Friend WithEvents txt認証番号3 As System.Windows.Forms.TextBox
    Friend WithEvents txt認証番号4 As System.Windows.Forms.TextBox
    Friend WithEvents txt認証番号5 As System.Windows.Forms.TextBox
    Friend WithEvents txt認証番号6 As System.Windows.Forms.TextBox
    Friend WithEvents txt認証番号7 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnアクティベーション As System.Windows.Forms.Button
    Friend WithEvents txt認証番号0 As System.Windows.Forms.TextBox
    Friend WithEvents pnlクラウドコード As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtクラウドコード1 As System.Windows.Forms.TextBox
    Friend WithEvents txtクラウドコード2 As System.Windows.Forms.TextBox
    Friend WithEvents chkgaltaviaクラウドサービスの利用 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl注意書き As System.Windows.Forms.Label
    Friend WithEvents lbl利用規約に同意 As System.Windows.Forms.Label
    Friend WithEvents grpクラウドサービス利用確認 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoスマート伝送利用 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoあずけて利用 As System.Windows.Forms.RadioButton

End Class
