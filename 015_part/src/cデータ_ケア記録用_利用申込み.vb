''' <summary>
''' Application record with added state text and sort-date fields for care lists.
''' </summary>
Public Class cデータ_ケア記録用_利用申込み
    Inherits cデータ_施設利用管理_利用申込み

    Public ケア記録用_状態 As String
    Public ケア記録用_ソート用日付 As Date

End Class
