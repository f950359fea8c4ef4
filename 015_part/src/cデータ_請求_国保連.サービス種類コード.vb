Partial Public Class cデータ_請求_国保連
    ''' <summary>The two care-plan service kinds, under the codes en gives them.</summary>
    Public Enum E_サービス種類コード
        居宅介護支援 = en.サービス種類45.居宅介護支援
        要支援_介護予防支援 = en.i居宅サービス.介護予防支援
    End Enum
End Class
