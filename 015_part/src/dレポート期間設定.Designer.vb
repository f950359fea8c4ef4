<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dレポート期間設定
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnレポート3 = New System.Windows.Forms.Button()
        Me.btnレポート2 = New System.Windows.Forms.Button()
        Me.btnレポート1 = New System.Windows.Forms.Button()
        Me.btnレポート_掲載なし = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnレポート3
        '
        Me.btnレポート3.Location = New System.Drawing.Point(301, 45)
        Me.btnレポート3.Name = "btnレポート3"
        Me.btnレポート3.Size = New System.Drawing.Size(84, 23)
        Me.btnレポート3.TabIndex = 3
        Me.btnレポート3.Text = "1カ月間"
        Me.btnレポート3.UseVisualStyleBackColor = True
        '
        'btnレポート2
        '
        Me.btnレポート2.Location = New System.Drawing.Point(168, 45)
        Me.btnレポート2.Name = "btnレポート2"
        Me.btnレポート2.Size = New System.Drawing.Size(84, 23)
        Me.btnレポート2.TabIndex = 2
        Me.btnレポート2.Text = "1週間"
        Me.btnレポート2.UseVisualStyleBackColor = True
        '
        'btnレポート1
        '
        Me.btnレポート1.Location = New System.Drawing.Point(42, 45)
        Me.btnレポート1.Name = "btnレポート1"
        Me.btnレポート1.Size = New System.Drawing.Size(84, 23)
        Me.btnレポート1.TabIndex = 1
        Me.btnレポート1.Text = "3日間"
        Me.btnレポート1.UseVisualStyleBackColor = True
        '
        'btnレポート_掲載なし
        '
        Me.btnレポート_掲載なし.Location = New System.Drawing.Point(412, 45)
        Me.btnレポート_掲載なし.Name = "btnレポート_掲載なし"
        Me.btnレポート_掲載なし.Size = New System.Drawing.Size(109, 23)
        Me.btnレポート_掲載なし.TabIndex = 6
        Me.btnレポート_掲載なし.Text = "レポートをやめる"
        Me.btnレポート_掲載なし.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "レポート期間を選択してください。"
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Location = New System.Drawing.Point(437, 103)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(84, 23)
        Me.btnキャンセル.TabIndex = 8
        Me.btnキャンセル.Text = "キャンセル"
        Me.btnキャンセル.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.レポート_day_a
        Me.PictureBox1.Location = New System.Drawing.Point(12, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.Image = My.Resources.Resources.レポート_week_a
        Me.PictureBox2.Location = New System.Drawing.Point(138, 42)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = Nothing
        Me.PictureBox3.Image = My.Resources.Resources.レポート_month_a
        Me.PictureBox3.Location = New System.Drawing.Point(271, 42)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'dレポート期間設定
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(543, 138)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnキャンセル)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnレポート_掲載なし)
        Me.Controls.Add(Me.btnレポート1)
        Me.Controls.Add(Me.btnレポート2)
        Me.Controls.Add(Me.btnレポート3)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dレポート期間設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "レポート期間"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnレポート3 As System.Windows.Forms.Button
    Friend WithEvents btnレポート2 As System.Windows.Forms.Button
    Friend WithEvents btnレポート1 As System.Windows.Forms.Button
    Friend WithEvents btnレポート_掲載なし As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
