''' <summary>The service master in force on a date (a date, or a month as YYYYMM).</summary>
Public Module Ver4対応_サービスコード
    Public Function Get介護保険マスタList(ByVal i対象年月日 As Object, ByVal iサービス種類 As Object) As String()
        Return 国保連サービスコード.get介護保険マスタDictionary(i対象年月日)(CStr(iサービス種類))
    End Function
End Module
