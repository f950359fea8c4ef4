<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyGyo_R4_介護サービス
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
        Me.histサービス事業者 = New MyHistoryCombo()
        Me.histサービス種別 = New MyHistoryCombo()
        Me.txt備考 = New TransTextbox()
        Me.txt利用期間 = New TransTextbox()
        Me.btn削除 = New MyButton()
        Me.SuspendLayout()
        '
        'histサービス事業者
        '
        Me.histサービス事業者._MyMax漢字文字数 = 15
        Me.histサービス事業者._Myかな漢字モード = True
        Me.histサービス事業者._Myかな漢字モード_半角カタカナ固定 = False
        Me.histサービス事業者._Myツールチップ = Nothing
        Me.histサービス事業者._Myデータ取得または設定 = ""
        Me.histサービス事業者._Myヒストリ項目名 = "サービス事業者"
        Me.histサービス事業者.BackColor = System.Drawing.Color.White
        Me.histサービス事業者.Location = New System.Drawing.Point(211, 6)
        Me.histサービス事業者.Name = "histサービス事業者"
        Me.histサービス事業者.Size = New System.Drawing.Size(203, 20)
        Me.histサービス事業者.TabIndex = 50
        Me.histサービス事業者.Tag = ""
        '
        'histサービス種別
        '
        Me.histサービス種別._MyMax漢字文字数 = 15
        Me.histサービス種別._Myかな漢字モード = True
        Me.histサービス種別._Myかな漢字モード_半角カタカナ固定 = False
        Me.histサービス種別._Myツールチップ = Nothing
        Me.histサービス種別._Myデータ取得または設定 = ""
        Me.histサービス種別._Myヒストリ項目名 = "サービス種別"
        Me.histサービス種別.BackColor = System.Drawing.Color.White
        Me.histサービス種別.Location = New System.Drawing.Point(3, 6)
        Me.histサービス種別.Name = "histサービス種別"
        Me.histサービス種別.Size = New System.Drawing.Size(204, 20)
        Me.histサービス種別.TabIndex = 49
        Me.histサービス種別.Tag = ""
        '
        'txt備考
        '
        Me.txt備考._BackColor = System.Drawing.SystemColors.Window
        Me.txt備考._MyText = ""
        Me.txt備考._ReadOnly = False
        Me.txt備考.Location = New System.Drawing.Point(551, 4)
        Me.txt備考.MaxLength = 32767
        Me.txt備考.Name = "txt備考"
        Me.txt備考.Size = New System.Drawing.Size(135, 24)
        Me.txt備考.TabIndex = 48
        Me.txt備考.Tag = ""
        Me.txt備考.入力行数 = 2
        Me.txt備考.行数 = 1
        '
        'txt利用期間
        '
        Me.txt利用期間._BackColor = System.Drawing.SystemColors.Window
        Me.txt利用期間._MyText = ""
        Me.txt利用期間._ReadOnly = False
        Me.txt利用期間.Location = New System.Drawing.Point(418, 4)
        Me.txt利用期間.MaxLength = 32767
        Me.txt利用期間.Name = "txt利用期間"
        Me.txt利用期間.Size = New System.Drawing.Size(129, 24)
        Me.txt利用期間.TabIndex = 47
        Me.txt利用期間.Tag = ""
        Me.txt利用期間.入力行数 = 2
        Me.txt利用期間.行数 = 1
        '
        'btn削除
        '
        Me.btn削除._MyIs選択状態 = False
        Me.btn削除._Myツールチップ = ""
        Me.btn削除._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn削除._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn削除._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn削除._Myボタンタイプ = CType(0, FCLib.en.ButtonType)
        Me.btn削除._My文字列 = "×"
        Me.btn削除._My文字列フォント = Nothing
        Me.btn削除._My文字表示位置 = CType(0, FCLib.en.文字列表示位置)
        Me.btn削除._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn削除._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn削除._My無効_表面色 = System.Drawing.Color.White
        Me.btn削除._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn削除._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My通常_文字色 = System.Drawing.Color.Black
        Me.btn削除._My通常_表面色 = System.Drawing.Color.White
        Me.btn削除._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn削除._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn削除._My選択中_文字色 = System.Drawing.Color.White
        Me.btn削除._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn削除.Location = New System.Drawing.Point(689, 6)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(20, 20)
        Me.btn削除.TabIndex = 51
        '
        'MyGyo_R4_介護サービス
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.histサービス事業者)
        Me.Controls.Add(Me.histサービス種別)
        Me.Controls.Add(Me.txt備考)
        Me.Controls.Add(Me.txt利用期間)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "MyGyo_R4_介護サービス"
        Me.Size = New System.Drawing.Size(714, 31)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents histサービス事業者 As MyHistoryCombo
    Friend WithEvents histサービス種別 As MyHistoryCombo
    Friend WithEvents txt備考 As TransTextbox
    Friend WithEvents txt利用期間 As TransTextbox
    Friend WithEvents btn削除 As MyButton

End Class
