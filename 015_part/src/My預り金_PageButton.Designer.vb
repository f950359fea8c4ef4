Imports FCLib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My預り金_PageButton
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn預り金台帳 = New MyButton()
        Me.btn金融機関情報 = New MyButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn預り金台帳)
        Me.GroupBox1.Controls.Add(Me.btn金融機関情報)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(263, 42)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        '
        'btn預り金台帳
        '
        Me.btn預り金台帳._MyIs選択中ダブルクリック不可 = False
        Me.btn預り金台帳._MyIs選択状態 = False
        Me.btn預り金台帳._Myツールチップ = ""
        Me.btn預り金台帳._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn預り金台帳._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn預り金台帳._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn預り金台帳._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn預り金台帳._Myボタンタイプ = FCLib.en.ButtonType._ノーマル
        Me.btn預り金台帳._My文字列 = "預り金台帳"
        Me.btn預り金台帳._My文字列フォント = Nothing
        Me.btn預り金台帳._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn預り金台帳._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn預り金台帳._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn預り金台帳._My無効_文字色 = System.Drawing.Color.White
        Me.btn預り金台帳._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn預り金台帳._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn預り金台帳._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn預り金台帳._My通常_文字色 = System.Drawing.Color.Black
        Me.btn預り金台帳._My通常_表面色 = System.Drawing.Color.White
        Me.btn預り金台帳._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn預り金台帳._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn預り金台帳._My選択中_文字色 = System.Drawing.Color.White
        Me.btn預り金台帳._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn預り金台帳.Location = New System.Drawing.Point(6, 12)
        Me.btn預り金台帳.Name = "btn預り金台帳"
        Me.btn預り金台帳.Size = New System.Drawing.Size(120, 21)
        Me.btn預り金台帳.TabIndex = 10
        Me.btn預り金台帳.Tag = ""
        '
        'btn金融機関情報
        '
        Me.btn金融機関情報._MyIs選択中ダブルクリック不可 = False
        Me.btn金融機関情報._MyIs選択状態 = False
        Me.btn金融機関情報._Myツールチップ = ""
        Me.btn金融機関情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn金融機関情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn金融機関情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn金融機関情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn金融機関情報._Myボタンタイプ = FCLib.en.ButtonType._ノーマル
        Me.btn金融機関情報._My文字列 = "金融機関情報"
        Me.btn金融機関情報._My文字列フォント = Nothing
        Me.btn金融機関情報._My文字表示位置 = FCLib.en.文字列表示位置.左上
        Me.btn金融機関情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn金融機関情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn金融機関情報._My無効_文字色 = System.Drawing.Color.White
        Me.btn金融機関情報._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn金融機関情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn金融機関情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn金融機関情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn金融機関情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn金融機関情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn金融機関情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn金融機関情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn金融機関情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn金融機関情報.Location = New System.Drawing.Point(132, 12)
        Me.btn金融機関情報.Name = "btn金融機関情報"
        Me.btn金融機関情報.Size = New System.Drawing.Size(120, 21)
        Me.btn金融機関情報.TabIndex = 11
        Me.btn金融機関情報.Tag = ""
        '
        'My預り金_PageButton
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My預り金_PageButton"
        Me.Size = New System.Drawing.Size(263, 42)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btn預り金台帳 As MyButton
    Friend WithEvents btn金融機関情報 As MyButton

End Class
