''' <summary>
''' SQL fragments, the program's table names and the empty marks of the data fields: Integer.MinValue
''' (int) and Date.MinValue (date), which cAdo reads from NULL and writes as NULL.
''' </summary>
Public Module mAdo
    Public Const TBL_KEIKAKUSYO_1 As String = "T_サービス計画_施設サービス計画_計画書1"
    Public Const TBL_KEIKAKUSYO_2 As String = "T_サービス計画_施設サービス計画_計画書2"
    Public Const TBL_KEIKAKUSYO_3 As String = "T_サービス計画_施設サービス計画_計画書3"
    Public Const TBL_KEIKAKUSYO_4 As String = "T_サービス計画_施設サービス計画_計画書4"
    Public Const TBL_KEIKAKUSYO_5_KIHON As String = "T_サービス計画_施設サービス計画_計画書5_基本"
    Public Const TBL_KEIKAKUSYO_5_SYOSAI As String = "T_サービス計画_施設サービス計画_計画書5_詳細"
    Public Const TBL_KEIKAKUSYO_WEEK As String = "T_サービス計画_施設サービス計画_週間"
    Public Const TBL_KAIGOSHIENKEIKA As String = "T_経過記録"

    ''' <summary>
    ''' "Where [レコード削除情報] Is Null" (with iAlias "Where K.[レコード削除情報] Is Null"), followed
    ''' by " And" unless isLast, for the caller's condition to follow.
    ''' </summary>
    Public Function AdoMakeSqlWhere(Optional ByVal iAlias As String = "", Optional ByVal isLast As Boolean = False) As String
        Return " Where " & If(iAlias = "", "", iAlias & ".") & "[レコード削除情報] Is Null" & If(isLast, " ", " And ")
    End Function

    ''' <summary>
    ''' "Select * From [table]" with AdoMakeSqlWhere and iWhere.
    ''' </summary>
    Public Function AdoMakeSqlSelectAll(ByVal iTblName As String, ByVal iWhere As String, ByVal isLast As Boolean) As String
        Return "Select * From [" & iTblName & "]" & AdoMakeSqlWhere("", isLast) & iWhere
    End Function

    Public Function isNullDate(ByVal iDate As Date) As Boolean
        Return iDate = Date.MinValue
    End Function

    ''' <summary>
    ''' Also True for a time alone, kept on the 1900/01/01 of the weekly schedules.
    ''' </summary>
    Public Function isNull_YMD_WeekYMD(ByVal iDate As Date) As Boolean
        Return iDate.Year <= 1900
    End Function

    Public Function isNullInt(ByVal i As Integer) As Boolean
        Return i = Integer.MinValue
    End Function

    ''' <summary>
    ''' 0 for the empty mark.
    ''' </summary>
    Public Function Null2Int(ByVal i As Integer) As Integer
        Return If(i = Integer.MinValue, 0, i)
    End Function

    ''' <summary>
    ''' True when this computer has a network connection.
    ''' </summary>
    Public Function OpenCheckWeb() As Boolean
        Return System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable
    End Function
End Module
