Partial Public Class cV4_請求_利用者情報

    ''' <summary>The total row of the month's special medical fees for the service kind; Nothing when there is none.</summary>
    Friend Function f_Find特別療養費_合計行データ(ByVal iサービス種類 As String) As cデータ_特別療養費
        If 明細行_合計行_特別療養費データ_リスト Is Nothing Then Return Nothing
        Return 明細行_合計行_特別療養費データ_リスト.Find(Function(d) d IsNot Nothing AndAlso d._pIs合計行 AndAlso d._pサービス種類 = iサービス種類)
    End Function

    ''' <summary>The total row of the month's specific treatments for the service kind; Nothing when there is none.</summary>
    Friend Function f_Find特定治療_合計行データ(ByVal iサービス種類 As String) As cデータ_特定治療
        If 明細行_合計行_特定治療データ_リスト Is Nothing Then Return Nothing
        Return 明細行_合計行_特定治療データ_リスト.Find(Function(d) d IsNot Nothing AndAlso d._pIs合計行 AndAlso d._pサービス種類 = iサービス種類)
    End Function

End Class
