<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My転室_条件設定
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MySelectYomi1 = New 施設版.MySelectYomi()
        Me.txt氏名 = New System.Windows.Forms.TextBox()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.cmb入所区分 = New System.Windows.Forms.ComboBox()
        Me.lbl入所区分 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbフロア = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(8, 41)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(243, 20)
        Me.MySelectYomi1.TabIndex = 0
        '
        'txt氏名
        '
        Me.txt氏名.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt氏名.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt氏名.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt氏名.Location = New System.Drawing.Point(358, 41)
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Size = New System.Drawing.Size(146, 19)
        Me.txt氏名.TabIndex = 13
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl氏名.Location = New System.Drawing.Point(267, 44)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(90, 12)
        Me.lbl氏名.TabIndex = 12
        Me.lbl氏名.Text = "氏名（ｶﾅ）で検索"
        '
        'cmb入所区分
        '
        Me.cmb入所区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb入所区分.FormattingEnabled = True
        Me.cmb入所区分.Location = New System.Drawing.Point(239, 3)
        Me.cmb入所区分.Name = "cmb入所区分"
        Me.cmb入所区分.Size = New System.Drawing.Size(99, 20)
        Me.cmb入所区分.TabIndex = 11
        '
        'lbl入所区分
        '
        Me.lbl入所区分.AutoSize = True
        Me.lbl入所区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl入所区分.Location = New System.Drawing.Point(183, 6)
        Me.lbl入所区分.Name = "lbl入所区分"
        Me.lbl入所区分.Size = New System.Drawing.Size(53, 12)
        Me.lbl入所区分.TabIndex = 10
        Me.lbl入所区分.Text = "入所区分"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "フロア"
        '
        'cmbフロア
        '
        Me.cmbフロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbフロア.FormattingEnabled = True
        Me.cmbフロア.Location = New System.Drawing.Point(42, 3)
        Me.cmbフロア.Name = "cmbフロア"
        Me.cmbフロア.Size = New System.Drawing.Size(121, 20)
        Me.cmbフロア.TabIndex = 9
        '
        'My転室_条件設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txt氏名)
        Me.Controls.Add(Me.lbl氏名)
        Me.Controls.Add(Me.cmb入所区分)
        Me.Controls.Add(Me.lbl入所区分)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbフロア)
        Me.Controls.Add(Me.MySelectYomi1)
        Me.Name = "My転室_条件設定"
        Me.Size = New System.Drawing.Size(524, 75)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MySelectYomi1 As 施設版.MySelectYomi
    Friend WithEvents txt氏名 As System.Windows.Forms.TextBox
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents cmb入所区分 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl入所区分 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbフロア As System.Windows.Forms.ComboBox

End Class
