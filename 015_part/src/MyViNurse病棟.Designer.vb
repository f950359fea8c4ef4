<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyViNurse病棟
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlWhole = New System.Windows.Forms.Panel()
        Me.pnlDetail = New System.Windows.Forms.Panel()
        Me.txtWardName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtWardCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboServer = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgv病棟 = New System.Windows.Forms.DataGridView()
        Me.pnlTitle = New System.Windows.Forms.Panel()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colServer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWardCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWardName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlWhole.SuspendLayout()
        Me.pnlDetail.SuspendLayout()
        CType(Me.dgv病棟, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlWhole
        '
        Me.pnlWhole.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlWhole.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlWhole.Controls.Add(Me.pnlDetail)
        Me.pnlWhole.Controls.Add(Me.dgv病棟)
        Me.pnlWhole.Controls.Add(Me.pnlTitle)
        Me.pnlWhole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWhole.Location = New System.Drawing.Point(0, 0)
        Me.pnlWhole.Name = "pnlWhole"
        Me.pnlWhole.Size = New System.Drawing.Size(960, 250)
        Me.pnlWhole.TabIndex = 0
        '
        'pnlDetail
        '
        Me.pnlDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDetail.Controls.Add(Me.txtWardName)
        Me.pnlDetail.Controls.Add(Me.Label4)
        Me.pnlDetail.Controls.Add(Me.txtWardCode)
        Me.pnlDetail.Controls.Add(Me.Label2)
        Me.pnlDetail.Controls.Add(Me.cboServer)
        Me.pnlDetail.Controls.Add(Me.Label1)
        Me.pnlDetail.Location = New System.Drawing.Point(18, 209)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(926, 34)
        Me.pnlDetail.TabIndex = 8
        '
        'txtWardName
        '
        Me.txtWardName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtWardName.Location = New System.Drawing.Point(451, 7)
        Me.txtWardName.Name = "txtWardName"
        Me.txtWardName.Size = New System.Drawing.Size(141, 19)
        Me.txtWardName.TabIndex = 13
        Me.txtWardName.Tag = "VI_NURSE_病棟名,varchar,16"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(401, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "病棟名"
        '
        'txtWardCode
        '
        Me.txtWardCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWardCode.Location = New System.Drawing.Point(278, 7)
        Me.txtWardCode.Name = "txtWardCode"
        Me.txtWardCode.Size = New System.Drawing.Size(100, 19)
        Me.txtWardCode.TabIndex = 11
        Me.txtWardCode.Tag = "VI_NURSE_病棟コード,varchar,8"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(216, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "病棟コード"
        '
        'cboServer
        '
        Me.cboServer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServer.FormattingEnabled = True
        Me.cboServer.Location = New System.Drawing.Point(67, 7)
        Me.cboServer.Name = "cboServer"
        Me.cboServer.Size = New System.Drawing.Size(121, 20)
        Me.cboServer.TabIndex = 9
        Me.cboServer.Tag = "VI_NURSE_サーバID,int"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "APIサーバ"
        '
        'dgv病棟
        '
        Me.dgv病棟.AllowUserToAddRows = False
        Me.dgv病棟.AllowUserToDeleteRows = False
        Me.dgv病棟.AllowUserToResizeColumns = False
        Me.dgv病棟.AllowUserToResizeRows = False
        Me.dgv病棟.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv病棟.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv病棟.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv病棟.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv病棟.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colServer, Me.colWardCode, Me.colWardName})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(140, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv病棟.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgv病棟.Location = New System.Drawing.Point(18, 48)
        Me.dgv病棟.Name = "dgv病棟"
        Me.dgv病棟.ReadOnly = True
        Me.dgv病棟.RowHeadersVisible = False
        Me.dgv病棟.RowTemplate.Height = 21
        Me.dgv病棟.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv病棟.Size = New System.Drawing.Size(926, 155)
        Me.dgv病棟.TabIndex = 1
        '
        'pnlTitle
        '
        Me.pnlTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTitle.BackColor = System.Drawing.Color.Silver
        Me.pnlTitle.Controls.Add(Me.btn新規作成)
        Me.pnlTitle.Controls.Add(Me.btn削除)
        Me.pnlTitle.Controls.Add(Me.btn保存)
        Me.pnlTitle.Controls.Add(Me.Label3)
        Me.pnlTitle.Location = New System.Drawing.Point(18, 15)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(926, 27)
        Me.pnlTitle.TabIndex = 0
        '
        'btn新規作成
        '
        Me.btn新規作成.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn新規作成.Location = New System.Drawing.Point(685, 2)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 1
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn削除.Location = New System.Drawing.Point(845, 2)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn保存.Location = New System.Drawing.Point(765, 2)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 2
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(15, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Vi-nurse 病棟情報"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "APIサーバ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "病棟コード"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "病棟名"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'colServer
        '
        Me.colServer.DataPropertyName = "Bound_IPアドレス"
        Me.colServer.HeaderText = "APIサーバ"
        Me.colServer.Name = "colServer"
        Me.colServer.ReadOnly = True
        Me.colServer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colWardCode
        '
        Me.colWardCode.DataPropertyName = "Bound_病棟コード"
        Me.colWardCode.HeaderText = "病棟コード"
        Me.colWardCode.Name = "colWardCode"
        Me.colWardCode.ReadOnly = True
        Me.colWardCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colWardCode.Width = 120
        '
        'colWardName
        '
        Me.colWardName.DataPropertyName = "Bound_病棟名"
        Me.colWardName.HeaderText = "病棟名"
        Me.colWardName.Name = "colWardName"
        Me.colWardName.ReadOnly = True
        Me.colWardName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colWardName.Width = 120
        '
        'MyViNurse病棟
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlWhole)
        Me.Name = "MyViNurse病棟"
        Me.Size = New System.Drawing.Size(960, 250)
        Me.pnlWhole.ResumeLayout(False)
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlDetail.PerformLayout()
        CType(Me.dgv病棟, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlTitle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWhole As Panel
    Friend WithEvents pnlTitle As Panel
    Friend WithEvents btn新規作成 As Button
    Friend WithEvents btn削除 As Button
    Friend WithEvents btn保存 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents dgv病棟 As DataGridView
    Friend WithEvents pnlDetail As Panel
    Friend WithEvents txtWardName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtWardCode As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cboServer As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents colServer As DataGridViewTextBoxColumn
    Friend WithEvents colWardCode As DataGridViewTextBoxColumn
    Friend WithEvents colWardName As DataGridViewTextBoxColumn
End Class
