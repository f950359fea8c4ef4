<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My詳細行_R4_暫定ケアプラン_内容
    Inherits My詳細行_基本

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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb項目 = New MyHistoryCombo()
        Me.txt内容 = New TransTextbox()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "内容"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "項目"
        '
        'cmb項目
        '
        Me.cmb項目._MyMax漢字文字数 = 20
        Me.cmb項目._Myかな漢字モード = True
        Me.cmb項目._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb項目._Myツールチップ = Nothing
        Me.cmb項目._Myデータ取得または設定 = ""
        Me.cmb項目._Myヒストリ項目名 = "R4_暫定ケアプラン項目"
        Me.cmb項目.BackColor = System.Drawing.Color.White
        Me.cmb項目.Location = New System.Drawing.Point(35, 3)
        Me.cmb項目.Name = "cmb項目"
        Me.cmb項目.Size = New System.Drawing.Size(194, 20)
        Me.cmb項目.TabIndex = 52
        Me.cmb項目.Tag = "暫定ケアプラン項目,varchar,50"
        '
        'txt内容
        '
        Me.txt内容._BackColor = System.Drawing.SystemColors.Window
        Me.txt内容._MyText = ""
        Me.txt内容._ReadOnly = False
        Me.txt内容.Location = New System.Drawing.Point(35, 29)
        Me.txt内容.MaxLength = 32767
        Me.txt内容.Name = "txt内容"
        Me.txt内容.Size = New System.Drawing.Size(633, 24)
        Me.txt内容.TabIndex = 51
        Me.txt内容.Tag = "暫定ケアプラン内容,varchar"
        Me.txt内容.入力行数 = 2
        Me.txt内容.行数 = 1
        '
        'My詳細行_R4_暫定ケアプラン_内容
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb項目)
        Me.Controls.Add(Me.txt内容)
        Me.Name = "My詳細行_R4_暫定ケアプラン_内容"
        Me.Size = New System.Drawing.Size(678, 60)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb項目 As MyHistoryCombo
    Friend WithEvents txt内容 As TransTextbox

End Class
