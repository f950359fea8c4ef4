<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 保険外サービス_一括登録_単独付帯サービス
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl対象年月 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.出力順 = New System.Windows.Forms.GroupBox()
        Me.radio分類 = New System.Windows.Forms.RadioButton()
        Me.radio名称カナ = New System.Windows.Forms.RadioButton()
        Me.radio課金コード = New System.Windows.Forms.RadioButton()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.税区分の一括設定 = New System.Windows.Forms.Button()
        Me.lbl注意書き = New System.Windows.Forms.Label()
        Me.btnチェック切り替え = New System.Windows.Forms.Button()
        Me.価格の一括複写 = New System.Windows.Forms.Button()
        Me.grid保険外サービス = New 一括登録ツール.DataGridViewEx()
        Me.対象 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.課金名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.名称カナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.課金コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.分類 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.料金計算単位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.税区分 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.旧価格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.複写不要 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.矢印_外 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.新価格_本体 = New 一括登録ツール.DgvErrorIconLeftAlignedTextBoxColumn()
        Me.新価格_税込み = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.課金名称_修正前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.名称カナ_修正前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvErrorIconLeftAlignedTextBoxColumn1 = New 一括登録ツール.DgvErrorIconLeftAlignedTextBoxColumn()
        Me.DataGridViewExTextBoxColumn1 = New 一括登録ツール.DgvErrorIconLeftAlignedTextBoxColumn()
        Me.一括登録の使い方 = New System.Windows.Forms.Button()
        Me.出力順.SuspendLayout()
        CType(Me.grid保険外サービス, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(30, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(366, 12)
        Me.Label3.TabIndex = 400
        Me.Label3.Text = "※チェックのついているサービスのみ、入力チェックおよび保存の対象となります。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(301, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(376, 13)
        Me.Label1.TabIndex = 399
        Me.Label1.Text = "（課金名称、名称カナを変更した場合は、既存の名称を上書きします。）"
        '
        'lbl対象年月
        '
        Me.lbl対象年月.AutoSize = True
        Me.lbl対象年月.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl対象年月.Location = New System.Drawing.Point(12, 9)
        Me.lbl対象年月.Name = "lbl対象年月"
        Me.lbl対象年月.Size = New System.Drawing.Size(283, 13)
        Me.lbl対象年月.TabIndex = 398
        Me.lbl対象年月.Text = "令和元年10月以降の新しい金額を入力してください。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(96, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 397
        Me.Label4.Text = "表示順"
        '
        '出力順
        '
        Me.出力順.Controls.Add(Me.radio分類)
        Me.出力順.Controls.Add(Me.radio名称カナ)
        Me.出力順.Controls.Add(Me.radio課金コード)
        Me.出力順.Location = New System.Drawing.Point(143, 30)
        Me.出力順.Name = "出力順"
        Me.出力順.Size = New System.Drawing.Size(273, 31)
        Me.出力順.TabIndex = 20
        Me.出力順.TabStop = False
        '
        'radio分類
        '
        Me.radio分類.AutoSize = True
        Me.radio分類.Location = New System.Drawing.Point(206, 10)
        Me.radio分類.Name = "radio分類"
        Me.radio分類.Size = New System.Drawing.Size(47, 16)
        Me.radio分類.TabIndex = 2
        Me.radio分類.TabStop = True
        Me.radio分類.Text = "分類"
        Me.radio分類.UseVisualStyleBackColor = True
        '
        'radio名称カナ
        '
        Me.radio名称カナ.AutoSize = True
        Me.radio名称カナ.Location = New System.Drawing.Point(108, 10)
        Me.radio名称カナ.Name = "radio名称カナ"
        Me.radio名称カナ.Size = New System.Drawing.Size(66, 16)
        Me.radio名称カナ.TabIndex = 1
        Me.radio名称カナ.TabStop = True
        Me.radio名称カナ.Text = "名称カナ"
        Me.radio名称カナ.UseVisualStyleBackColor = True
        '
        'radio課金コード
        '
        Me.radio課金コード.AutoSize = True
        Me.radio課金コード.Location = New System.Drawing.Point(6, 11)
        Me.radio課金コード.Name = "radio課金コード"
        Me.radio課金コード.Size = New System.Drawing.Size(74, 16)
        Me.radio課金コード.TabIndex = 0
        Me.radio課金コード.TabStop = True
        Me.radio課金コード.Text = "課金コード"
        Me.radio課金コード.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(849, 72)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 30
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(327, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(457, 12)
        Me.Label2.TabIndex = 406
        Me.Label2.Text = "※「税区分の一括設定」ボタンで、税区分が未設定のサービスに「非課税」を一括設定できます。"
        '
        '税区分の一括設定
        '
        Me.税区分の一括設定.Location = New System.Drawing.Point(161, 67)
        Me.税区分の一括設定.Name = "税区分の一括設定"
        Me.税区分の一括設定.Size = New System.Drawing.Size(156, 22)
        Me.税区分の一括設定.TabIndex = 60
        Me.税区分の一括設定.Tag = "保存"
        Me.税区分の一括設定.Text = "税区分（非課税）の一括設定"
        Me.税区分の一括設定.UseVisualStyleBackColor = True
        '
        'lbl注意書き
        '
        Me.lbl注意書き.AutoSize = True
        Me.lbl注意書き.ForeColor = System.Drawing.Color.Red
        Me.lbl注意書き.Location = New System.Drawing.Point(327, 100)
        Me.lbl注意書き.Name = "lbl注意書き"
        Me.lbl注意書き.Size = New System.Drawing.Size(442, 12)
        Me.lbl注意書き.TabIndex = 404
        Me.lbl注意書き.Text = "※「金額の一括複写」ボタンで、令和元年9月までの金額を新しい金額に一括設定できます。"
        '
        'btnチェック切り替え
        '
        Me.btnチェック切り替え.Location = New System.Drawing.Point(32, 95)
        Me.btnチェック切り替え.Name = "btnチェック切り替え"
        Me.btnチェック切り替え.Size = New System.Drawing.Size(123, 22)
        Me.btnチェック切り替え.TabIndex = 50
        Me.btnチェック切り替え.Tag = "保存"
        Me.btnチェック切り替え.Text = "チェック切り替え"
        Me.btnチェック切り替え.UseVisualStyleBackColor = True
        '
        '価格の一括複写
        '
        Me.価格の一括複写.Location = New System.Drawing.Point(161, 95)
        Me.価格の一括複写.Name = "価格の一括複写"
        Me.価格の一括複写.Size = New System.Drawing.Size(156, 22)
        Me.価格の一括複写.TabIndex = 40
        Me.価格の一括複写.Tag = "保存"
        Me.価格の一括複写.Text = "金額の一括複写"
        Me.価格の一括複写.UseVisualStyleBackColor = True
        '
        'grid保険外サービス
        '
        Me.grid保険外サービス.AllowUserToAddRows = False
        Me.grid保険外サービス.AllowUserToDeleteRows = False
        Me.grid保険外サービス.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grid保険外サービス.BackgroundColor = System.Drawing.SystemColors.Menu
        Me.grid保険外サービス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grid保険外サービス.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid保険外サービス.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grid保険外サービス.ColumnHeadersHeight = 30
        Me.grid保険外サービス.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.対象, Me.課金名称, Me.名称カナ, Me.課金コード, Me.分類, Me.料金計算単位, Me.税区分, Me.旧価格, Me.複写不要, Me.矢印_外, Me.新価格_本体, Me.新価格_税込み, Me.課金名称_修正前, Me.名称カナ_修正前})
        Me.grid保険外サービス.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.grid保険外サービス.EnableHeadersVisualStyles = False
        Me.grid保険外サービス.Location = New System.Drawing.Point(15, 155)
        Me.grid保険外サービス.Name = "grid保険外サービス"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.grid保険外サービス.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grid保険外サービス.RowHeadersWidth = 45
        Me.grid保険外サービス.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grid保険外サービス.RowTemplate.Height = 21
        Me.grid保険外サービス.Size = New System.Drawing.Size(908, 481)
        Me.grid保険外サービス.TabIndex = 407
        '
        '対象
        '
        Me.対象.DataPropertyName = "対象"
        Me.対象.FalseValue = "0"
        Me.対象.Frozen = True
        Me.対象.HeaderText = ""
        Me.対象.IndeterminateValue = "0"
        Me.対象.Name = "対象"
        Me.対象.TrueValue = "1"
        Me.対象.Width = 20
        '
        '課金名称
        '
        Me.課金名称.DataPropertyName = "課金名称"
        Me.課金名称.Frozen = True
        Me.課金名称.HeaderText = "課金名称"
        Me.課金名称.MaxInputLength = 16
        Me.課金名称.Name = "課金名称"
        Me.課金名称.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.課金名称.Width = 150
        '
        '名称カナ
        '
        Me.名称カナ.DataPropertyName = "名称カナ"
        Me.名称カナ.Frozen = True
        Me.名称カナ.HeaderText = "名称カナ"
        Me.名称カナ.MaxInputLength = 50
        Me.名称カナ.Name = "名称カナ"
        Me.名称カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '課金コード
        '
        Me.課金コード.DataPropertyName = "課金コード"
        Me.課金コード.HeaderText = "課金コード"
        Me.課金コード.Name = "課金コード"
        Me.課金コード.ReadOnly = True
        Me.課金コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.課金コード.Width = 65
        '
        '分類
        '
        Me.分類.DataPropertyName = "分類"
        Me.分類.HeaderText = "分類"
        Me.分類.Name = "分類"
        Me.分類.ReadOnly = True
        Me.分類.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '料金計算単位
        '
        Me.料金計算単位.DataPropertyName = "料金計算単位"
        Me.料金計算単位.HeaderText = "料金計算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "単位"
        Me.料金計算単位.Name = "料金計算単位"
        Me.料金計算単位.ReadOnly = True
        Me.料金計算単位.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.料金計算単位.Width = 60
        '
        '税区分
        '
        Me.税区分.DataPropertyName = "税区分"
        Me.税区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.税区分.HeaderText = "税区分"
        Me.税区分.Items.AddRange(New Object() {"", "非課税", "課税"})
        Me.税区分.Name = "税区分"
        Me.税区分.Width = 70
        '
        '旧価格
        '
        Me.旧価格.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.旧価格.DataPropertyName = "旧価格"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.旧価格.DefaultCellStyle = DataGridViewCellStyle3
        Me.旧価格.HeaderText = "現行金額" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税込み）"
        Me.旧価格.MaxInputLength = 9
        Me.旧価格.Name = "旧価格"
        Me.旧価格.ReadOnly = True
        Me.旧価格.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.旧価格.Width = 75
        '
        '複写不要
        '
        Me.複写不要.DataPropertyName = "複写不要"
        Me.複写不要.FalseValue = "0"
        Me.複写不要.HeaderText = "10月以降" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "削除"
        Me.複写不要.IndeterminateValue = "0"
        Me.複写不要.Name = "複写不要"
        Me.複写不要.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.複写不要.TrueValue = "1"
        Me.複写不要.Width = 60
        '
        '矢印_外
        '
        Me.矢印_外.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.矢印_外.DataPropertyName = "矢印_外"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.矢印_外.DefaultCellStyle = DataGridViewCellStyle4
        Me.矢印_外.HeaderText = "　"
        Me.矢印_外.Name = "矢印_外"
        Me.矢印_外.ReadOnly = True
        Me.矢印_外.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.矢印_外.Width = 18
        '
        '新価格_本体
        '
        Me.新価格_本体.DataPropertyName = "新価格_本体"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.新価格_本体.DefaultCellStyle = DataGridViewCellStyle5
        Me.新価格_本体.HeaderText = "新金額" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（本体）"
        Me.新価格_本体.MaxInputLength = 7
        Me.新価格_本体.Name = "新価格_本体"
        Me.新価格_本体.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.新価格_本体.Width = 60
        '
        '新価格_税込み
        '
        Me.新価格_税込み.DataPropertyName = "新価格_税込み"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.新価格_税込み.DefaultCellStyle = DataGridViewCellStyle6
        Me.新価格_税込み.HeaderText = "新金額" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税込み）"
        Me.新価格_税込み.Name = "新価格_税込み"
        Me.新価格_税込み.ReadOnly = True
        Me.新価格_税込み.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.新価格_税込み.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.新価格_税込み.Width = 60
        '
        '課金名称_修正前
        '
        Me.課金名称_修正前.DataPropertyName = "課金名称_修正前"
        Me.課金名称_修正前.HeaderText = "課金名称（修正前）"
        Me.課金名称_修正前.Name = "課金名称_修正前"
        Me.課金名称_修正前.ReadOnly = True
        Me.課金名称_修正前.Visible = False
        '
        '名称カナ_修正前
        '
        Me.名称カナ_修正前.DataPropertyName = "名称カナ_修正前"
        Me.名称カナ_修正前.HeaderText = "名称カナ（修正前）"
        Me.名称カナ_修正前.Name = "名称カナ_修正前"
        Me.名称カナ_修正前.ReadOnly = True
        Me.名称カナ_修正前.Visible = False
        '
        'DgvErrorIconLeftAlignedTextBoxColumn1
        '
        Me.DgvErrorIconLeftAlignedTextBoxColumn1.Name = "DgvErrorIconLeftAlignedTextBoxColumn1"
        '
        'DataGridViewExTextBoxColumn1
        '
        Me.DataGridViewExTextBoxColumn1.Name = "DataGridViewExTextBoxColumn1"
        '
        '一括登録の使い方
        '
        Me.一括登録の使い方.Location = New System.Drawing.Point(769, 122)
        Me.一括登録の使い方.Name = "一括登録の使い方"
        Me.一括登録の使い方.Size = New System.Drawing.Size(154, 22)
        Me.一括登録の使い方.TabIndex = 416
        Me.一括登録の使い方.Tag = "保存"
        Me.一括登録の使い方.Text = "新金額一括登録の使い方"
        Me.一括登録の使い方.UseVisualStyleBackColor = True
        '
        '保険外サービス_一括登録_単独付帯サービス
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(935, 648)
        Me.Controls.Add(Me.一括登録の使い方)
        Me.Controls.Add(Me.grid保険外サービス)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl注意書き)
        Me.Controls.Add(Me.btnチェック切り替え)
        Me.Controls.Add(Me.税区分の一括設定)
        Me.Controls.Add(Me.価格の一括複写)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl対象年月)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.出力順)
        Me.Controls.Add(Me.btn保存)
        Me.Name = "保険外サービス_一括登録_単独付帯サービス"
        Me.Text = "Form1"
        Me.出力順.ResumeLayout(False)
        Me.出力順.PerformLayout()
        CType(Me.grid保険外サービス, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DirectoryEntry1 As System.DirectoryServices.DirectoryEntry
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl対象年月 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents 出力順 As GroupBox
    Friend WithEvents radio名称カナ As RadioButton
    Friend WithEvents radio課金コード As RadioButton
    Friend WithEvents btn保存 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents 税区分の一括設定 As Button
    Friend WithEvents lbl注意書き As Label
    Friend WithEvents btnチェック切り替え As Button
    Friend WithEvents 価格の一括複写 As Button
    Friend WithEvents DataGridViewExTextBoxColumn1 As DgvErrorIconLeftAlignedTextBoxColumn
    Friend WithEvents DgvErrorIconLeftAlignedTextBoxColumn1 As DgvErrorIconLeftAlignedTextBoxColumn
    Friend WithEvents grid保険外サービス As DataGridViewEx
    Friend WithEvents radio分類 As RadioButton
    Friend WithEvents 対象 As DataGridViewCheckBoxColumn
    Friend WithEvents 課金名称 As DataGridViewTextBoxColumn
    Friend WithEvents 名称カナ As DataGridViewTextBoxColumn
    Friend WithEvents 課金コード As DataGridViewTextBoxColumn
    Friend WithEvents 分類 As DataGridViewTextBoxColumn
    Friend WithEvents 料金計算単位 As DataGridViewTextBoxColumn
    Friend WithEvents 税区分 As DataGridViewComboBoxColumn
    Friend WithEvents 旧価格 As DataGridViewTextBoxColumn
    Friend WithEvents 複写不要 As DataGridViewCheckBoxColumn
    Friend WithEvents 矢印_外 As DataGridViewTextBoxColumn
    Friend WithEvents 新価格_本体 As DgvErrorIconLeftAlignedTextBoxColumn
    Friend WithEvents 新価格_税込み As DataGridViewTextBoxColumn
    Friend WithEvents 課金名称_修正前 As DataGridViewTextBoxColumn
    Friend WithEvents 名称カナ_修正前 As DataGridViewTextBoxColumn
    Friend WithEvents 一括登録の使い方 As Button
End Class
