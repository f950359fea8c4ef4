''' <summary>
''' Search conditions for the V4 tables, values quoted as the program's SQL does ("[col] = 'value'"),
''' and table names. is除外 turns "=" into "&lt;&gt;".
''' </summary>
Public Module mV4_Ado
    Public Const TBL_施設_問合せ As String = "T_施設利用管理_問合せ"
    Public Const TBL_施設_時間割 As String = "T_サービス計画_施設サービス計画_時間割"

    Public Function SQL_検索_任意のキー(ByVal iCol As String, ByVal iValue As Object, Optional ByVal is除外 As Boolean = False) As String
        Return String.Format("[{0}] {1} '{2}'", iCol, If(is除外, "<>", "="), Replace(CStr(iValue), "'", "''"))
    End Function

    Public Function SQL_検索_更新キー(ByVal iKey As String, Optional ByVal is除外 As Boolean = False) As String
        Return SQL_検索_任意のキー("更新キー", iKey, is除外)
    End Function

    Public Function SQL_検索_FK_利用者(ByVal iKey As String, Optional ByVal is除外 As Boolean = False) As String
        Return SQL_検索_任意のキー("FK_利用者", iKey, is除外)
    End Function

    Public Function SQL_検索_FK_メイン(ByVal iKey As String, Optional ByVal is除外 As Boolean = False) As String
        Return SQL_検索_任意のキー("FK_メイン", iKey, is除外)
    End Function

    ''' <summary>
    ''' iYM is yyyyMM.
    ''' </summary>
    Public Function SQL_検索_対象年月(ByVal iYM As Integer, Optional ByVal is除外 As Boolean = False) As String
        Return SQL_検索_任意のキー("対象年月", iYM, is除外)
    End Function

    Public Function SQL_検索_対象年月(ByVal iYM As Date, Optional ByVal is除外 As Boolean = False) As String
        Return SQL_検索_対象年月(fc.d日付関係.西暦YM_Int(iYM), is除外)
    End Function

    Public Function SQL_検索_任意のキー_Between(ByVal iCol As String, ByVal iFrom As Object, ByVal iTo As Object) As String
        Return String.Format("[{0}] Between '{1}' And '{2}'", iCol, iFrom, iTo)
    End Function

    ''' <summary>
    ''' Rows whose period [iCol開始]..[iCol終了] overlaps iFrom..iTo; dates are written with their
    ''' time, or with is日付のみ as yyyy/MM/dd.
    ''' </summary>
    Public Function SQL_検索_任意のキー_両方の範囲内(ByVal iCol開始 As String, ByVal iCol終了 As String, ByVal iFrom As Object, ByVal iTo As Object, Optional ByVal is日付のみ As Boolean = False) As String
        Return String.Format("([{0}] <= '{3}' And [{1}] >= '{2}')", iCol開始, iCol終了, sqlValue(iFrom, is日付のみ), sqlValue(iTo, is日付のみ))
    End Function

    Private Function sqlValue(ByVal iValue As Object, ByVal is日付のみ As Boolean) As String
        If TypeOf iValue Is Date Then Return CDate(iValue).ToString(If(is日付のみ, "yyyy\/MM\/dd", "yyyy\/MM\/dd HH\:mm\:ss"))
        Return CStr(iValue)
    End Function
End Module
