Imports FCLib

Partial Module mBrivariaModule
    ''' <summary>
    ''' The next number of iColName over both tables: the largest in either of them (deleted rows too, so a
    ''' number is never given twice) plus 1; 1 for none. Under the write lock it reads through the locked connection.
    ''' </summary>
    Public Function Get最大値複数テーブル(ByVal iTblName1 As String, ByVal iTblName2 As String, ByVal iColName As String) As Integer
        Dim ado As cAdo = If(cAdo.Isロック中, fc.AdoObj_Upd, Nothing)
        Return Math.Max(Get最大_計画基準番号_改(ado, iTblName1, iColName, True), Get最大_計画基準番号_改(ado, iTblName2, iColName, True))
    End Function

    ''' <summary>The family diagram kept in the resident's basic information (M_利用者_個人.家族図).</summary>
    Public Function Get家族構成図From基本情報(ByVal i利用者Key As String) As String
        Return mCashManager.Get利用者情報(i利用者Key).家族図
    End Function
End Module
