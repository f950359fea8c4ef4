''' <summary>
''' A record shown as a row (ケア記録行表示Ctl) of the care-record list; it opens its own edit dialog.
''' </summary>
Public Interface Iデータ_ケア記録
    Inherits Iデータ_レポート
    Shadows Function CreateDlgケア記録(IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form
    Sub Showデータtoケア記録行Ctl(Ctl As ケア記録行表示Ctl, m検索_職種 As String)
End Interface
