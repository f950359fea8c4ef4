<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d施設計画書_モニタリング_評価_登録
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnl継続 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rb終了 = New System.Windows.Forms.RadioButton()
        Me.rb継続 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl評価専用 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb達成度 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb家族満足度 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb本人満足度 = New System.Windows.Forms.ComboBox()
        Me.txt所見 = New System.Windows.Forms.TextBox()
        Me.lbl評価者名タイトル = New System.Windows.Forms.Label()
        Me.grb日時評価者 = New System.Windows.Forms.GroupBox()
        Me.lbl評価日付タイトル = New System.Windows.Forms.Label()
        Me.MyCombo職員情報1 = New 施設版.MyCombo職員情報()
        Me.date評価日付 = New 施設版.MyDate()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.grb区分 = New System.Windows.Forms.GroupBox()
        Me.rb評価記録 = New System.Windows.Forms.RadioButton()
        Me.rb実施記録 = New System.Windows.Forms.RadioButton()
        Me.lbl短期目標 = New System.Windows.Forms.TextBox()
        Me.lbl長期目標 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl計画書番号日付 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.pnl継続.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnl評価専用.SuspendLayout()
        Me.grb日時評価者.SuspendLayout()
        Me.grb区分.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnl継続)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.pnl評価専用)
        Me.GroupBox1.Controls.Add(Me.txt所見)
        Me.GroupBox1.Location = New System.Drawing.Point(430, 126)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 406)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "モニタリング情報"
        '
        'pnl継続
        '
        Me.pnl継続.Controls.Add(Me.Panel2)
        Me.pnl継続.Controls.Add(Me.Label5)
        Me.pnl継続.Location = New System.Drawing.Point(17, 358)
        Me.pnl継続.Name = "pnl継続"
        Me.pnl継続.Size = New System.Drawing.Size(420, 42)
        Me.pnl継続.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rb終了)
        Me.Panel2.Controls.Add(Me.rb継続)
        Me.Panel2.Location = New System.Drawing.Point(74, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 42)
        Me.Panel2.TabIndex = 7
        '
        'rb終了
        '
        Me.rb終了.AutoSize = True
        Me.rb終了.Location = New System.Drawing.Point(126, 14)
        Me.rb終了.Name = "rb終了"
        Me.rb終了.Size = New System.Drawing.Size(47, 16)
        Me.rb終了.TabIndex = 1
        Me.rb終了.Text = "終了"
        Me.rb終了.UseVisualStyleBackColor = True
        '
        'rb継続
        '
        Me.rb継続.AutoSize = True
        Me.rb継続.Checked = True
        Me.rb継続.Location = New System.Drawing.Point(6, 14)
        Me.rb継続.Name = "rb継続"
        Me.rb継続.Size = New System.Drawing.Size(47, 16)
        Me.rb継続.TabIndex = 0
        Me.rb継続.TabStop = True
        Me.rb継続.Text = "継続"
        Me.rb継続.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "継続"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(20, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "所見"
        '
        'pnl評価専用
        '
        Me.pnl評価専用.Controls.Add(Me.Label3)
        Me.pnl評価専用.Controls.Add(Me.cmb達成度)
        Me.pnl評価専用.Controls.Add(Me.Label4)
        Me.pnl評価専用.Controls.Add(Me.cmb家族満足度)
        Me.pnl評価専用.Controls.Add(Me.Label2)
        Me.pnl評価専用.Controls.Add(Me.cmb本人満足度)
        Me.pnl評価専用.Location = New System.Drawing.Point(17, 18)
        Me.pnl評価専用.Name = "pnl評価専用"
        Me.pnl評価専用.Size = New System.Drawing.Size(420, 102)
        Me.pnl評価専用.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "達成度"
        '
        'cmb達成度
        '
        Me.cmb達成度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb達成度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb達成度.FormattingEnabled = True
        Me.cmb達成度.Items.AddRange(New Object() {"＋＋＋・・：どちらでもない"})
        Me.cmb達成度.Location = New System.Drawing.Point(74, 71)
        Me.cmb達成度.Name = "cmb達成度"
        Me.cmb達成度.Size = New System.Drawing.Size(193, 20)
        Me.cmb達成度.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "家族満足度"
        '
        'cmb家族満足度
        '
        Me.cmb家族満足度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb家族満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb家族満足度.FormattingEnabled = True
        Me.cmb家族満足度.Items.AddRange(New Object() {"＋＋＋・・：どちらでもない"})
        Me.cmb家族満足度.Location = New System.Drawing.Point(74, 41)
        Me.cmb家族満足度.Name = "cmb家族満足度"
        Me.cmb家族満足度.Size = New System.Drawing.Size(193, 20)
        Me.cmb家族満足度.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "本人満足度"
        '
        'cmb本人満足度
        '
        Me.cmb本人満足度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb本人満足度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb本人満足度.FormattingEnabled = True
        Me.cmb本人満足度.Items.AddRange(New Object() {"＋＋＋・・：どちらでもない"})
        Me.cmb本人満足度.Location = New System.Drawing.Point(74, 9)
        Me.cmb本人満足度.Name = "cmb本人満足度"
        Me.cmb本人満足度.Size = New System.Drawing.Size(193, 20)
        Me.cmb本人満足度.TabIndex = 1
        '
        'txt所見
        '
        Me.txt所見.BackColor = System.Drawing.Color.White
        Me.txt所見.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt所見.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt所見.Location = New System.Drawing.Point(91, 137)
        Me.txt所見.MaxLength = 4000
        Me.txt所見.Multiline = True
        Me.txt所見.Name = "txt所見"
        Me.txt所見.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt所見.Size = New System.Drawing.Size(309, 195)
        Me.txt所見.TabIndex = 2
        Me.txt所見.Tag = ""
        '
        'lbl評価者名タイトル
        '
        Me.lbl評価者名タイトル.AutoSize = True
        Me.lbl評価者名タイトル.ForeColor = System.Drawing.Color.Black
        Me.lbl評価者名タイトル.Location = New System.Drawing.Point(230, 32)
        Me.lbl評価者名タイトル.Name = "lbl評価者名タイトル"
        Me.lbl評価者名タイトル.Size = New System.Drawing.Size(53, 12)
        Me.lbl評価者名タイトル.TabIndex = 1
        Me.lbl評価者名タイトル.Text = "評価者名"
        '
        'grb日時評価者
        '
        Me.grb日時評価者.Controls.Add(Me.lbl評価日付タイトル)
        Me.grb日時評価者.Controls.Add(Me.MyCombo職員情報1)
        Me.grb日時評価者.Controls.Add(Me.date評価日付)
        Me.grb日時評価者.Controls.Add(Me.lbl評価者名タイトル)
        Me.grb日時評価者.ForeColor = System.Drawing.Color.Black
        Me.grb日時評価者.Location = New System.Drawing.Point(430, 58)
        Me.grb日時評価者.Name = "grb日時評価者"
        Me.grb日時評価者.Size = New System.Drawing.Size(443, 62)
        Me.grb日時評価者.TabIndex = 1
        Me.grb日時評価者.TabStop = False
        '
        'lbl評価日付タイトル
        '
        Me.lbl評価日付タイトル.AutoSize = True
        Me.lbl評価日付タイトル.ForeColor = System.Drawing.Color.Black
        Me.lbl評価日付タイトル.Location = New System.Drawing.Point(20, 30)
        Me.lbl評価日付タイトル.Name = "lbl評価日付タイトル"
        Me.lbl評価日付タイトル.Size = New System.Drawing.Size(53, 12)
        Me.lbl評価日付タイトル.TabIndex = 12
        Me.lbl評価日付タイトル.Text = "評価日時"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = 0
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.BackColor = System.Drawing.Color.White
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(289, 27)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 2
        Me.MyCombo職員情報1.Tag = ""
        '
        'date評価日付
        '
        Me.date評価日付._MyIsReadOnly = False
        Me.date評価日付._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date評価日付._MyIsボタン表示 = True
        Me.date評価日付._My日付 = New Date(CType(0, Long))
        Me.date評価日付.BackColor = System.Drawing.Color.White
        Me.date評価日付.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date評価日付.Location = New System.Drawing.Point(79, 27)
        Me.date評価日付.Name = "date評価日付"
        Me.date評価日付.Size = New System.Drawing.Size(126, 19)
        Me.date評価日付.TabIndex = 0
        '
        'btn閉じる
        '
        Me.btn閉じる.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn閉じる.Location = New System.Drawing.Point(814, 538)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(62, 21)
        Me.btn閉じる.TabIndex = 5
        Me.btn閉じる.Text = "閉じる"
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(727, 538)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(67, 21)
        Me.btn保存.TabIndex = 4
        Me.btn保存.Text = "保存"
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(645, 538)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(62, 21)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Text = "削除"
        '
        'grb区分
        '
        Me.grb区分.Controls.Add(Me.rb評価記録)
        Me.grb区分.Controls.Add(Me.rb実施記録)
        Me.grb区分.Location = New System.Drawing.Point(430, 13)
        Me.grb区分.Name = "grb区分"
        Me.grb区分.Size = New System.Drawing.Size(443, 39)
        Me.grb区分.TabIndex = 0
        Me.grb区分.TabStop = False
        Me.grb区分.Text = "記録区分"
        '
        'rb評価記録
        '
        Me.rb評価記録.AutoSize = True
        Me.rb評価記録.Location = New System.Drawing.Point(187, 18)
        Me.rb評価記録.Name = "rb評価記録"
        Me.rb評価記録.Size = New System.Drawing.Size(71, 16)
        Me.rb評価記録.TabIndex = 1
        Me.rb評価記録.Text = "評価記録"
        Me.rb評価記録.UseVisualStyleBackColor = True
        '
        'rb実施記録
        '
        Me.rb実施記録.AutoSize = True
        Me.rb実施記録.Checked = True
        Me.rb実施記録.Location = New System.Drawing.Point(40, 18)
        Me.rb実施記録.Name = "rb実施記録"
        Me.rb実施記録.Size = New System.Drawing.Size(71, 16)
        Me.rb実施記録.TabIndex = 0
        Me.rb実施記録.TabStop = True
        Me.rb実施記録.Text = "実施記録"
        Me.rb実施記録.UseVisualStyleBackColor = True
        '
        'lbl短期目標
        '
        Me.lbl短期目標.BackColor = System.Drawing.SystemColors.Control
        Me.lbl短期目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl短期目標.Location = New System.Drawing.Point(222, 103)
        Me.lbl短期目標.Multiline = True
        Me.lbl短期目標.Name = "lbl短期目標"
        Me.lbl短期目標.ReadOnly = True
        Me.lbl短期目標.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lbl短期目標.Size = New System.Drawing.Size(195, 429)
        Me.lbl短期目標.TabIndex = 11
        '
        'lbl長期目標
        '
        Me.lbl長期目標.BackColor = System.Drawing.SystemColors.Control
        Me.lbl長期目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl長期目標.Location = New System.Drawing.Point(12, 103)
        Me.lbl長期目標.Multiline = True
        Me.lbl長期目標.Name = "lbl長期目標"
        Me.lbl長期目標.ReadOnly = True
        Me.lbl長期目標.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lbl長期目標.Size = New System.Drawing.Size(195, 429)
        Me.lbl長期目標.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(10, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "長期目標"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(220, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "短期目標"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(10, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "計画作成（変更）日"
        '
        'lbl計画書番号日付
        '
        Me.lbl計画書番号日付.ForeColor = System.Drawing.Color.Black
        Me.lbl計画書番号日付.Location = New System.Drawing.Point(117, 33)
        Me.lbl計画書番号日付.Name = "lbl計画書番号日付"
        Me.lbl計画書番号日付.Size = New System.Drawing.Size(135, 18)
        Me.lbl計画書番号日付.TabIndex = 7
        Me.lbl計画書番号日付.Text = "01 平成26年01月24日"
        '
        'd施設計画書_モニタリング_評価_登録
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(883, 567)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl長期目標)
        Me.Controls.Add(Me.lbl短期目標)
        Me.Controls.Add(Me.lbl計画書番号日付)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.grb区分)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.grb日時評価者)
        Me.Controls.Add(Me.GroupBox1)
        Me.Text = "モニタリング(評価)"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d施設計画書_モニタリング_評価_登録"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl継続.ResumeLayout(False)
        Me.pnl継続.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnl評価専用.ResumeLayout(False)
        Me.pnl評価専用.PerformLayout()
        Me.grb日時評価者.ResumeLayout(False)
        Me.grb日時評価者.PerformLayout()
        Me.grb区分.ResumeLayout(False)
        Me.grb区分.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents date評価日付 As 施設版.MyDate
    Friend WithEvents lbl評価者名タイトル As System.Windows.Forms.Label
    Friend WithEvents grb日時評価者 As System.Windows.Forms.GroupBox
    Friend WithEvents btn閉じる As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents MyCombo職員情報1 As 施設版.MyCombo職員情報
    Friend WithEvents txt所見 As System.Windows.Forms.TextBox
    Friend WithEvents grb区分 As System.Windows.Forms.GroupBox
    Friend WithEvents rb評価記録 As System.Windows.Forms.RadioButton
    Friend WithEvents rb実施記録 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl評価専用 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb家族満足度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb本人満足度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rb終了 As System.Windows.Forms.RadioButton
    Friend WithEvents rb継続 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb達成度 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl短期目標 As System.Windows.Forms.TextBox
    Friend WithEvents lbl長期目標 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lbl計画書番号日付 As Label
    Friend WithEvents pnl継続 As Panel
    Friend WithEvents lbl評価日付タイトル As Label
End Class
