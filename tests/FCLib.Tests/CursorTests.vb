' Drives cAdo's cursor calls against a new database that each test builds with table T through
' SqlStandIn.NewDatabase. Each test opens a recordset, writes with Append, Set and Update, and
' then reads it back through counts, EOF and the Get calls. Rows whose [レコード削除情報] is filled are
' counted only when GetRs_SelectCount is asked for deleted rows.
Imports Xunit

''' <summary>cAdo against the SQL Server stand-in.</summary>
Public Class CursorTests
    Private Shared Function OpenNew() As cAdo
        Dim db = SqlStandIn.NewDatabase("FCLIB", "Create Table [T] ([更新キー] int Identity(1,1) Primary Key, [名] nvarchar(20), [数] int, [日] datetime, [レコード削除情報] nvarchar(50))")
        Dim ado As New cAdo(True)
        ado.OpenAdo("127.0.0.1\SQLEXPRESS", db)
        Return ado
    End Function

    <Fact>
    Public Sub Cursor_AppendsUpdatesAndReadsOnlyRowsNotDeleted()
        Dim ado = OpenNew()
        ado.GetRs_Update("T", "")
        Assert.True(ado.EOF)
        ado.Append() : ado.SetString("名", "山田") : ado.SetInt("数", 3) : ado.SetDate("日", #4/1/2024 9:05:00 AM#) : ado.Update()
        ' The deletion info marks this row as deleted, so the count is 1 at the first check and 2
        ' only once deleted rows are included.
        ado.Append() : ado.SetString("名", "削除") : ado.SetString("レコード削除情報", "2024/04/01") : ado.Update()
        ' Reopening with a filter leaves the cursor on the 山田 row, so the next SetString and
        ' Update rename that row.
        ado.GetRs_Update("T", "[名] = '山田'")
        ado.SetString("名", "田中") : ado.Update()

        Assert.Equal(1, ado.GetRs_SelectCount("T", "", "", False))
        Assert.Equal("田中", ado.GetString("名"))
        ' A datetime column reads back as a string in yyyy/MM/dd HH:mm:ss form, and a null column
        ' reads back as "".
        Assert.Equal("2024/04/01 09:05:00", ado.GetString("日"))
        Assert.Equal("", ado.GetString("レコード削除情報"))
        ado.MoveNext()
        Assert.True(ado.EOF)
        ' Only the deleted row has a null [数], so reaching EOF shows that SelectAll also skips
        ' deleted rows.
        ado.GetRs_SelectAll("T", "[数] Is Null", "")
        Assert.True(ado.EOF)
        Assert.Equal(2, ado.GetRs_SelectCount("T", "", "", True))
    End Sub

    <Fact>
    Public Sub Schema_AndTruncateUndoneByRollback()
        Dim ado = OpenNew()
        Dim col = "", typ = "", n = 0
        ' Ordinal 2 gives the second column, so the count starts at 1. Ordinal 0 looks the column
        ' up by the name already in col, and an ordinal past the five columns gives an empty type.
        ado.GetColInf("T", 2, col, typ, n)
        Assert.Equal("名", col)
        col = "数" : ado.GetColInf("T", 0, col, typ, n)
        Assert.Equal("int", typ)
        ado.GetColInf("T", 6, col, typ, n)
        Assert.Equal("", typ)
        Assert.Equal({"T"}, ado.GetTableList())

        ado.GetRs_Update("T", "") : ado.Append() : ado.SetInt("数", 1) : ado.Update()
        ' The truncate runs inside the transaction, so rolling back keeps the one row.
        ado.BeginTransaction() : ado.ExeCmd_Truncate("T") : ado.RollbackTransaction()
        Assert.Equal(1, ado.GetRs_SelectCount("T", "", ""))
    End Sub
End Class
