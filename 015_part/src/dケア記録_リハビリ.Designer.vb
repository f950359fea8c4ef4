<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_リハビリ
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
        Me.grp記録日時 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn過去複写 = New System.Windows.Forms.Button()
        Me.grp加算種別 = New System.Windows.Forms.GroupBox()
        Me.lbl加算算定なし = New System.Windows.Forms.Label()
        Me.rdo加算個別中止 = New System.Windows.Forms.RadioButton()
        Me.lbl加算個別 = New System.Windows.Forms.Label()
        Me.rdo加算認知症短期中止 = New System.Windows.Forms.RadioButton()
        Me.rdo加算短期中止 = New System.Windows.Forms.RadioButton()
        Me.lbl加算認知症短期 = New System.Windows.Forms.Label()
        Me.lbl加算短期 = New System.Windows.Forms.Label()
        Me.txt入所区分 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rdo加算個別実施 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rdo加算認知症短期実施 = New System.Windows.Forms.RadioButton()
        Me.rdo加算短期実施 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdo加算算定なし中止 = New System.Windows.Forms.RadioButton()
        Me.rdo加算算定なし実施 = New System.Windows.Forms.RadioButton()
        Me.grp内容 = New System.Windows.Forms.GroupBox()
        Me.txtメモ = New System.Windows.Forms.TextBox()
        Me.grp実施日時 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rdo実施時間その他 = New System.Windows.Forms.RadioButton()
        Me.rdo実施時間40分 = New System.Windows.Forms.RadioButton()
        Me.rdo実施時間20分 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.MyCombo職員情報1 = New MyCombo職員情報()
        Me.time記録日時 = New MyTime()
        Me.date記録日時 = New MyDate()
        Me.time実施終了 = New MyTime()
        Me.time実施開始 = New MyTime()
        Me.date実施日 = New MyDate()
        Me.grp記録日時.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.grp加算種別.SuspendLayout
        Me.grp内容.SuspendLayout
        Me.grp実施日時.SuspendLayout
        Me.TableLayoutPanel1.SuspendLayout
        Me.SuspendLayout
        '
        'grp記録日時
        '
        Me.grp記録日時.Controls.Add(Me.MyCombo職員情報1)
        Me.grp記録日時.Controls.Add(Me.time記録日時)
        Me.grp記録日時.Controls.Add(Me.date記録日時)
        Me.grp記録日時.Controls.Add(Me.Label26)
        Me.grp記録日時.Location = New System.Drawing.Point(13, 20)
        Me.grp記録日時.Name = "grp記録日時"
        Me.grp記録日時.Size = New System.Drawing.Size(472, 44)
        Me.grp記録日時.TabIndex = 0
        Me.grp記録日時.TabStop = false
        Me.grp記録日時.Text = "記録日時"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Location = New System.Drawing.Point(269, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "報告者名"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn過去複写)
        Me.GroupBox1.Controls.Add(Me.grp加算種別)
        Me.GroupBox1.Controls.Add(Me.grp内容)
        Me.GroupBox1.Controls.Add(Me.grp実施日時)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 465)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = false
        '
        'btn過去複写
        '
        Me.btn過去複写.Location = New System.Drawing.Point(11, 277)
        Me.btn過去複写.Name = "btn過去複写"
        Me.btn過去複写.Size = New System.Drawing.Size(126, 23)
        Me.btn過去複写.TabIndex = 2
        Me.btn過去複写.Text = "過去の内容から複写"
        Me.btn過去複写.UseVisualStyleBackColor = true
        '
        'grp加算種別
        '
        Me.grp加算種別.Controls.Add(Me.lbl加算算定なし)
        Me.grp加算種別.Controls.Add(Me.rdo加算個別中止)
        Me.grp加算種別.Controls.Add(Me.lbl加算個別)
        Me.grp加算種別.Controls.Add(Me.rdo加算認知症短期中止)
        Me.grp加算種別.Controls.Add(Me.rdo加算短期中止)
        Me.grp加算種別.Controls.Add(Me.lbl加算認知症短期)
        Me.grp加算種別.Controls.Add(Me.lbl加算短期)
        Me.grp加算種別.Controls.Add(Me.txt入所区分)
        Me.grp加算種別.Controls.Add(Me.Label4)
        Me.grp加算種別.Controls.Add(Me.rdo加算個別実施)
        Me.grp加算種別.Controls.Add(Me.Label3)
        Me.grp加算種別.Controls.Add(Me.rdo加算認知症短期実施)
        Me.grp加算種別.Controls.Add(Me.rdo加算短期実施)
        Me.grp加算種別.Controls.Add(Me.Label2)
        Me.grp加算種別.Controls.Add(Me.rdo加算算定なし中止)
        Me.grp加算種別.Controls.Add(Me.rdo加算算定なし実施)
        Me.grp加算種別.Location = New System.Drawing.Point(11, 66)
        Me.grp加算種別.Name = "grp加算種別"
        Me.grp加算種別.Size = New System.Drawing.Size(450, 203)
        Me.grp加算種別.TabIndex = 1
        Me.grp加算種別.TabStop = false
        Me.grp加算種別.Text = "加算"
        '
        'lbl加算算定なし
        '
        Me.lbl加算算定なし.AutoSize = true
        Me.lbl加算算定なし.Location = New System.Drawing.Point(6, 53)
        Me.lbl加算算定なし.Name = "lbl加算算定なし"
        Me.lbl加算算定なし.Size = New System.Drawing.Size(123, 12)
        Me.lbl加算算定なし.TabIndex = 15
        Me.lbl加算算定なし.Text = "加算を算定しないリハビリ"
        '
        'rdo加算個別中止
        '
        Me.rdo加算個別中止.AutoSize = true
        Me.rdo加算個別中止.Location = New System.Drawing.Point(341, 162)
        Me.rdo加算個別中止.Name = "rdo加算個別中止"
        Me.rdo加算個別中止.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算個別中止.TabIndex = 14
        Me.rdo加算個別中止.Text = "中止"
        Me.rdo加算個別中止.UseVisualStyleBackColor = true
        '
        'lbl加算個別
        '
        Me.lbl加算個別.AutoSize = true
        Me.lbl加算個別.Location = New System.Drawing.Point(23, 164)
        Me.lbl加算個別.Name = "lbl加算個別"
        Me.lbl加算個別.Size = New System.Drawing.Size(153, 12)
        Me.lbl加算個別.TabIndex = 12
        Me.lbl加算個別.Text = "個別リハビリテーション実施加算"
        '
        'rdo加算認知症短期中止
        '
        Me.rdo加算認知症短期中止.AutoSize = true
        Me.rdo加算認知症短期中止.Location = New System.Drawing.Point(341, 117)
        Me.rdo加算認知症短期中止.Name = "rdo加算認知症短期中止"
        Me.rdo加算認知症短期中止.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算認知症短期中止.TabIndex = 10
        Me.rdo加算認知症短期中止.Text = "中止"
        Me.rdo加算認知症短期中止.UseVisualStyleBackColor = true
        '
        'rdo加算短期中止
        '
        Me.rdo加算短期中止.AutoSize = true
        Me.rdo加算短期中止.Location = New System.Drawing.Point(341, 95)
        Me.rdo加算短期中止.Name = "rdo加算短期中止"
        Me.rdo加算短期中止.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算短期中止.TabIndex = 7
        Me.rdo加算短期中止.Text = "中止"
        Me.rdo加算短期中止.UseVisualStyleBackColor = true
        '
        'lbl加算認知症短期
        '
        Me.lbl加算認知症短期.AutoSize = true
        Me.lbl加算認知症短期.Location = New System.Drawing.Point(23, 119)
        Me.lbl加算認知症短期.Name = "lbl加算認知症短期"
        Me.lbl加算認知症短期.Size = New System.Drawing.Size(213, 12)
        Me.lbl加算認知症短期.TabIndex = 8
        Me.lbl加算認知症短期.Text = "認知症短期集中リハビリテーション実施加算"
        '
        'lbl加算短期
        '
        Me.lbl加算短期.AutoSize = true
        Me.lbl加算短期.Location = New System.Drawing.Point(23, 97)
        Me.lbl加算短期.Name = "lbl加算短期"
        Me.lbl加算短期.Size = New System.Drawing.Size(177, 12)
        Me.lbl加算短期.TabIndex = 5
        Me.lbl加算短期.Text = "短期集中リハビリテーション実施加算"
        '
        'txt入所区分
        '
        Me.txt入所区分.Location = New System.Drawing.Point(322, 20)
        Me.txt入所区分.Name = "txt入所区分"
        Me.txt入所区分.ReadOnly = true
        Me.txt入所区分.Size = New System.Drawing.Size(119, 19)
        Me.txt入所区分.TabIndex = 1
        Me.txt入所区分.TabStop = false
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(265, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "入所区分"
        '
        'rdo加算個別実施
        '
        Me.rdo加算個別実施.AutoSize = true
        Me.rdo加算個別実施.Location = New System.Drawing.Point(267, 162)
        Me.rdo加算個別実施.Name = "rdo加算個別実施"
        Me.rdo加算個別実施.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算個別実施.TabIndex = 13
        Me.rdo加算個別実施.Text = "実施"
        Me.rdo加算個別実施.UseVisualStyleBackColor = true
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(6, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "ショート"
        '
        'rdo加算認知症短期実施
        '
        Me.rdo加算認知症短期実施.AutoSize = true
        Me.rdo加算認知症短期実施.Location = New System.Drawing.Point(267, 117)
        Me.rdo加算認知症短期実施.Name = "rdo加算認知症短期実施"
        Me.rdo加算認知症短期実施.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算認知症短期実施.TabIndex = 9
        Me.rdo加算認知症短期実施.Text = "実施"
        Me.rdo加算認知症短期実施.UseVisualStyleBackColor = true
        '
        'rdo加算短期実施
        '
        Me.rdo加算短期実施.AutoSize = true
        Me.rdo加算短期実施.Location = New System.Drawing.Point(267, 95)
        Me.rdo加算短期実施.Name = "rdo加算短期実施"
        Me.rdo加算短期実施.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算短期実施.TabIndex = 6
        Me.rdo加算短期実施.Text = "実施"
        Me.rdo加算短期実施.UseVisualStyleBackColor = true
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(6, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "入所"
        '
        'rdo加算算定なし中止
        '
        Me.rdo加算算定なし中止.AutoSize = true
        Me.rdo加算算定なし中止.Location = New System.Drawing.Point(341, 53)
        Me.rdo加算算定なし中止.Name = "rdo加算算定なし中止"
        Me.rdo加算算定なし中止.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算算定なし中止.TabIndex = 3
        Me.rdo加算算定なし中止.Text = "中止"
        Me.rdo加算算定なし中止.UseVisualStyleBackColor = true
        '
        'rdo加算算定なし実施
        '
        Me.rdo加算算定なし実施.AutoSize = true
        Me.rdo加算算定なし実施.Checked = true
        Me.rdo加算算定なし実施.Location = New System.Drawing.Point(267, 53)
        Me.rdo加算算定なし実施.Name = "rdo加算算定なし実施"
        Me.rdo加算算定なし実施.Size = New System.Drawing.Size(47, 16)
        Me.rdo加算算定なし実施.TabIndex = 2
        Me.rdo加算算定なし実施.TabStop = true
        Me.rdo加算算定なし実施.Text = "実施"
        Me.rdo加算算定なし実施.UseVisualStyleBackColor = true
        '
        'grp内容
        '
        Me.grp内容.Controls.Add(Me.txtメモ)
        Me.grp内容.Location = New System.Drawing.Point(11, 306)
        Me.grp内容.Name = "grp内容"
        Me.grp内容.Size = New System.Drawing.Size(450, 145)
        Me.grp内容.TabIndex = 3
        Me.grp内容.TabStop = false
        Me.grp内容.Text = "内容"
        '
        'txtメモ
        '
        Me.txtメモ.AcceptsReturn = true
        Me.txtメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.txtメモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtメモ.Location = New System.Drawing.Point(25, 25)
        Me.txtメモ.MaxLength = 400
        Me.txtメモ.Multiline = true
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtメモ.Size = New System.Drawing.Size(359, 98)
        Me.txtメモ.TabIndex = 0
        '
        'grp実施日時
        '
        Me.grp実施日時.Controls.Add(Me.Label9)
        Me.grp実施日時.Controls.Add(Me.time実施終了)
        Me.grp実施日時.Controls.Add(Me.time実施開始)
        Me.grp実施日時.Controls.Add(Me.Label1)
        Me.grp実施日時.Controls.Add(Me.rdo実施時間その他)
        Me.grp実施日時.Controls.Add(Me.rdo実施時間40分)
        Me.grp実施日時.Controls.Add(Me.rdo実施時間20分)
        Me.grp実施日時.Controls.Add(Me.date実施日)
        Me.grp実施日時.Location = New System.Drawing.Point(11, 18)
        Me.grp実施日時.Name = "grp実施日時"
        Me.grp実施日時.Size = New System.Drawing.Size(450, 42)
        Me.grp実施日時.TabIndex = 0
        Me.grp実施日時.TabStop = false
        Me.grp実施日時.Text = "実施日時"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(423, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 12)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "まで"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(199, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "から"
        '
        'rdo実施時間その他
        '
        Me.rdo実施時間その他.AutoSize = true
        Me.rdo実施時間その他.Location = New System.Drawing.Point(325, 20)
        Me.rdo実施時間その他.Name = "rdo実施時間その他"
        Me.rdo実施時間その他.Size = New System.Drawing.Size(54, 16)
        Me.rdo実施時間その他.TabIndex = 5
        Me.rdo実施時間その他.Text = "その他"
        Me.rdo実施時間その他.UseVisualStyleBackColor = true
        '
        'rdo実施時間40分
        '
        Me.rdo実施時間40分.AutoSize = true
        Me.rdo実施時間40分.Location = New System.Drawing.Point(277, 20)
        Me.rdo実施時間40分.Name = "rdo実施時間40分"
        Me.rdo実施時間40分.Size = New System.Drawing.Size(47, 16)
        Me.rdo実施時間40分.TabIndex = 4
        Me.rdo実施時間40分.Text = "40分"
        Me.rdo実施時間40分.UseVisualStyleBackColor = true
        '
        'rdo実施時間20分
        '
        Me.rdo実施時間20分.AutoSize = true
        Me.rdo実施時間20分.Checked = true
        Me.rdo実施時間20分.Location = New System.Drawing.Point(229, 20)
        Me.rdo実施時間20分.Name = "rdo実施時間20分"
        Me.rdo実施時間20分.Size = New System.Drawing.Size(47, 16)
        Me.rdo実施時間20分.TabIndex = 3
        Me.rdo実施時間20分.TabStop = true
        Me.rdo実施時間20分.Text = "20分"
        Me.rdo実施時間20分.UseVisualStyleBackColor = true
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.72489!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.27511!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn削除, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn閉じる, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn保存, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(250, 549)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(235, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(4, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(55, 21)
        Me.btn削除.TabIndex = 0
        Me.btn削除.Text = "削除"
        '
        'btn閉じる
        '
        Me.btn閉じる.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn閉じる.Location = New System.Drawing.Point(151, 3)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(67, 21)
        Me.btn閉じる.TabIndex = 2
        Me.btn閉じる.Text = "閉じる"
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(66, 3)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(66, 21)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Text = "保存"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = true
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = 0
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.BackColor = System.Drawing.Color.White
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.MyCombo職員情報1.FormattingEnabled = true
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(329, 15)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 3
        Me.MyCombo職員情報1.Tag = ""
        '
        'time記録日時
        '
        Me.time記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time記録日時.Location = New System.Drawing.Point(170, 18)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(38, 19)
        Me.time記録日時.TabIndex = 1
        '
        'date記録日時
        '
        Me.date記録日時._MyIsReadOnly = false
        Me.date記録日時._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = false
        Me.date記録日時._MyIsボタン表示 = true
        Me.date記録日時._My日付 = New Date(CType(0,Long))
        Me.date記録日時.BackColor = System.Drawing.Color.White
        Me.date記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date記録日時.Location = New System.Drawing.Point(36, 18)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'time実施終了
        '
        Me.time実施終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time実施終了.Location = New System.Drawing.Point(382, 18)
        Me.time実施終了.Name = "time実施終了"
        Me.time実施終了.Size = New System.Drawing.Size(38, 19)
        Me.time実施終了.TabIndex = 6
        '
        'time実施開始
        '
        Me.time実施開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time実施開始.Location = New System.Drawing.Point(159, 18)
        Me.time実施開始.Name = "time実施開始"
        Me.time実施開始.Size = New System.Drawing.Size(38, 19)
        Me.time実施開始.TabIndex = 1
        '
        'date実施日
        '
        Me.date実施日._MyIsReadOnly = false
        Me.date実施日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = false
        Me.date実施日._MyIsボタン表示 = true
        Me.date実施日._My日付 = New Date(CType(0,Long))
        Me.date実施日.BackColor = System.Drawing.Color.White
        Me.date実施日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date実施日.Location = New System.Drawing.Point(25, 18)
        Me.date実施日.Name = "date実施日"
        Me.date実施日.Size = New System.Drawing.Size(126, 19)
        Me.date実施日.TabIndex = 0
        '
        'dケア記録_リハビリ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(499, 588)
        Me.ControlBox = false
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grp記録日時)
        Me.Controls.Add(Me.GroupBox1)
        Me.Text = "リハビリテーション記録"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "dケア記録_リハビリ"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.grp記録日時.ResumeLayout(false)
        Me.grp記録日時.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.grp加算種別.ResumeLayout(false)
        Me.grp加算種別.PerformLayout
        Me.grp内容.ResumeLayout(false)
        Me.grp内容.PerformLayout
        Me.grp実施日時.ResumeLayout(false)
        Me.grp実施日時.PerformLayout
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents grp記録日時 As System.Windows.Forms.GroupBox
    Friend WithEvents MyCombo職員情報1 As MyCombo職員情報
    Friend WithEvents time記録日時 As MyTime
    Friend WithEvents date記録日時 As MyDate
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grp内容 As System.Windows.Forms.GroupBox
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents grp実施日時 As System.Windows.Forms.GroupBox
    Friend WithEvents date実施日 As MyDate
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn閉じる As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents grp加算種別 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo実施時間20分 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo実施時間40分 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo実施時間その他 As System.Windows.Forms.RadioButton
    Friend WithEvents time実施終了 As MyTime
    Friend WithEvents time実施開始 As MyTime
    Friend WithEvents rdo加算算定なし実施 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo加算算定なし中止 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo加算認知症短期実施 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo加算短期実施 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdo加算個別実施 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn過去複写 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt入所区分 As System.Windows.Forms.TextBox
    Friend WithEvents lbl加算短期 As System.Windows.Forms.Label
    Friend WithEvents lbl加算認知症短期 As System.Windows.Forms.Label
    Friend WithEvents rdo加算短期中止 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo加算認知症短期中止 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl加算個別 As System.Windows.Forms.Label
    Friend WithEvents rdo加算個別中止 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl加算算定なし As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
