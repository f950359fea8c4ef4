<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fお知らせ_画面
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
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.MyImageボタン1 = New 施設版.MyImageボタン()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(71, 115)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(863, 481)
        Me.WebBrowser1.TabIndex = 3
        Me.WebBrowser1.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(67, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(867, 481)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ご利用いただいているパソコンがインターネットに接続されている場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ファーストケアからのお知ら" & _
    "せを随時、表示しております。　　　　　　　　　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "インターネットに" & _
    "接続しているパソコンで下記アドレスを入力し、　　　　　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お知らせを" & _
    "ご確認ください。                                                           "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(270, 437)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(425, 21)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://www.vendor.example/category/service-infos/"
        Me.LinkLabel1.Visible = False
        '
        'MyImageボタン1
        '
        Me.MyImageボタン1._MyIs選択状態 = False
        Me.MyImageボタン1._MyToolTip = Nothing
        Me.MyImageボタン1._Myイメージ_クリック = My.Resources.Resources.お知らせ_more_btn_MO
        Me.MyImageボタン1._Myイメージ_フォーカス = My.Resources.Resources.お知らせ_more_btn_MO
        Me.MyImageボタン1._Myイメージ_無効 = Nothing
        Me.MyImageボタン1._Myイメージ_通常 = My.Resources.Resources.お知らせ_more_btn
        Me.MyImageボタン1._Myイメージ_選択 = Nothing
        Me.MyImageボタン1._Myボタンタイプ = CType(0, FCLib.en.ButtonType)
        Me.MyImageボタン1._Myボタン現在状態 = CType(0, FCLib.en.ボタン_表示状態)
        Me.MyImageボタン1._My文字列 = Nothing
        Me.MyImageボタン1.BackColor = System.Drawing.Color.Transparent
        Me.MyImageボタン1.Location = New System.Drawing.Point(786, 68)
        Me.MyImageボタン1.Name = "MyImageボタン1"
        Me.MyImageボタン1.Size = New System.Drawing.Size(153, 24)
        Me.MyImageボタン1.TabIndex = 5
        '
        'fお知らせ_画面
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = My.Resources.Resources.BK_支援_0_お知らせ_背景
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MyImageボタン1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fお知らせ_画面"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyImageボタン1 As MyImageボタン
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
