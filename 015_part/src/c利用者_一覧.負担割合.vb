Imports FCLib

Partial Public Class c利用者_一覧
    ''' <summary>
    ''' The resident's share in tenths for the month: what the benefit rate (percent) of a
    ''' 指定給付制限 on the certificate leaves (70 gives "3"), else 利用者負担割合 of the 負担額 row in force
    ''' that month; "" when there is neither.
    ''' </summary>
    Public Shared Function getSiteikyufuSeigen_Futanritu(ByVal i利用者 As cCashRiyosya, ByVal i保険証 As cCashHokensyo, ByVal i当月 As Date) As String
        If i保険証 IsNot Nothing AndAlso 0 < i保険証.SiteikyufuSeigen_KyufuRitu Then Return CStr((100 - i保険証.SiteikyufuSeigen_KyufuRitu) \ 10)
        Dim adoObj As cAdo = fc.AdoObj_Seq
        adoObj.GetRs("Select [利用者負担割合] From [T_利用者情報_負担額] Where [レコード削除情報] Is Null And [FK_利用者] = @p0 And [有効期間_開始] <= @p1 And @p2 <= [有効期間_終了]",
                     i利用者.PK_Key, fc.d日付関係.月末(i当月), fc.d日付関係.月初(i当月))
        If adoObj.EOF OrElse 0 >= mAdo.Null2Int(adoObj.GetInt("利用者負担割合")) Then Return ""
        Return CStr(adoObj.GetInt("利用者負担割合"))
    End Function
End Class
