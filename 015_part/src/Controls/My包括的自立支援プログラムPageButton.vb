''' <summary>The pages of the assessment (包括的自立支援プログラム): 在宅の検討, the seven care check sheets and the simple assessment.</summary>
Partial Public Class My包括的自立支援プログラムPageButton
    Inherits MyPageButtonStrip

    Public Sub New()
        MyBase.New(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_アセスメント, {0, 1, 2, 3, 4, 5, 6, 7, 8}, {"在宅の検討", "ケアチェック表1", "ケアチェック表2", "ケアチェック表3", "ケアチェック表4", "ケアチェック表5", "ケアチェック表6", "ケアチェック表7", "簡易アセスメント"})
    End Sub
End Class
