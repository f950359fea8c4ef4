''' <summary>The pages of 各種登録情報 保険外サービス: the services and the residence services.</summary>
Partial Public Class My登録情報_保険外サービスPageButton
    Inherits MyPageButtonStrip

    Public Sub New()
        MyBase.New(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_保険外サービス, {0, 1}, {"保険外サービス", "居住サービス"})
    End Sub
End Class
