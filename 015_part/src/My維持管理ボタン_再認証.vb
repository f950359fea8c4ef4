' Gives Bitmapボタン the re-authentication-number images for all five states; Load then sets the
' control and its inner picture to a fixed size, and each click resets the selection flag.
Partial Public Class My維持管理ボタン_再認証
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        With Bitmapボタン
            .picNormal.Image = My.Resources.維持管理ボタンG_認証番号再設定_黒_通常
            .picFocus.Image = My.Resources.維持管理ボタンG_認証番号再設定_白_MO
            .picClicked.Image = My.Resources.維持管理ボタンG_認証番号再設定_黄_クリック
            .picSelected.Image = My.Resources.維持管理ボタンG_認証番号再設定_黄_クリック
            ' Disabled reuses the black normal image, so a disabled button looks the same as an
            ' idle one.
            .picDisabled.Image = My.Resources.維持管理ボタンG_認証番号再設定_黒_通常
            .Refresh()
        End With
    End Sub
    Private Sub My維持管理ボタン_再認証_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 147
        Me.Height = 22
        With Me.Bitmapボタン
            ' Matches MyPicButton1 to Bitmapボタン's size so the image covers the whole button area.
            .MyPicButton1.Width = .Width
            .MyPicButton1.Height = .Height
        End With
    End Sub

    Private Sub Bitmapボタン_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bitmapボタン._MyClick
        Me.Bitmapボタン._MyIs選択状態 = False
        Me.Bitmapボタン.Refresh()
    End Sub
End Class
