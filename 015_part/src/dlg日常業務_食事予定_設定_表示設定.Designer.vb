<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg日常業務_食事予定_設定_表示設定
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
        Me.txtSearch_RiyosyaShimeiKana = New System.Windows.Forms.TextBox()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.cmbSearch_NyusyoKbn = New System.Windows.Forms.ComboBox()
        Me.lblNyusyoKbn = New System.Windows.Forms.Label()
        Me.chkSearch_AllCheck = New System.Windows.Forms.CheckBox()
        Me.chklistSearch_List = New System.Windows.Forms.CheckedListBox()
        Me.cmbSearch_Mode = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoSort_Room = New System.Windows.Forms.RadioButton()
        Me.rdoSort_RiyosyaShimeiKana = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkColumn_AllCheck = New System.Windows.Forms.CheckBox()
        Me.chklistColumn_List = New System.Windows.Forms.CheckedListBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSearch_RiyosyaShimeiKana)
        Me.GroupBox1.Controls.Add(Me.lbl氏名)
        Me.GroupBox1.Controls.Add(Me.cmbSearch_NyusyoKbn)
        Me.GroupBox1.Controls.Add(Me.lblNyusyoKbn)
        Me.GroupBox1.Controls.Add(Me.chkSearch_AllCheck)
        Me.GroupBox1.Controls.Add(Me.chklistSearch_List)
        Me.GroupBox1.Controls.Add(Me.cmbSearch_Mode)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 347)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "一覧の抽出条件"
        '
        'txtSearch_RiyosyaShimeiKana
        '
        Me.txtSearch_RiyosyaShimeiKana.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtSearch_RiyosyaShimeiKana.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtSearch_RiyosyaShimeiKana.BackColor = System.Drawing.Color.White
        Me.txtSearch_RiyosyaShimeiKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSearch_RiyosyaShimeiKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtSearch_RiyosyaShimeiKana.Location = New System.Drawing.Point(6, 308)
        Me.txtSearch_RiyosyaShimeiKana.MaxLength = 32
        Me.txtSearch_RiyosyaShimeiKana.Name = "txtSearch_RiyosyaShimeiKana"
        Me.txtSearch_RiyosyaShimeiKana.Size = New System.Drawing.Size(179, 23)
        Me.txtSearch_RiyosyaShimeiKana.TabIndex = 6
        Me.txtSearch_RiyosyaShimeiKana.Tag = "グループ名,varchar,20"
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl氏名.Location = New System.Drawing.Point(4, 293)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(96, 12)
        Me.lbl氏名.TabIndex = 5
        Me.lbl氏名.Text = "利用者氏名（カナ）"
        '
        'cmbSearch_NyusyoKbn
        '
        Me.cmbSearch_NyusyoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearch_NyusyoKbn.FormattingEnabled = True
        Me.cmbSearch_NyusyoKbn.Location = New System.Drawing.Point(6, 253)
        Me.cmbSearch_NyusyoKbn.Name = "cmbSearch_NyusyoKbn"
        Me.cmbSearch_NyusyoKbn.Size = New System.Drawing.Size(111, 20)
        Me.cmbSearch_NyusyoKbn.TabIndex = 4
        '
        'lblNyusyoKbn
        '
        Me.lblNyusyoKbn.AutoSize = True
        Me.lblNyusyoKbn.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblNyusyoKbn.Location = New System.Drawing.Point(4, 238)
        Me.lblNyusyoKbn.Name = "lblNyusyoKbn"
        Me.lblNyusyoKbn.Size = New System.Drawing.Size(53, 12)
        Me.lblNyusyoKbn.TabIndex = 3
        Me.lblNyusyoKbn.Text = "入所区分"
        '
        'chkSearch_AllCheck
        '
        Me.chkSearch_AllCheck.AutoSize = True
        Me.chkSearch_AllCheck.Location = New System.Drawing.Point(9, 54)
        Me.chkSearch_AllCheck.Name = "chkSearch_AllCheck"
        Me.chkSearch_AllCheck.Size = New System.Drawing.Size(77, 16)
        Me.chkSearch_AllCheck.TabIndex = 1
        Me.chkSearch_AllCheck.Text = "すべて選択"
        Me.chkSearch_AllCheck.UseVisualStyleBackColor = True
        '
        'chklistSearch_List
        '
        Me.chklistSearch_List.CheckOnClick = True
        Me.chklistSearch_List.FormattingEnabled = True
        Me.chklistSearch_List.Location = New System.Drawing.Point(6, 76)
        Me.chklistSearch_List.Name = "chklistSearch_List"
        Me.chklistSearch_List.ScrollAlwaysVisible = True
        Me.chklistSearch_List.Size = New System.Drawing.Size(188, 144)
        Me.chklistSearch_List.TabIndex = 2
        '
        'cmbSearch_Mode
        '
        Me.cmbSearch_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearch_Mode.FormattingEnabled = True
        Me.cmbSearch_Mode.Location = New System.Drawing.Point(6, 18)
        Me.cmbSearch_Mode.Name = "cmbSearch_Mode"
        Me.cmbSearch_Mode.Size = New System.Drawing.Size(105, 20)
        Me.cmbSearch_Mode.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(337, 370)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoSort_Room)
        Me.GroupBox2.Controls.Add(Me.rdoSort_RiyosyaShimeiKana)
        Me.GroupBox2.Location = New System.Drawing.Point(218, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "一覧の表示順"
        '
        'rdoSort_Room
        '
        Me.rdoSort_Room.AutoSize = True
        Me.rdoSort_Room.Location = New System.Drawing.Point(119, 18)
        Me.rdoSort_Room.Name = "rdoSort_Room"
        Me.rdoSort_Room.Size = New System.Drawing.Size(47, 16)
        Me.rdoSort_Room.TabIndex = 1
        Me.rdoSort_Room.TabStop = True
        Me.rdoSort_Room.Text = "部屋"
        Me.rdoSort_Room.UseVisualStyleBackColor = True
        '
        'rdoSort_RiyosyaShimeiKana
        '
        Me.rdoSort_RiyosyaShimeiKana.AutoSize = True
        Me.rdoSort_RiyosyaShimeiKana.Location = New System.Drawing.Point(6, 18)
        Me.rdoSort_RiyosyaShimeiKana.Name = "rdoSort_RiyosyaShimeiKana"
        Me.rdoSort_RiyosyaShimeiKana.Size = New System.Drawing.Size(107, 16)
        Me.rdoSort_RiyosyaShimeiKana.TabIndex = 0
        Me.rdoSort_RiyosyaShimeiKana.TabStop = True
        Me.rdoSort_RiyosyaShimeiKana.Text = "利用者名五十音"
        Me.rdoSort_RiyosyaShimeiKana.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkColumn_AllCheck)
        Me.GroupBox3.Controls.Add(Me.chklistColumn_List)
        Me.GroupBox3.Location = New System.Drawing.Point(218, 67)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 180)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "一覧の表示項目"
        '
        'chkColumn_AllCheck
        '
        Me.chkColumn_AllCheck.AutoSize = True
        Me.chkColumn_AllCheck.Location = New System.Drawing.Point(10, 18)
        Me.chkColumn_AllCheck.Name = "chkColumn_AllCheck"
        Me.chkColumn_AllCheck.Size = New System.Drawing.Size(77, 16)
        Me.chkColumn_AllCheck.TabIndex = 0
        Me.chkColumn_AllCheck.Text = "すべて選択"
        Me.chkColumn_AllCheck.UseVisualStyleBackColor = True
        '
        'chklistColumn_List
        '
        Me.chklistColumn_List.CheckOnClick = True
        Me.chklistColumn_List.FormattingEnabled = True
        Me.chklistColumn_List.Location = New System.Drawing.Point(6, 40)
        Me.chklistColumn_List.Name = "chklistColumn_List"
        Me.chklistColumn_List.ScrollAlwaysVisible = True
        Me.chklistColumn_List.Size = New System.Drawing.Size(188, 130)
        Me.chklistColumn_List.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(256, 370)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'dlg日常業務_食事予定_設定_表示設定
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(429, 405)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Text = "食事予定 表示設定"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg日常業務_食事予定_設定_表示設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSearch_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chklistSearch_List As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkSearch_AllCheck As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSearch_NyusyoKbn As System.Windows.Forms.ComboBox
    Friend WithEvents lblNyusyoKbn As System.Windows.Forms.Label
    Friend WithEvents txtSearch_RiyosyaShimeiKana As System.Windows.Forms.TextBox
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSort_Room As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSort_RiyosyaShimeiKana As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkColumn_AllCheck As System.Windows.Forms.CheckBox
    Friend WithEvents chklistColumn_List As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
