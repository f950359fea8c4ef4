<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fひな型_TOP画面_特定施設版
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
        Me.zBase特定施設版 = New System.Windows.Forms.Panel()
        Me.My維持管理 = New MyImageボタン()
        Me.My登録情報 = New MyImageボタン()
        Me.My請求管理 = New MyImageボタン()
        Me.My実績管理 = New MyImageボタン()
        Me.My日常業務 = New MyImageボタン()
        Me.My予定管理 = New MyImageボタン()
        Me.Myサービス計画 = New MyImageボタン()
        Me.My施設利用管理 = New MyImageボタン()
        Me.My利用者ボタン = New MyImageボタン()
        Me.My終了ボタン = New MyImageボタン()
        Me.picエディション別タイトル_特定施設版 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.zBase特定施設版.SuspendLayout()
        CType(Me.picエディション別タイトル_特定施設版, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'zBase特定施設版
        '
        Me.zBase特定施設版.Controls.Add(Me.My維持管理)
        Me.zBase特定施設版.Controls.Add(Me.My登録情報)
        Me.zBase特定施設版.Controls.Add(Me.My請求管理)
        Me.zBase特定施設版.Controls.Add(Me.My実績管理)
        Me.zBase特定施設版.Controls.Add(Me.My日常業務)
        Me.zBase特定施設版.Controls.Add(Me.My予定管理)
        Me.zBase特定施設版.Controls.Add(Me.Myサービス計画)
        Me.zBase特定施設版.Controls.Add(Me.My施設利用管理)
        Me.zBase特定施設版.Controls.Add(Me.My利用者ボタン)
        Me.zBase特定施設版.Controls.Add(Me.My終了ボタン)
        Me.zBase特定施設版.Controls.Add(Me.picエディション別タイトル_特定施設版)
        Me.zBase特定施設版.Controls.Add(Me.PictureBox1)
        Me.zBase特定施設版.Location = New System.Drawing.Point(3, 2)
        Me.zBase特定施設版.Name = "zBase特定施設版"
        Me.zBase特定施設版.Size = New System.Drawing.Size(630, 450)
        Me.zBase特定施設版.TabIndex = 1
        '
        'My維持管理
        '
        Me.My維持管理._MyIs選択状態 = False
        Me.My維持管理._MyToolTip = Nothing
        Me.My維持管理._Myイメージ_クリック = My.Resources.Resources.施設版_top_9維持管理_クリック
        Me.My維持管理._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_9維持管理_MO
        Me.My維持管理._Myイメージ_無効 = My.Resources.Resources.施設版_top_9維持管理_無効
        Me.My維持管理._Myイメージ_通常 = My.Resources.Resources.施設版_top_9維持管理
        Me.My維持管理._Myイメージ_選択 = My.Resources.Resources.施設版_top_9維持管理_クリック
        Me.My維持管理._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My維持管理._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My維持管理._My文字列 = Nothing
        Me.My維持管理.Location = New System.Drawing.Point(442, 312)
        Me.My維持管理.Name = "My維持管理"
        Me.My維持管理.Size = New System.Drawing.Size(160, 90)
        Me.My維持管理.TabIndex = 12
        '
        'My登録情報
        '
        Me.My登録情報._MyIs選択状態 = False
        Me.My登録情報._MyToolTip = Nothing
        Me.My登録情報._Myイメージ_クリック = My.Resources.Resources.施設版_top_8各種登録情報_クリック
        Me.My登録情報._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_8各種登録情報_MO
        Me.My登録情報._Myイメージ_無効 = My.Resources.Resources.施設版_top_8各種登録情報_無効
        Me.My登録情報._Myイメージ_通常 = My.Resources.Resources.施設版_top_8各種登録情報
        Me.My登録情報._Myイメージ_選択 = My.Resources.Resources.施設版_top_8各種登録情報_クリック
        Me.My登録情報._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My登録情報._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My登録情報._My文字列 = Nothing
        Me.My登録情報.Location = New System.Drawing.Point(237, 312)
        Me.My登録情報.Name = "My登録情報"
        Me.My登録情報.Size = New System.Drawing.Size(160, 90)
        Me.My登録情報.TabIndex = 11
        '
        'My請求管理
        '
        Me.My請求管理._MyIs選択状態 = False
        Me.My請求管理._MyToolTip = Nothing
        Me.My請求管理._Myイメージ_クリック = My.Resources.Resources.施設版_top_7請求管理_クリック
        Me.My請求管理._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_7請求管理_MO
        Me.My請求管理._Myイメージ_無効 = My.Resources.Resources.施設版_top_7請求管理_無効
        Me.My請求管理._Myイメージ_通常 = My.Resources.Resources.施設版_top_7請求管理
        Me.My請求管理._Myイメージ_選択 = My.Resources.Resources.施設版_top_7請求管理_クリック
        Me.My請求管理._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My請求管理._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My請求管理._My文字列 = Nothing
        Me.My請求管理.Location = New System.Drawing.Point(33, 312)
        Me.My請求管理.Name = "My請求管理"
        Me.My請求管理.Size = New System.Drawing.Size(160, 90)
        Me.My請求管理.TabIndex = 10
        '
        'My実績管理
        '
        Me.My実績管理._MyIs選択状態 = False
        Me.My実績管理._MyToolTip = Nothing
        Me.My実績管理._Myイメージ_クリック = My.Resources.Resources.施設版_top_6実績管理_クリック
        Me.My実績管理._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_6実績管理_MO
        Me.My実績管理._Myイメージ_無効 = My.Resources.Resources.施設版_top_6実績管理_無効
        Me.My実績管理._Myイメージ_通常 = My.Resources.Resources.施設版_top_6実績管理
        Me.My実績管理._Myイメージ_選択 = My.Resources.Resources.施設版_top_6実績管理_クリック
        Me.My実績管理._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My実績管理._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My実績管理._My文字列 = Nothing
        Me.My実績管理.Location = New System.Drawing.Point(442, 207)
        Me.My実績管理.Name = "My実績管理"
        Me.My実績管理.Size = New System.Drawing.Size(160, 90)
        Me.My実績管理.TabIndex = 9
        '
        'My日常業務
        '
        Me.My日常業務._MyIs選択状態 = False
        Me.My日常業務._MyToolTip = Nothing
        Me.My日常業務._Myイメージ_クリック = My.Resources.Resources.施設版_top_5日常業務_クリック
        Me.My日常業務._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_5日常業務_MO
        Me.My日常業務._Myイメージ_無効 = My.Resources.Resources.施設版_top_5日常業務_無効
        Me.My日常業務._Myイメージ_通常 = My.Resources.Resources.施設版_top_5日常業務
        Me.My日常業務._Myイメージ_選択 = My.Resources.Resources.施設版_top_5日常業務_クリック
        Me.My日常業務._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My日常業務._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My日常業務._My文字列 = Nothing
        Me.My日常業務.Location = New System.Drawing.Point(237, 207)
        Me.My日常業務.Name = "My日常業務"
        Me.My日常業務.Size = New System.Drawing.Size(160, 90)
        Me.My日常業務.TabIndex = 8
        '
        'My予定管理
        '
        Me.My予定管理._MyIs選択状態 = False
        Me.My予定管理._MyToolTip = Nothing
        Me.My予定管理._Myイメージ_クリック = My.Resources.Resources.施設版_top_4予定管理_クリック
        Me.My予定管理._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_4予定管理_MO
        Me.My予定管理._Myイメージ_無効 = My.Resources.Resources.施設版_top_4予定管理_無効
        Me.My予定管理._Myイメージ_通常 = My.Resources.Resources.施設版_top_4予定管理
        Me.My予定管理._Myイメージ_選択 = My.Resources.Resources.施設版_top_4予定管理_クリック
        Me.My予定管理._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My予定管理._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My予定管理._My文字列 = Nothing
        Me.My予定管理.Location = New System.Drawing.Point(33, 207)
        Me.My予定管理.Name = "My予定管理"
        Me.My予定管理.Size = New System.Drawing.Size(160, 90)
        Me.My予定管理.TabIndex = 7
        '
        'Myサービス計画
        '
        Me.Myサービス計画._MyIs選択状態 = False
        Me.Myサービス計画._MyToolTip = Nothing
        Me.Myサービス計画._Myイメージ_クリック = My.Resources.Resources.施設版_top_3サービス計画_クリック
        Me.Myサービス計画._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_3サービス計画_MO
        Me.Myサービス計画._Myイメージ_無効 = My.Resources.Resources.施設版_top_3サービス計画_無効
        Me.Myサービス計画._Myイメージ_通常 = My.Resources.Resources.施設版_top_3サービス計画
        Me.Myサービス計画._Myイメージ_選択 = My.Resources.Resources.施設版_top_3サービス計画_クリック
        Me.Myサービス計画._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.Myサービス計画._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.Myサービス計画._My文字列 = Nothing
        Me.Myサービス計画.Location = New System.Drawing.Point(442, 103)
        Me.Myサービス計画.Name = "Myサービス計画"
        Me.Myサービス計画.Size = New System.Drawing.Size(160, 90)
        Me.Myサービス計画.TabIndex = 6
        '
        'My施設利用管理
        '
        Me.My施設利用管理._MyIs選択状態 = False
        Me.My施設利用管理._MyToolTip = Nothing
        Me.My施設利用管理._Myイメージ_クリック = My.Resources.Resources.施設版_top_2施設利用管理_クリック
        Me.My施設利用管理._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_2施設利用管理_MO
        Me.My施設利用管理._Myイメージ_無効 = My.Resources.Resources.施設版_top_2施設利用管理_無効
        Me.My施設利用管理._Myイメージ_通常 = My.Resources.Resources.施設版_top_2施設利用管理
        Me.My施設利用管理._Myイメージ_選択 = My.Resources.Resources.施設版_top_2施設利用管理_クリック
        Me.My施設利用管理._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My施設利用管理._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My施設利用管理._My文字列 = Nothing
        Me.My施設利用管理.Location = New System.Drawing.Point(237, 103)
        Me.My施設利用管理.Name = "My施設利用管理"
        Me.My施設利用管理.Size = New System.Drawing.Size(160, 90)
        Me.My施設利用管理.TabIndex = 5
        '
        'My利用者ボタン
        '
        Me.My利用者ボタン._MyIs選択状態 = False
        Me.My利用者ボタン._MyToolTip = Nothing
        Me.My利用者ボタン._Myイメージ_クリック = My.Resources.Resources.施設版_top_1利用者情報_クリック
        Me.My利用者ボタン._Myイメージ_フォーカス = My.Resources.Resources.施設版_top_1利用者情報_MO
        Me.My利用者ボタン._Myイメージ_無効 = My.Resources.Resources.施設版_top_1利用者情報_無効
        Me.My利用者ボタン._Myイメージ_通常 = My.Resources.Resources.施設版_top_1利用者情報
        Me.My利用者ボタン._Myイメージ_選択 = My.Resources.Resources.施設版_top_1利用者情報_クリック
        Me.My利用者ボタン._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My利用者ボタン._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My利用者ボタン._My文字列 = Nothing
        Me.My利用者ボタン.Location = New System.Drawing.Point(33, 103)
        Me.My利用者ボタン.Name = "My利用者ボタン"
        Me.My利用者ボタン.Size = New System.Drawing.Size(160, 90)
        Me.My利用者ボタン.TabIndex = 4
        '
        'My終了ボタン
        '
        Me.My終了ボタン._MyIs選択状態 = False
        Me.My終了ボタン._MyToolTip = Nothing
        Me.My終了ボタン._Myイメージ_クリック = My.Resources.Resources.特定施設版_終了_クリック
        Me.My終了ボタン._Myイメージ_フォーカス = My.Resources.Resources.特定施設版_終了_MO
        Me.My終了ボタン._Myイメージ_無効 = My.Resources.Resources.特定施設版_終了
        Me.My終了ボタン._Myイメージ_通常 = My.Resources.Resources.特定施設版_終了
        Me.My終了ボタン._Myイメージ_選択 = My.Resources.Resources.特定施設版_終了_クリック
        Me.My終了ボタン._Myボタンタイプ = FCLib.en.ButtonType.通常ボタン
        Me.My終了ボタン._Myボタン現在状態 = FCLib.en.ボタン_表示状態.contextが選択された
        Me.My終了ボタン._My文字列 = Nothing
        Me.My終了ボタン.Location = New System.Drawing.Point(549, 0)
        Me.My終了ボタン.Name = "My終了ボタン"
        Me.My終了ボタン.Size = New System.Drawing.Size(49, 70)
        Me.My終了ボタン.TabIndex = 3
        Me.My終了ボタン.Visible = False
        '
        'picエディション別タイトル_特定施設版
        '
        Me.picエディション別タイトル_特定施設版.Image = My.Resources.Resources.Menu特定
        Me.picエディション別タイトル_特定施設版.Location = New System.Drawing.Point(0, 0)
        Me.picエディション別タイトル_特定施設版.Name = "picエディション別タイトル_特定施設版"
        Me.picエディション別タイトル_特定施設版.Size = New System.Drawing.Size(630, 450)
        Me.picエディション別タイトル_特定施設版.TabIndex = 2
        Me.picエディション別タイトル_特定施設版.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.共通_背景
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(630, 450)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'fひな型_TOP画面_特定施設版
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(637, 454)
        Me.Controls.Add(Me.zBase特定施設版)
        Me.Name = "fひな型_TOP画面_特定施設版"
        Me.Text = "fひな型_TOP画面_特定施設版"
        Me.zBase特定施設版.ResumeLayout(False)
        CType(Me.picエディション別タイトル_特定施設版, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents zBase特定施設版 As System.Windows.Forms.Panel
    Friend WithEvents My維持管理 As MyImageボタン
    Friend WithEvents My登録情報 As MyImageボタン
    Friend WithEvents My請求管理 As MyImageボタン
    Friend WithEvents My実績管理 As MyImageボタン
    Friend WithEvents My日常業務 As MyImageボタン
    Friend WithEvents My予定管理 As MyImageボタン
    Friend WithEvents Myサービス計画 As MyImageボタン
    Friend WithEvents My施設利用管理 As MyImageボタン
    Friend WithEvents My利用者ボタン As MyImageボタン
    Friend WithEvents My終了ボタン As MyImageボタン
    Friend WithEvents picエディション別タイトル_特定施設版 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
