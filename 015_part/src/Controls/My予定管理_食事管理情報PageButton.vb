''' <summary>The pages of 予定管理 食事・入浴: the meal plan, its entry status and the four list views.</summary>
Partial Public Class My予定管理_食事管理情報PageButton
    Inherits MyPageButtonStrip

    Public Sub New()
        MyBase.New(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_食事_入浴, {0, 2, 3, 4, 5, 6}, {"食事管理情報", "登録状況一覧", "日付別", "利用者別", "月別(日付毎)", "月別(利用者毎)"})
    End Sub
End Class
