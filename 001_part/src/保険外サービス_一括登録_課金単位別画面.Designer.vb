<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 保険外サービス_一括登録_課金単位別画面
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The grid's columns follow _grid有料サービスExtension.grid有料サービスExtension.ColumnIndex and the
    ''' select list of Query_M_登録情報_有料サービス.selectForGrid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl対象年月 = New System.Windows.Forms.Label()
        Me.lbl課金単位 = New System.Windows.Forms.Label()
        Me.btn表示条件の変更 = New System.Windows.Forms.Button()
        Me.radio課金コード = New System.Windows.Forms.RadioButton()
        Me.radio名称カナ = New System.Windows.Forms.RadioButton()
        Me.radio表示順 = New System.Windows.Forms.RadioButton()
        Me.btnチェック切り替え = New System.Windows.Forms.Button()
        Me.価格の一括複写 = New System.Windows.Forms.Button()
        Me.税区分の一括設定 = New System.Windows.Forms.Button()
        Me.chk日割単価表示切替 = New System.Windows.Forms.CheckBox()
        Me.一括登録の使い方 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.grid保険外サービス = New 一括登録ツール.DataGridViewEx()
        Me.税区分 = New System.Windows.Forms.DataGridViewComboBoxColumn() With {.DataPropertyName = "税区分", .HeaderText = "税区分", .Width = 110, .FlatStyle = FlatStyle.Flat}
        Me.新価格_本体 = New 一括登録ツール.DgvErrorIconLeftAlignedTextBoxColumn() With {.DataPropertyName = "新価格_本体", .HeaderText = "新金額（本体）", .Width = 75, .MaxInputLength = 7}
        CType(Me.grid保険外サービス, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.lbl対象年月.Name = "lbl対象年月"
        Me.lbl課金単位.Name = "lbl課金単位"
        Me.btn表示条件の変更.Name = "btn表示条件の変更"
        Me.radio課金コード.Name = "radio課金コード"
        Me.radio名称カナ.Name = "radio名称カナ"
        Me.radio表示順.Name = "radio表示順"
        Me.btnチェック切り替え.Name = "btnチェック切り替え"
        Me.価格の一括複写.Name = "価格の一括複写"
        Me.税区分の一括設定.Name = "税区分の一括設定"
        Me.chk日割単価表示切替.Name = "chk日割単価表示切替"
        Me.一括登録の使い方.Name = "一括登録の使い方"
        Me.btn保存.Name = "btn保存"
        Me.grid保険外サービス.Name = "grid保険外サービス"
        Me.lbl対象年月.AutoSize = True
        Me.lbl対象年月.Location = New System.Drawing.Point(12, 9)
        Me.lbl対象年月.Text = "令和元年10月以降の新しい金額を入力してください。"
        Me.lbl課金単位.AutoSize = True
        Me.lbl課金単位.Location = New System.Drawing.Point(12, 40)
        Me.lbl課金単位.Text = "全ての課金単位"
        Me.btn表示条件の変更.Location = New System.Drawing.Point(140, 35)
        Me.btn表示条件の変更.Size = New System.Drawing.Size(123, 22)
        Me.btn表示条件の変更.Text = "表示条件の変更"
        Me.radio課金コード.AutoSize = True
        Me.radio課金コード.Location = New System.Drawing.Point(290, 38)
        Me.radio課金コード.Text = "課金コード"
        Me.radio名称カナ.AutoSize = True
        Me.radio名称カナ.Location = New System.Drawing.Point(380, 38)
        Me.radio名称カナ.Text = "名称カナ"
        Me.radio表示順.AutoSize = True
        Me.radio表示順.Location = New System.Drawing.Point(460, 38)
        Me.radio表示順.Text = "表示順"
        Me.btnチェック切り替え.Location = New System.Drawing.Point(12, 70)
        Me.btnチェック切り替え.Size = New System.Drawing.Size(140, 22)
        Me.価格の一括複写.Location = New System.Drawing.Point(160, 70)
        Me.価格の一括複写.Size = New System.Drawing.Size(156, 22)
        Me.価格の一括複写.Text = "金額の一括複写"
        Me.税区分の一括設定.Location = New System.Drawing.Point(324, 70)
        Me.税区分の一括設定.Size = New System.Drawing.Size(156, 22)
        Me.税区分の一括設定.Text = "税区分（非課税）の一括設定"
        Me.chk日割単価表示切替.AutoSize = True
        Me.chk日割単価表示切替.Location = New System.Drawing.Point(490, 73)
        Me.chk日割単価表示切替.Visible = False
        Me.一括登録の使い方.Location = New System.Drawing.Point(690, 70)
        Me.一括登録の使い方.Size = New System.Drawing.Size(154, 22)
        Me.一括登録の使い方.Text = "新金額一括登録の使い方"
        Me.btn保存.Enabled = False
        Me.btn保存.Location = New System.Drawing.Point(850, 70)
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.Text = "保存"
        Me.grid保険外サービス.AllowUserToAddRows = False
        Me.grid保険外サービス.AllowUserToDeleteRows = False
        Me.grid保険外サービス.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grid保険外サービス.AutoGenerateColumns = False
        Me.税区分.Items.AddRange(New Object() {"", "非課税", "課税", "軽減税率", "軽減税率食事関連"})
        Me.grid保険外サービス.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New DataGridViewCheckBoxColumn() With {.DataPropertyName = "対象", .HeaderText = "", .Width = 20, .TrueValue = "1", .FalseValue = "0"},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "課金名称", .HeaderText = "課金名称", .Width = 150},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "名称カナ", .HeaderText = "名称カナ"},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "課金コード", .HeaderText = "課金コード", .Width = 65, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "課金単位", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "料金計算単位", .Visible = False},
            Me.税区分,
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "旧価格", .HeaderText = "現行金額（税込み）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "旧価格_28日", .HeaderText = "現行金額（28日）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "旧価格_29日", .HeaderText = "現行金額（29日）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "旧価格_30日", .HeaderText = "現行金額（30日）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "旧価格_31日", .HeaderText = "現行金額（31日）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "旧価格_初期値", .HeaderText = "現行金額（初期値）", .Width = 75, .ReadOnly = True},
            New DataGridViewCheckBoxColumn() With {.DataPropertyName = "複写不要", .HeaderText = "10月以降削除", .Width = 60, .TrueValue = "1", .FalseValue = "0"},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "矢印_外", .HeaderText = "", .Width = 18, .ReadOnly = True},
            Me.新価格_本体,
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_税込み", .HeaderText = "新金額（税込み）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_本体_28日", .HeaderText = "新金額（28日・本体）", .Width = 75},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_税込み_28日", .HeaderText = "新金額（28日・税込み）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_本体_29日", .HeaderText = "新金額（29日・本体）", .Width = 75},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_税込み_29日", .HeaderText = "新金額（29日・税込み）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_本体_30日", .HeaderText = "新金額（30日・本体）", .Width = 75},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_税込み_30日", .HeaderText = "新金額（30日・税込み）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_本体_31日", .HeaderText = "新金額（31日・本体）", .Width = 75},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格_税込み_31日", .HeaderText = "新金額（31日・税込み）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格初期値_本体", .HeaderText = "新金額（初期値・本体）", .Width = 75},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "新価格初期値_税込み", .HeaderText = "新金額（初期値・税込み）", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "課金名称_修正前", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "名称カナ_修正前", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "表示順SEQ", .Visible = False}})
        For Each c As DataGridViewColumn In Me.grid保険外サービス.Columns
            c.Name = c.DataPropertyName
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Me.grid保険外サービス.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.grid保険外サービス.Location = New System.Drawing.Point(12, 100)
        Me.grid保険外サービス.RowHeadersWidth = 45
        Me.grid保険外サービス.Size = New System.Drawing.Size(912, 536)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(935, 648)
        Me.Controls.AddRange(New Control() {Me.lbl対象年月, Me.lbl課金単位, Me.btn表示条件の変更, Me.radio課金コード, Me.radio名称カナ, Me.radio表示順, Me.btnチェック切り替え, Me.価格の一括複写, Me.税区分の一括設定, Me.chk日割単価表示切替, Me.一括登録の使い方, Me.btn保存, Me.grid保険外サービス})
        CType(Me.grid保険外サービス, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl対象年月 As Label
    Friend WithEvents lbl課金単位 As Label
    Friend WithEvents btn表示条件の変更 As Button
    Friend WithEvents radio課金コード As RadioButton
    Friend WithEvents radio名称カナ As RadioButton
    Friend WithEvents radio表示順 As RadioButton
    Friend WithEvents btnチェック切り替え As Button
    Friend WithEvents 価格の一括複写 As Button
    Friend WithEvents 税区分の一括設定 As Button
    Friend WithEvents chk日割単価表示切替 As CheckBox
    Friend WithEvents 一括登録の使い方 As Button
    Friend WithEvents btn保存 As Button
    Friend WithEvents grid保険外サービス As DataGridViewEx
    Friend WithEvents 税区分 As DataGridViewComboBoxColumn
    Friend WithEvents 新価格_本体 As DgvErrorIconLeftAlignedTextBoxColumn
End Class
