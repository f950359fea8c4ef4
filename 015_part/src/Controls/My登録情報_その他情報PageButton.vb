''' <summary>The pages of 各種登録情報 その他情報 (page 0, the ViNurse wards, turns into page 1 when ViNurse is off).</summary>
Partial Public Class My登録情報_その他情報PageButton
    Inherits MyPageButtonStrip

    Public Sub New()
        MyBase.New(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, {0, 1, 2, 4, 5, 6}, {"ViNurse病棟", "職員グループ", "祝祭日", "約束食事箋", "食種", "食事課金"})
    End Sub
End Class
