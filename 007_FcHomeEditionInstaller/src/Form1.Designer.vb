<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnGH = New System.Windows.Forms.Button()
        Me.btn特定施設 = New System.Windows.Forms.Button()
        Me.btn地域特定 = New System.Windows.Forms.Button()
        Me.btn特養 = New System.Windows.Forms.Button()
        Me.btn地特 = New System.Windows.Forms.Button()
        Me.btn老健 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn介護医療院 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnGH
        '
        Me.btnGH.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGH.Location = New System.Drawing.Point(135, 34)
        Me.btnGH.Name = "btnGH"
        Me.btnGH.Size = New System.Drawing.Size(183, 27)
        Me.btnGH.TabIndex = 0
        Me.btnGH.Text = "グループホーム版"
        Me.btnGH.UseVisualStyleBackColor = True
        '
        'btn特定施設
        '
        Me.btn特定施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn特定施設.Location = New System.Drawing.Point(135, 75)
        Me.btn特定施設.Name = "btn特定施設"
        Me.btn特定施設.Size = New System.Drawing.Size(183, 27)
        Me.btn特定施設.TabIndex = 1
        Me.btn特定施設.Text = "特定施設版"
        Me.btn特定施設.UseVisualStyleBackColor = True
        '
        'btn地域特定
        '
        Me.btn地域特定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn地域特定.Location = New System.Drawing.Point(135, 116)
        Me.btn地域特定.Name = "btn地域特定"
        Me.btn地域特定.Size = New System.Drawing.Size(183, 27)
        Me.btn地域特定.TabIndex = 2
        Me.btn地域特定.Text = "地域密着型特定施設版"
        Me.btn地域特定.UseVisualStyleBackColor = True
        '
        'btn特養
        '
        Me.btn特養.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn特養.Location = New System.Drawing.Point(135, 157)
        Me.btn特養.Name = "btn特養"
        Me.btn特養.Size = New System.Drawing.Size(183, 27)
        Me.btn特養.TabIndex = 3
        Me.btn特養.Text = "特養版"
        Me.btn特養.UseVisualStyleBackColor = True
        '
        'btn地特
        '
        Me.btn地特.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn地特.Location = New System.Drawing.Point(135, 198)
        Me.btn地特.Name = "btn地特"
        Me.btn地特.Size = New System.Drawing.Size(183, 27)
        Me.btn地特.TabIndex = 4
        Me.btn地特.Text = "地域密着型特養版"
        Me.btn地特.UseVisualStyleBackColor = True
        '
        'btn老健
        '
        Me.btn老健.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn老健.Location = New System.Drawing.Point(135, 239)
        Me.btn老健.Name = "btn老健"
        Me.btn老健.Size = New System.Drawing.Size(183, 27)
        Me.btn老健.TabIndex = 5
        Me.btn老健.Text = "老健版"
        Me.btn老健.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(287, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "インストールする製品を選択してください。"
        '
        'btn介護医療院
        '
        Me.btn介護医療院.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn介護医療院.Location = New System.Drawing.Point(135, 280)
        Me.btn介護医療院.Name = "btn介護医療院"
        Me.btn介護医療院.Size = New System.Drawing.Size(183, 27)
        Me.btn介護医療院.TabIndex = 6
        Me.btn介護医療院.Text = "介護医療院版"
        Me.btn介護医療院.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 322)
        Me.Controls.Add(Me.btn介護医療院)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn老健)
        Me.Controls.Add(Me.btn地特)
        Me.Controls.Add(Me.btn特養)
        Me.Controls.Add(Me.btn地域特定)
        Me.Controls.Add(Me.btn特定施設)
        Me.Controls.Add(Me.btnGH)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FirstCare 製品選択"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGH As System.Windows.Forms.Button
    Friend WithEvents btn特定施設 As System.Windows.Forms.Button
    Friend WithEvents btn地域特定 As System.Windows.Forms.Button
    Friend WithEvents btn特養 As System.Windows.Forms.Button
    Friend WithEvents btn地特 As System.Windows.Forms.Button
    Friend WithEvents btn老健 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn介護医療院 As System.Windows.Forms.Button

End Class
