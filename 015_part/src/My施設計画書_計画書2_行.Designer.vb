<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My施設計画書_計画書2_行
    Inherits My詳細行_基本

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

    'Windows フォーム デザイナにより必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmb課題見出し = New 施設版.MyHistoryCombo()
        Me.ttb居宅_計画書2_期間 = New 施設版.TransTextbox()
        Me.ttb居宅_計画書2_頻度 = New 施設版.TransTextbox()
        Me.ttb居宅_計画書2_サービス内容 = New 施設版.TransTextbox()
        Me.ttb居宅_計画書2_短期目標 = New 施設版.TransTextbox()
        Me.ttb居宅_計画書2_長期目標 = New 施設版.TransTextbox()
        Me.ttb居宅_計画書2_課題 = New 施設版.TransTextbox()
        Me.txt長期_期間 = New System.Windows.Forms.TextBox()
        Me.txt短期_期間 = New System.Windows.Forms.TextBox()
        Me.ttb居宅_計画書2_サービス事業所 = New 施設版.TransTextbox()
        Me.SuspendLayout()
        '
        'cmb課題見出し
        '
        Me.cmb課題見出し._MyMax漢字文字数 = 20
        Me.cmb課題見出し._Myかな漢字モード = True
        Me.cmb課題見出し._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb課題見出し._Myツールチップ = Nothing
        Me.cmb課題見出し._Myデータ取得または設定 = ""
        Me.cmb課題見出し._Myヒストリ項目名 = "計画書2_課題見出し"
        Me.cmb課題見出し.BackColor = System.Drawing.Color.White
        Me.cmb課題見出し.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb課題見出し.Location = New System.Drawing.Point(0, 0)
        Me.cmb課題見出し.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmb課題見出し.Name = "cmb課題見出し"
        Me.cmb課題見出し.Size = New System.Drawing.Size(178, 22)
        Me.cmb課題見出し.TabIndex = 0
        Me.cmb課題見出し.Tag = "課題_見出し,varchar,100"
        '
        'ttb居宅_計画書2_期間
        '
        Me.ttb居宅_計画書2_期間._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_期間._hasMaxHeight = False
        Me.ttb居宅_計画書2_期間._MyText = ""
        Me.ttb居宅_計画書2_期間._ReadOnly = False
        Me.ttb居宅_計画書2_期間.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_期間.Location = New System.Drawing.Point(900, 0)
        Me.ttb居宅_計画書2_期間.MaxLength = 0
        Me.ttb居宅_計画書2_期間.Name = "ttb居宅_計画書2_期間"
        Me.ttb居宅_計画書2_期間.Size = New System.Drawing.Size(46, 72)
        Me.ttb居宅_計画書2_期間.TabIndex = 10
        Me.ttb居宅_計画書2_期間.Tag = "期間,varchar"
        Me.ttb居宅_計画書2_期間.入力行数 = 2
        Me.ttb居宅_計画書2_期間.行数 = 5
        '
        'ttb居宅_計画書2_頻度
        '
        Me.ttb居宅_計画書2_頻度._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_頻度._hasMaxHeight = False
        Me.ttb居宅_計画書2_頻度._MyText = ""
        Me.ttb居宅_計画書2_頻度._ReadOnly = False
        Me.ttb居宅_計画書2_頻度.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_頻度.Location = New System.Drawing.Point(857, 0)
        Me.ttb居宅_計画書2_頻度.MaxLength = 0
        Me.ttb居宅_計画書2_頻度.Name = "ttb居宅_計画書2_頻度"
        Me.ttb居宅_計画書2_頻度.Size = New System.Drawing.Size(46, 72)
        Me.ttb居宅_計画書2_頻度.TabIndex = 9
        Me.ttb居宅_計画書2_頻度.Tag = "頻度,varchar"
        Me.ttb居宅_計画書2_頻度.入力行数 = 2
        Me.ttb居宅_計画書2_頻度.行数 = 5
        '
        'ttb居宅_計画書2_サービス内容
        '
        Me.ttb居宅_計画書2_サービス内容._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_サービス内容._hasMaxHeight = False
        Me.ttb居宅_計画書2_サービス内容._MyText = ""
        Me.ttb居宅_計画書2_サービス内容._ReadOnly = False
        Me.ttb居宅_計画書2_サービス内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_サービス内容.Location = New System.Drawing.Point(483, 0)
        Me.ttb居宅_計画書2_サービス内容.MaxLength = 0
        Me.ttb居宅_計画書2_サービス内容.Name = "ttb居宅_計画書2_サービス内容"
        Me.ttb居宅_計画書2_サービス内容.Size = New System.Drawing.Size(238, 72)
        Me.ttb居宅_計画書2_サービス内容.TabIndex = 6
        Me.ttb居宅_計画書2_サービス内容.Tag = "サービス内容,varchar"
        Me.ttb居宅_計画書2_サービス内容.入力行数 = 2
        Me.ttb居宅_計画書2_サービス内容.行数 = 5
        '
        'ttb居宅_計画書2_短期目標
        '
        Me.ttb居宅_計画書2_短期目標._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_短期目標._hasMaxHeight = False
        Me.ttb居宅_計画書2_短期目標._MyText = ""
        Me.ttb居宅_計画書2_短期目標._ReadOnly = False
        Me.ttb居宅_計画書2_短期目標.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_短期目標.Location = New System.Drawing.Point(330, 0)
        Me.ttb居宅_計画書2_短期目標.MaxLength = 0
        Me.ttb居宅_計画書2_短期目標.Name = "ttb居宅_計画書2_短期目標"
        Me.ttb居宅_計画書2_短期目標.Size = New System.Drawing.Size(154, 72)
        Me.ttb居宅_計画書2_短期目標.TabIndex = 4
        Me.ttb居宅_計画書2_短期目標.Tag = "短期目標,varchar"
        Me.ttb居宅_計画書2_短期目標.入力行数 = 2
        Me.ttb居宅_計画書2_短期目標.行数 = 5
        '
        'ttb居宅_計画書2_長期目標
        '
        Me.ttb居宅_計画書2_長期目標._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_長期目標._hasMaxHeight = False
        Me.ttb居宅_計画書2_長期目標._MyText = ""
        Me.ttb居宅_計画書2_長期目標._ReadOnly = False
        Me.ttb居宅_計画書2_長期目標.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_長期目標.Location = New System.Drawing.Point(177, 0)
        Me.ttb居宅_計画書2_長期目標.MaxLength = 0
        Me.ttb居宅_計画書2_長期目標.Name = "ttb居宅_計画書2_長期目標"
        Me.ttb居宅_計画書2_長期目標.Size = New System.Drawing.Size(154, 72)
        Me.ttb居宅_計画書2_長期目標.TabIndex = 2
        Me.ttb居宅_計画書2_長期目標.Tag = "長期目標,varchar"
        Me.ttb居宅_計画書2_長期目標.入力行数 = 2
        Me.ttb居宅_計画書2_長期目標.行数 = 5
        '
        'ttb居宅_計画書2_課題
        '
        Me.ttb居宅_計画書2_課題._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_課題._hasMaxHeight = False
        Me.ttb居宅_計画書2_課題._MyText = ""
        Me.ttb居宅_計画書2_課題._ReadOnly = False
        Me.ttb居宅_計画書2_課題.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_課題.Location = New System.Drawing.Point(0, 24)
        Me.ttb居宅_計画書2_課題.MaxLength = 0
        Me.ttb居宅_計画書2_課題.Name = "ttb居宅_計画書2_課題"
        Me.ttb居宅_計画書2_課題.Size = New System.Drawing.Size(178, 48)
        Me.ttb居宅_計画書2_課題.TabIndex = 1
        Me.ttb居宅_計画書2_課題.Tag = "課題,varchar"
        Me.ttb居宅_計画書2_課題.入力行数 = 2
        Me.ttb居宅_計画書2_課題.行数 = 3
        '
        'txt長期_期間
        '
        Me.txt長期_期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt長期_期間.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt長期_期間.Location = New System.Drawing.Point(177, 71)
        Me.txt長期_期間.MaxLength = 25
        Me.txt長期_期間.Multiline = True
        Me.txt長期_期間.Name = "txt長期_期間"
        Me.txt長期_期間.Size = New System.Drawing.Size(154, 32)
        Me.txt長期_期間.TabIndex = 3
        Me.txt長期_期間.Tag = "長期目標_期間,varchar,50"
        '
        'txt短期_期間
        '
        Me.txt短期_期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt短期_期間.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt短期_期間.Location = New System.Drawing.Point(330, 71)
        Me.txt短期_期間.MaxLength = 25
        Me.txt短期_期間.Multiline = True
        Me.txt短期_期間.Name = "txt短期_期間"
        Me.txt短期_期間.Size = New System.Drawing.Size(154, 32)
        Me.txt短期_期間.TabIndex = 5
        Me.txt短期_期間.Tag = "短期目標_期間,varchar,50"
        '
        'ttb居宅_計画書2_サービス事業所
        '
        Me.ttb居宅_計画書2_サービス事業所._BackColor = System.Drawing.SystemColors.Window
        Me.ttb居宅_計画書2_サービス事業所._hasMaxHeight = False
        Me.ttb居宅_計画書2_サービス事業所._MyText = ""
        Me.ttb居宅_計画書2_サービス事業所._ReadOnly = False
        Me.ttb居宅_計画書2_サービス事業所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb居宅_計画書2_サービス事業所.Location = New System.Drawing.Point(718, 0)
        Me.ttb居宅_計画書2_サービス事業所.MaxLength = 0
        Me.ttb居宅_計画書2_サービス事業所.Name = "ttb居宅_計画書2_サービス事業所"
        Me.ttb居宅_計画書2_サービス事業所.Size = New System.Drawing.Size(142, 72)
        Me.ttb居宅_計画書2_サービス事業所.TabIndex = 8
        Me.ttb居宅_計画書2_サービス事業所.Tag = "提供事業所,varchar"
        Me.ttb居宅_計画書2_サービス事業所.入力行数 = 2
        Me.ttb居宅_計画書2_サービス事業所.行数 = 5
        '
        'My施設計画書_計画書2_行
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.ttb居宅_計画書2_期間)
        Me.Controls.Add(Me.ttb居宅_計画書2_サービス内容)
        Me.Controls.Add(Me.txt短期_期間)
        Me.Controls.Add(Me.txt長期_期間)
        Me.Controls.Add(Me.cmb課題見出し)
        Me.Controls.Add(Me.ttb居宅_計画書2_頻度)
        Me.Controls.Add(Me.ttb居宅_計画書2_サービス事業所)
        Me.Controls.Add(Me.ttb居宅_計画書2_短期目標)
        Me.Controls.Add(Me.ttb居宅_計画書2_長期目標)
        Me.Controls.Add(Me.ttb居宅_計画書2_課題)
        Me.Name = "My施設計画書_計画書2_行"
        Me.Size = New System.Drawing.Size(946, 104)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ttb居宅_計画書2_課題 As 施設版.TransTextbox
    Friend WithEvents ttb居宅_計画書2_長期目標 As 施設版.TransTextbox
    Friend WithEvents ttb居宅_計画書2_短期目標 As 施設版.TransTextbox
    Friend WithEvents ttb居宅_計画書2_サービス内容 As 施設版.TransTextbox
    Friend WithEvents ttb居宅_計画書2_頻度 As 施設版.TransTextbox
    Friend WithEvents ttb居宅_計画書2_期間 As 施設版.TransTextbox
    Friend WithEvents cmb課題見出し As 施設版.MyHistoryCombo
    Friend WithEvents txt長期_期間 As System.Windows.Forms.TextBox
    Friend WithEvents txt短期_期間 As System.Windows.Forms.TextBox
    Friend WithEvents ttb居宅_計画書2_サービス事業所 As 施設版.TransTextbox
End Class
