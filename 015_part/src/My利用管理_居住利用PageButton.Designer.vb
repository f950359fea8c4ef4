<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My利用管理_居住利用PageButton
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn日単位設定_個人別 = New 施設版.MyButton()
        Me.btn日単位設定_全利用者 = New 施設版.MyButton()
        Me.btn月単位設定 = New 施設版.MyButton()
        Me.btn日毎一覧 = New 施設版.MyButton()
        Me.btn月毎一覧 = New 施設版.MyButton()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn日単位設定_個人別)
        Me.Panel1.Controls.Add(Me.btn日単位設定_全利用者)
        Me.Panel1.Controls.Add(Me.btn月単位設定)
        Me.Panel1.Controls.Add(Me.btn日毎一覧)
        Me.Panel1.Controls.Add(Me.btn月毎一覧)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(661, 28)
        Me.Panel1.TabIndex = 0
        '
        'btn日単位設定_個人別
        '
        Me.btn日単位設定_個人別._MyIs選択中ダブルクリック不可 = False
        Me.btn日単位設定_個人別._MyIs選択状態 = False
        Me.btn日単位設定_個人別._Myツールチップ = ""
        Me.btn日単位設定_個人別._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn日単位設定_個人別._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日単位設定_個人別._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn日単位設定_個人別._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日単位設定_個人別._Myボタンタイプ = FCLib.en.ButtonType.TypeAizzz
        Me.btn日単位設定_個人別._My文字列 = "日単位／随時（個人別）"
        Me.btn日単位設定_個人別._My文字列フォント = Nothing
        Me.btn日単位設定_個人別._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn日単位設定_個人別._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日単位設定_個人別._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日単位設定_個人別._My無効_文字色 = System.Drawing.Color.White
        Me.btn日単位設定_個人別._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn日単位設定_個人別._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日単位設定_個人別._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日単位設定_個人別._My通常_文字色 = System.Drawing.Color.Black
        Me.btn日単位設定_個人別._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日単位設定_個人別._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日単位設定_個人別._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn日単位設定_個人別._My選択中_文字色 = System.Drawing.Color.White
        Me.btn日単位設定_個人別._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn日単位設定_個人別.Location = New System.Drawing.Point(312, 3)
        Me.btn日単位設定_個人別.Name = "btn日単位設定_個人別"
        Me.btn日単位設定_個人別.Size = New System.Drawing.Size(151, 22)
        Me.btn日単位設定_個人別.TabIndex = 3
        Me.btn日単位設定_個人別.Tag = ""
        '
        'btn日単位設定_全利用者
        '
        Me.btn日単位設定_全利用者._MyIs選択中ダブルクリック不可 = False
        Me.btn日単位設定_全利用者._MyIs選択状態 = False
        Me.btn日単位設定_全利用者._Myツールチップ = ""
        Me.btn日単位設定_全利用者._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn日単位設定_全利用者._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日単位設定_全利用者._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn日単位設定_全利用者._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日単位設定_全利用者._Myボタンタイプ = FCLib.en.ButtonType.TypeAizzz
        Me.btn日単位設定_全利用者._My文字列 = "日単位／随時（全利用者）"
        Me.btn日単位設定_全利用者._My文字列フォント = Nothing
        Me.btn日単位設定_全利用者._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn日単位設定_全利用者._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日単位設定_全利用者._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日単位設定_全利用者._My無効_文字色 = System.Drawing.Color.White
        Me.btn日単位設定_全利用者._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn日単位設定_全利用者._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日単位設定_全利用者._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日単位設定_全利用者._My通常_文字色 = System.Drawing.Color.Black
        Me.btn日単位設定_全利用者._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日単位設定_全利用者._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日単位設定_全利用者._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn日単位設定_全利用者._My選択中_文字色 = System.Drawing.Color.White
        Me.btn日単位設定_全利用者._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn日単位設定_全利用者.Location = New System.Drawing.Point(157, 3)
        Me.btn日単位設定_全利用者.Name = "btn日単位設定_全利用者"
        Me.btn日単位設定_全利用者.Size = New System.Drawing.Size(151, 22)
        Me.btn日単位設定_全利用者.TabIndex = 2
        Me.btn日単位設定_全利用者.Tag = ""
        '
        'btn月単位設定
        '
        Me.btn月単位設定._MyIs選択中ダブルクリック不可 = False
        Me.btn月単位設定._MyIs選択状態 = False
        Me.btn月単位設定._Myツールチップ = ""
        Me.btn月単位設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月単位設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月単位設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月単位設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn月単位設定._Myボタンタイプ = FCLib.en.ButtonType.TypeAizzz
        Me.btn月単位設定._My文字列 = "月単位設定（全利用者）"
        Me.btn月単位設定._My文字列フォント = Nothing
        Me.btn月単位設定._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn月単位設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月単位設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月単位設定._My無効_文字色 = System.Drawing.Color.White
        Me.btn月単位設定._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn月単位設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月単位設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月単位設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月単位設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn月単位設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月単位設定._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn月単位設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月単位設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月単位設定.Location = New System.Drawing.Point(2, 3)
        Me.btn月単位設定.Name = "btn月単位設定"
        Me.btn月単位設定.Size = New System.Drawing.Size(151, 22)
        Me.btn月単位設定.TabIndex = 1
        Me.btn月単位設定.Tag = ""
        '
        'btn日毎一覧
        '
        Me.btn日毎一覧._MyIs選択中ダブルクリック不可 = False
        Me.btn日毎一覧._MyIs選択状態 = False
        Me.btn日毎一覧._Myツールチップ = ""
        Me.btn日毎一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn日毎一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日毎一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn日毎一覧._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn日毎一覧._Myボタンタイプ = FCLib.en.ButtonType.TypeAizzz
        Me.btn日毎一覧._My文字列 = "月別表示（日付毎）"
        Me.btn日毎一覧._My文字列フォント = Nothing
        Me.btn日毎一覧._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn日毎一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日毎一覧._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日毎一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn日毎一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn日毎一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日毎一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日毎一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn日毎一覧._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn日毎一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日毎一覧._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn日毎一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn日毎一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn日毎一覧.Location = New System.Drawing.Point(467, 3)
        Me.btn日毎一覧.Name = "btn日毎一覧"
        Me.btn日毎一覧.Size = New System.Drawing.Size(123, 22)
        Me.btn日毎一覧.TabIndex = 5
        Me.btn日毎一覧.Tag = ""
        '
        'btn月毎一覧
        '
        Me.btn月毎一覧._MyIs選択中ダブルクリック不可 = False
        Me.btn月毎一覧._MyIs選択状態 = False
        Me.btn月毎一覧._Myツールチップ = ""
        Me.btn月毎一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月毎一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月毎一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月毎一覧._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月毎一覧._Myボタンタイプ = FCLib.en.ButtonType.TypeAizzz
        Me.btn月毎一覧._My文字列 = "月別表示（利用者毎）"
        Me.btn月毎一覧._My文字列フォント = Nothing
        Me.btn月毎一覧._My文字表示位置 = FCLib.en.文字列表示位置.中央
        Me.btn月毎一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月毎一覧._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月毎一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn月毎一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn月毎一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月毎一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月毎一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月毎一覧._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月毎一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月毎一覧._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn月毎一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月毎一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月毎一覧.Location = New System.Drawing.Point(594, 3)
        Me.btn月毎一覧.Name = "btn月毎一覧"
        Me.btn月毎一覧.Size = New System.Drawing.Size(123, 22)
        Me.btn月毎一覧.TabIndex = 4
        Me.btn月毎一覧.Tag = ""
        '
        'My利用管理_居住利用PageButton
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Name = "My利用管理_居住利用PageButton"
        Me.Size = New System.Drawing.Size(661, 28)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn日単位設定_全利用者 As MyButton
    Friend WithEvents btn月単位設定 As MyButton
    Friend WithEvents btn日単位設定_個人別 As MyButton
    Friend WithEvents btn月毎一覧 As MyButton
    Friend WithEvents btn日毎一覧 As MyButton
End Class
