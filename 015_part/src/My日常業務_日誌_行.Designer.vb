<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My日常業務_日誌_行
    Inherits 施設版.My詳細行_基本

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
        Me.内容 = New 施設版.TransTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.項目 = New 施設版.MyHistoryCombo()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        '内容
        '
        Me.内容._MyText = ""
        Me.内容._ReadOnly = False
        Me.内容.Location = New System.Drawing.Point(3, 20)
        Me.内容.MaxLength = 4000
        Me.内容.Name = "内容"
        Me.内容.Size = New System.Drawing.Size(489, 72)
        Me.内容.TabIndex = 124
        Me.内容.Tag = "内容,varchar,4000"
        Me.内容.入力行数 = 2
        Me.内容.行数 = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "項目"
        '
        '項目
        '
        Me.項目._MyMax漢字文字数 = 15
        Me.項目._Myかな漢字モード = True
        Me.項目._Myデータ取得または設定 = "日誌（項目）"
        Me.項目._Myヒストリ項目名 = "日誌（項目）"
        Me.項目.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.項目.Location = New System.Drawing.Point(33, 3)
        Me.項目.Name = "項目"
        Me.項目.Size = New System.Drawing.Size(192, 20)
        Me.項目.TabIndex = 123
        Me.項目.Tag = "項目,varchar,30"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.内容)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 100)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        '
        'My日常業務_日誌_行
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.項目)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My日常業務_日誌_行"
        Me.Size = New System.Drawing.Size(498, 128)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 内容 As 施設版.TransTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 項目 As 施設版.MyHistoryCombo
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
