' Tests cAdo against tables built from 015's DDL. Records are written and read through the
' SelectAppend, SelectAll and SelectUpdate For Each cursors, which copy values between 経過's fields
' and the columns of the same names. Each test opens its own new database, so no rows carry over
' between tests. It also covers parameter binding, updates run under the lock, the management row
' reached through PropDB, and DateJp parsing.
Imports Xunit

''' <summary>cAdo's record mapping and the For Each cursors on 015's tables in the SQL Server stand-in.</summary>
Public Class DataAccessTests
    Public Class 経過
        Public 更新キー As String
        Public FK_利用者 As String
        Public 年月日 As Date
        Public Seq番号 As Integer
        Public レコード作成情報 As String
    End Class

    Private Shared Function OpenNew() As cAdo
        Dim ado As New cAdo(True)
        ado.OpenAdo("127.0.0.1\SQLEXPRESS", SqlStandIn.NewDatabase("FCLIBB", SqlStandIn.DDL()))
        Return ado
    End Function

    <Fact>
    Public Sub Records_AreAppendedReadSoftDeletedAndRemoved()
        Dim ado = OpenNew()
        For Each a In New SelectAppend(mAdo.TBL_KAIGOSHIENKEIKA, ado)
            a.Insert_1レコード(New 経過 With {.FK_利用者 = "A", .年月日 = #4/1/2024#, .Seq番号 = Integer.MinValue})
            a.Insert_1レコード(New 経過 With {.FK_利用者 = "B", .Seq番号 = 2})
        Next
        Dim rows As New List(Of 経過)
        For Each a In New SelectAll(mAdo.TBL_KAIGOSHIENKEIKA, "", "[FK_利用者]", ado)
            Dim r As New 経過
            a.Load_1レコード(r, Nothing)
            rows.Add(r)
        Next
        Assert.Equal({"A", "B"}, rows.Select(Function(r) r.FK_利用者))
        Assert.True(mAdo.isNullInt(rows(0).Seq番号) AndAlso mAdo.isNullDate(rows(1).年月日))
        Assert.Equal(#4/1/2024#, rows(0).年月日)
        ' The test never sets 更新キー or レコード作成情報, so insertion fills them in: a 36-character key and
        ' a creation stamp that starts with today's date.
        Assert.Equal(36, rows(0).更新キー.Length)
        Assert.StartsWith(Today.ToString("yyyy\-MM\-dd"), rows(0).レコード作成情報)

        Dim keys As New fc.cSqlString
        ' The key is wrapped in ' and listed with ,; the list's Text for 更新キー then becomes
        ' SelectUpdate's filter.
        keys.Add(rows(0).更新キー, "'", ",", "")
        For Each a In New SelectUpdate(mAdo.TBL_KAIGOSHIENKEIKA, keys.Text("更新キー"), ado)
            ' Delete followed by Update only marks the row. The count without deleted rows drops
            ' to 1, but with them it stays 2.
            a.Delete()
            a.Update()
        Next
        Assert.Equal(1, ado.GetRs_SelectCount(mAdo.TBL_KAIGOSHIENKEIKA, "", ""))
        Assert.Equal(2, ado.GetRs_SelectCount(mAdo.TBL_KAIGOSHIENKEIKA, "", "", True))
        ado.GetRs_Update(mAdo.TBL_KAIGOSHIENKEIKA, "[FK_利用者] = 'B'")
        ' PhysicalDelete removes B's row outright, so even the count that includes deleted rows
        ' falls to 1.
        ado.PhysicalDelete()
        Assert.Equal(1, ado.GetRs_SelectCount(mAdo.TBL_KAIGOSHIENKEIKA, "", "", True))
    End Sub

    <Fact>
    Public Sub ParameterizedRead_FindsTheValue_AndABadStatementRaisesSqlException()
        Dim ado = OpenNew()
        For Each a In New SelectAppend(mAdo.TBL_KAIGOSHIENKEIKA, ado)
            a.Insert_1レコード(New 経過 With {.FK_利用者 = "O'Neil", .Seq番号 = 7})
        Next
        ' The extra argument is bound to @p0, so the quote in O'Neil needs no escaping.
        ado.GetRs("Select [Seq番号] From [" & mAdo.TBL_KAIGOSHIENKEIKA & "] Where [FK_利用者] = @p0", "O'Neil")
        Assert.Equal(7, ado.GetInt("Seq番号"))
        Assert.Throws(Of Data.SqlClient.SqlException)(Sub() ado.GetRs("Select [無い列] From [" & mAdo.TBL_KAIGOSHIENKEIKA & "]"))
    End Sub

    <Fact>
    Public Sub LockedUpdate_KeepsOnlyWhatAProcedureReturningTrueWrote()
        Dim ado = OpenNew()
        For Each ok In {False, True}
            ' The procedure writes a row and returns False on the first pass and True on the
            ' second. The call returns that value, only the True pass's row survives, and Isロック中
            ' is clear again after each pass.
            Assert.Equal(ok, ado.LockありのDB更新(Function(a)
                                                   a.GetRs_Update("K_log", "1 = 0")
                                                   a.Append() : a.SetDate("日時", Now) : a.Update()
                                                   Return ok
                                               End Function))
            Assert.False(cAdo.Isロック中)
        Next
        Assert.Equal(1, ado.GetRs_SelectCount("K_log", "", ""))
    End Sub

    <Fact>
    Public Sub ManagementRow_KeepsTheLicenceDatesAndNumbersTheResidentKeys()
        PropRes.SQL_ServerName = "127.0.0.1" : PropRes.SQL_Instance = "SQLEXPRESS"
        PropRes.SQL_DbName = SqlStandIn.NewDatabase("FCLIBP", SqlStandIn.DDL())
        PropDB.FC_認証期限日付 = #4/30/2025#
        PropDB.FC_体験版用インストール日時 = Nothing
        Assert.Equal(#4/30/2025#, PropDB.FC_認証期限日付)
        Assert.True(mAdo.isNullDate(PropDB.FC_体験版用インストール日時))
        ' A fresh database gives 1, and after 41 is set the getter gives 42, one past the stored
        ' number.
        Assert.Equal(1, PropDB.利用者Key_最大Seq番号_取得(fc.AdoObj_Upd))
        PropDB.利用者Key_最大Seq番号_設定(fc.AdoObj_Upd, 41)
        Assert.Equal(42, PropDB.利用者Key_最大Seq番号_取得(fc.AdoObj_Upd))
        Assert.NotEqual("", PropDB.MSEE_インストールフォルダ)
    End Sub

    <Theory>
    <InlineData("平成元年1月8日", "1989/01/08")>
    <InlineData("R06/04/01 9:05", "2024/04/01 09:05")>
    <InlineData("2024年4月1日", "2024/04/01")>
    Public Sub DateJp_ReadsEraAndKanjiDates(s As String, expected As String)
        ' An expected value longer than 10 characters has a time part, so the format adds hours
        ' and minutes.
        Assert.Equal(expected, DateJp.CDate(s).ToString(If(expected.Length > 10, "yyyy\/MM\/dd HH\:mm", "yyyy\/MM\/dd")))
        Assert.False(DateJp.IsDate("令和"))
    End Sub
End Class
