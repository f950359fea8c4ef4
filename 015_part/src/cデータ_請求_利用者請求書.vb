''' <summary>
''' A resident's invoice (利用者請求書) of a month: its lines and the provider's details.
''' </summary>
Public Class cデータ_請求_利用者請求書
    Public Class c請求_1行分_データ
    End Class
    Public Class c付帯_保険外サービス_データ
    End Class
End Class
