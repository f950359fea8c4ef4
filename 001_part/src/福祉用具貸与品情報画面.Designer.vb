<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 福祉用具貸与品情報画面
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
    ''' The grid's columns follow _grid福祉用具Extension.grid福祉用具Extension.ColumnIndex and the select
    ''' list of Query_M_登録情報_福祉用具.selectForGrid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl提供事業所 = New System.Windows.Forms.Label()
        Me.lbl貸与品の種類 = New System.Windows.Forms.Label()
        Me.btn表示条件の変更 = New System.Windows.Forms.Button()
        Me.radio商品コード = New System.Windows.Forms.RadioButton()
        Me.radio商品名カナ = New System.Windows.Forms.RadioButton()
        Me.radio貸与品の種類 = New System.Windows.Forms.RadioButton()
        Me.btnチェック切り替え = New System.Windows.Forms.Button()
        Me.価格の一括複写 = New System.Windows.Forms.Button()
        Me.税区分の一括設定 = New System.Windows.Forms.Button()
        Me.一括登録の使い方 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.grid福祉用具 = New 一括登録ツール.DataGridViewEx()
        Me.税区分 = New System.Windows.Forms.DataGridViewComboBoxColumn() With {.DataPropertyName = "税区分", .HeaderText = "税区分", .Width = 90, .FlatStyle = FlatStyle.Flat}
        Me.新価格 = New 一括登録ツール.DgvErrorIconLeftAlignedTextBoxColumn() With {.DataPropertyName = "価格_201910", .HeaderText = "新価格", .Width = 75, .MaxInputLength = 7}
        CType(Me.grid福祉用具, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.lbl提供事業所.Name = "lbl提供事業所"
        Me.lbl貸与品の種類.Name = "lbl貸与品の種類"
        Me.btn表示条件の変更.Name = "btn表示条件の変更"
        Me.radio商品コード.Name = "radio商品コード"
        Me.radio商品名カナ.Name = "radio商品名カナ"
        Me.radio貸与品の種類.Name = "radio貸与品の種類"
        Me.btnチェック切り替え.Name = "btnチェック切り替え"
        Me.価格の一括複写.Name = "価格の一括複写"
        Me.税区分の一括設定.Name = "税区分の一括設定"
        Me.一括登録の使い方.Name = "一括登録の使い方"
        Me.btn保存.Name = "btn保存"
        Me.grid福祉用具.Name = "grid福祉用具"
        Me.lbl提供事業所.AutoSize = True
        Me.lbl提供事業所.Location = New System.Drawing.Point(12, 12)
        Me.lbl貸与品の種類.AutoSize = True
        Me.lbl貸与品の種類.Location = New System.Drawing.Point(12, 36)
        Me.btn表示条件の変更.Location = New System.Drawing.Point(300, 20)
        Me.btn表示条件の変更.Size = New System.Drawing.Size(123, 22)
        Me.btn表示条件の変更.Text = "表示条件の変更"
        Me.radio商品コード.AutoSize = True
        Me.radio商品コード.Location = New System.Drawing.Point(440, 23)
        Me.radio商品コード.Text = "商品コード"
        Me.radio商品名カナ.AutoSize = True
        Me.radio商品名カナ.Location = New System.Drawing.Point(530, 23)
        Me.radio商品名カナ.Text = "商品名カナ"
        Me.radio貸与品の種類.AutoSize = True
        Me.radio貸与品の種類.Location = New System.Drawing.Point(620, 23)
        Me.radio貸与品の種類.Text = "貸与品の種類"
        Me.btnチェック切り替え.Location = New System.Drawing.Point(12, 60)
        Me.btnチェック切り替え.Size = New System.Drawing.Size(140, 22)
        Me.価格の一括複写.Location = New System.Drawing.Point(160, 60)
        Me.価格の一括複写.Size = New System.Drawing.Size(156, 22)
        Me.価格の一括複写.Text = "金額の一括複写"
        Me.税区分の一括設定.Location = New System.Drawing.Point(324, 60)
        Me.税区分の一括設定.Size = New System.Drawing.Size(156, 22)
        Me.税区分の一括設定.Text = "税区分（課税）の一括設定"
        Me.一括登録の使い方.Location = New System.Drawing.Point(690, 60)
        Me.一括登録の使い方.Size = New System.Drawing.Size(154, 22)
        Me.一括登録の使い方.Text = "新価格一括登録の使い方"
        Me.btn保存.Enabled = False
        Me.btn保存.Location = New System.Drawing.Point(850, 60)
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.Text = "保存"
        Me.grid福祉用具.AllowUserToAddRows = False
        Me.grid福祉用具.AllowUserToDeleteRows = False
        Me.grid福祉用具.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grid福祉用具.AutoGenerateColumns = False
        Me.税区分.Items.AddRange(New Object() {"", "非課税", "課税（内税）"})
        Me.grid福祉用具.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New DataGridViewCheckBoxColumn() With {.DataPropertyName = "対象", .HeaderText = "", .Width = 20, .TrueValue = "1", .FalseValue = "0"},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "商品名", .HeaderText = "商品名", .Width = 150},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "商品名_カナ", .HeaderText = "商品名カナ"},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "商品コード", .HeaderText = "商品コード", .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "価格適用開始年月", .HeaderText = "価格適用開始年月", .Width = 70, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "価格", .HeaderText = "現行価格", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "矢印_外", .HeaderText = "", .Width = 18, .ReadOnly = True},
            Me.新価格,
            Me.税区分,
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "全国平均貸与価格_円", .HeaderText = "全国平均貸与価格", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "貸与価格の上限_円", .HeaderText = "貸与価格の上限", .Width = 75, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "貸与品の種類コード", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "貸与品の種類", .HeaderText = "貸与品の種類", .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "FK_サービス事業者", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "提供事業所名", .HeaderText = "提供事業所", .Width = 150, .ReadOnly = True},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "有効フラグ", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "登録コード", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "商品名_修正前", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "商品名_カナ_修正前", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "価格_201910_修正前", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "税区分_修正前", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "有効フラグ_修正前", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "更新キー", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "M_登録情報_福祉用具_厚労省の有無", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "レコード更新情報", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "更新ユーザー情報", .Visible = False},
            New DataGridViewTextBoxColumn() With {.DataPropertyName = "ログ更新情報", .Visible = False}})
        For Each c As DataGridViewColumn In Me.grid福祉用具.Columns
            c.Name = c.DataPropertyName
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Me.grid福祉用具.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.grid福祉用具.Location = New System.Drawing.Point(12, 90)
        Me.grid福祉用具.RowHeadersWidth = 45
        Me.grid福祉用具.Size = New System.Drawing.Size(912, 546)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(935, 648)
        Me.Controls.AddRange(New Control() {Me.lbl提供事業所, Me.lbl貸与品の種類, Me.btn表示条件の変更, Me.radio商品コード, Me.radio商品名カナ, Me.radio貸与品の種類, Me.btnチェック切り替え, Me.価格の一括複写, Me.税区分の一括設定, Me.一括登録の使い方, Me.btn保存, Me.grid福祉用具})
        Me.Name = "福祉用具貸与品情報画面"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.grid福祉用具, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl提供事業所 As Label
    Friend WithEvents lbl貸与品の種類 As Label
    Friend WithEvents btn表示条件の変更 As Button
    Friend WithEvents radio商品コード As RadioButton
    Friend WithEvents radio商品名カナ As RadioButton
    Friend WithEvents radio貸与品の種類 As RadioButton
    Friend WithEvents btnチェック切り替え As Button
    Friend WithEvents 価格の一括複写 As Button
    Friend WithEvents 税区分の一括設定 As Button
    Friend WithEvents 一括登録の使い方 As Button
    Friend WithEvents btn保存 As Button
    Friend WithEvents grid福祉用具 As DataGridViewEx
    Friend WithEvents 税区分 As DataGridViewComboBoxColumn
    Friend WithEvents 新価格 As DgvErrorIconLeftAlignedTextBoxColumn
End Class
