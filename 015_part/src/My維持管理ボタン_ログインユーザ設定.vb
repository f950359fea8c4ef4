' Supplies Bitmapボタン with the login-user-setting images for each of its five states, fixes the
' control at 147 by 22 on load, and clears the selection flag after each click.
Partial Public Class My維持管理ボタン_ログインユーザ設定
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        With Bitmapボタン
            .picNormal.Image = My.Resources.維持管理ボタンG_ログインユーザー設定_黒_通常
            .picFocus.Image = My.Resources.維持管理ボタンG_ログインユーザー設定_白_MO
            .picClicked.Image = My.Resources.維持管理ボタンG_ログインユーザー設定_黄_クリック
            ' Selected reuses the yellow click image, so the selected and clicked states look
            ' alike.
            .picSelected.Image = My.Resources.維持管理ボタンG_ログインユーザー設定_黄_クリック
            .picDisabled.Image = My.Resources.維持管理ボタンG_ログインユーザー設定_黒_通常
            .Refresh()
        End With

    End Sub
    Private Sub My維持管理ボタン_ログインユーザ設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 147
        Me.Height = 22
        With Me.Bitmapボタン
            .MyPicButton1.Width = .Width
            .MyPicButton1.Height = .Height
        End With
    End Sub

    Private Sub Bitmapボタン_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bitmapボタン._MyClick
        ' Clearing the flag and then redrawing keeps a click from leaving the button shown as
        ' selected.
        Me.Bitmapボタン._MyIs選択状態 = False
        Me.Bitmapボタン.Refresh()
    End Sub
End Class
