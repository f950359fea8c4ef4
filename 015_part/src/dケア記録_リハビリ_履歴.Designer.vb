<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_リハビリ_履歴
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dケア記録_リハビリ_履歴))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv履歴 = New System.Windows.Forms.DataGridView()
        Me.col記録日時 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col実施日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col報告者 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cbo実施日 = New System.Windows.Forms.ComboBox()
        Me.btn上書 = New System.Windows.Forms.Button()
        Me.btn挿入 = New System.Windows.Forms.Button()
        CType(Me.dgv履歴, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv履歴
        '
        Me.dgv履歴.AllowUserToAddRows = False
        Me.dgv履歴.AllowUserToDeleteRows = False
        Me.dgv履歴.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgv履歴, "dgv履歴")
        Me.dgv履歴.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv履歴.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv履歴.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv履歴.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col記録日時, Me.col実施日, Me.col報告者, Me.col内容})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv履歴.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgv履歴.MultiSelect = False
        Me.dgv履歴.Name = "dgv履歴"
        Me.dgv履歴.ReadOnly = True
        Me.dgv履歴.RowHeadersVisible = False
        Me.dgv履歴.RowTemplate.Height = 21
        Me.dgv履歴.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'col記録日時
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.col記録日時.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.col記録日時, "col記録日時")
        Me.col記録日時.Name = "col記録日時"
        Me.col記録日時.ReadOnly = True
        '
        'col実施日
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = Nothing
        Me.col実施日.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.col実施日, "col実施日")
        Me.col実施日.Name = "col実施日"
        Me.col実施日.ReadOnly = True
        '
        'col報告者
        '
        resources.ApplyResources(Me.col報告者, "col報告者")
        Me.col報告者.Name = "col報告者"
        Me.col報告者.ReadOnly = True
        '
        'col内容
        '
        Me.col内容.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col内容.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.col内容, "col内容")
        Me.col内容.Name = "col内容"
        Me.col内容.ReadOnly = True
        '
        'btn閉じる
        '
        resources.ApplyResources(Me.btn閉じる, "btn閉じる")
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.UseVisualStyleBackColor = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'cbo実施日
        '
        Me.cbo実施日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo実施日.FormattingEnabled = True
        resources.ApplyResources(Me.cbo実施日, "cbo実施日")
        Me.cbo実施日.Name = "cbo実施日"
        '
        'btn上書
        '
        resources.ApplyResources(Me.btn上書, "btn上書")
        Me.btn上書.Name = "btn上書"
        Me.btn上書.UseVisualStyleBackColor = True
        '
        'btn挿入
        '
        resources.ApplyResources(Me.btn挿入, "btn挿入")
        Me.btn挿入.Name = "btn挿入"
        Me.btn挿入.UseVisualStyleBackColor = True
        '
        'dケア記録_リハビリ_履歴
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ControlBox = False
        Me.Controls.Add(Me.btn上書)
        Me.Controls.Add(Me.btn挿入)
        Me.Controls.Add(Me.cbo実施日)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.dgv履歴)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_リハビリ_履歴"
        Me.ShowInTaskbar = False
        CType(Me.dgv履歴, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgv履歴 As System.Windows.Forms.DataGridView
    Friend WithEvents btn閉じる As System.Windows.Forms.Button
    Friend WithEvents col記録日時 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col実施日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col報告者 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cbo実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn上書 As System.Windows.Forms.Button
    Friend WithEvents btn挿入 As System.Windows.Forms.Button
End Class
