Imports System.Data.SqlClient

''' <summary>
''' A recordset-style cursor on one SQL Server database. GetRs* read rows into memory; EOF and
''' MoveNext walk them; Get*/Set* read and change the current row; Append and Update write it back
''' to the table that GetRs_Update read, keyed by [更新キー].
''' </summary>
Partial Public Class cAdo
    ''' <summary>
    ''' True for the cursor that writes, False for one that reads.
    ''' </summary>
    Public ReadOnly Is更新モード As Boolean

    Private con As SqlConnection
    Private tran As SqlTransaction
    Private mDs As String = ""
    Private mDb As String = ""

    Private mRs As DataTable
    Private mPos As Integer
    Private mTblName As String = ""
    Private mSetCols As New List(Of String)

    Public Sub New(ByVal isUpdate As Boolean)
        Is更新モード = isUpdate
    End Sub

    ''' <summary>
    ''' For ds "server\instance" and db. With isIniタイムアウト the ini's [MSEE] タイムアウト秒数, when
    ''' set, becomes the connection timeout.
    ''' </summary>
    Public Shared Function makeConnectionString(ByVal ds As String, ByVal db As String, Optional ByVal isIniタイムアウト As Boolean = True) As String
        Dim ret As String = ""
        If isIniタイムアウト AndAlso "" <> fc.IniFc.GetString("MSEE", "タイムアウト秒数") Then
            ret = "Connection Timeout=" & fc.IniFc.GetString("MSEE", "タイムアウト秒数") & ";"
        End If
        Return ret & String.Format("Data Source={0};Initial Catalog={1};user id=sa;password={2};", ds, db, xConst.DB_PASSWORD)
    End Function

    Public Sub OpenAdo(ByVal ds As String, ByVal db As String)
        mDs = ds
        mDb = db
        open()
    End Sub

    Private Sub open()
        If mDb = "" Then fc.get_DsDb(mDs, mDb) ' a cursor never opened reads the program's database
        If con Is Nothing Then con = New SqlConnection(makeConnectionString(mDs, mDb))
        If con.State <> ConnectionState.Open Then con.Open()
    End Sub

    ''' <summary>
    ''' Closes the connection (the rows read stay); the next command opens it again. Kept open
    ''' while a transaction runs.
    ''' </summary>
    Public Sub Close()
        If tran Is Nothing AndAlso con IsNot Nothing Then con.Close()
    End Sub

    Private Function newCommand(ByVal sql As String, ParamArray ByVal iValues() As Object) As SqlCommand
        open()
        Dim cmd As New SqlCommand(sql, con, tran)
        For i As Integer = 0 To iValues.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(iValues(i), DBNull.Value))
        Next
        Return cmd
    End Function

#Region "読込み"
    Public ReadOnly Property EOF As Boolean
        Get
            Return mRs Is Nothing OrElse mPos >= mRs.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Whether the current row is one that Append made and Update has not written yet.
    ''' </summary>
    Public ReadOnly Property Is追加行 As Boolean
        Get
            Return Not EOF AndAlso mRs.Rows(mPos).RowState = DataRowState.Added
        End Get
    End Property

    Public Sub MoveNext()
        mPos += 1
    End Sub

    Public Sub GetRs(ByVal sql As System.Text.StringBuilder)
        GetRs(sql.ToString())
    End Sub

    ''' <summary>
    ''' Reads the rows of sql, with iValues as @p0, @p1….
    ''' </summary>
    Public Sub GetRs(ByVal sql As String, ParamArray ByVal iValues() As Object)
        Using cmd As SqlCommand = newCommand(sql, iValues), da As New SqlDataAdapter(cmd)
            mRs = New DataTable
            da.Fill(mRs)
        End Using
        mPos = 0
        mSetCols.Clear()
    End Sub

    ''' <summary>
    ''' The rows of the table that are not deleted ([レコード削除情報] Is Null), narrowed by iWhere
    ''' and sorted by iOrder when given.
    ''' </summary>
    Public Sub GetRs_SelectAll(ByVal iTblName As String, ByVal iWhere As String, Optional ByVal iOrder As String = "", Optional ByVal iColumns As String = "")
        GetRs(makeSelect(iTblName, iWhere, iOrder, False, iColumns))
    End Sub

    ''' <summary>
    ''' As GetRs_SelectAll (with is削除済みを含む also the deleted rows); returns the row count.
    ''' </summary>
    Public Function GetRs_SelectCount(ByVal iTblName As String, ByVal iWhere As String, Optional ByVal iOrder As String = "", Optional ByVal is削除済みを含む As Boolean = False) As Integer
        GetRs(makeSelect(iTblName, iWhere, iOrder, is削除済みを含む))
        Return mRs.Rows.Count
    End Function

    Private Shared Function makeSelect(ByVal iTblName As String, ByVal iWhere As String, ByVal iOrder As String, ByVal is削除済みを含む As Boolean, Optional ByVal iColumns As String = "") As String
        Dim w As New List(Of String)
        If Not is削除済みを含む Then w.Add("[レコード削除情報] Is Null")
        If iWhere <> "" Then w.Add("(" & iWhere & ")")
        Dim sql As String = "Select " & If(iColumns = "", "*", iColumns) & " From [" & iTblName & "]"
        If 0 < w.Count Then sql &= " Where " & String.Join(" And ", w)
        ' Callers pass the order either bare or with its own "Order By".
        If iOrder <> "" Then sql &= If(iOrder.TrimStart.StartsWith("Order By", StringComparison.OrdinalIgnoreCase), " ", " Order By ") & iOrder
        Return sql
    End Function

    ''' <summary>
    ''' "" for NULL; dates as "yyyy/MM/dd HH:mm:ss".
    ''' </summary>
    Public Function GetString(ByVal iColName As String) As String
        Dim v As Object = mRs.Rows(mPos)(col(iColName))
        If IsDBNull(v) Then Return ""
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy\/MM\/dd HH\:mm\:ss")
        Return v.ToString
    End Function

    ''' <summary>
    ''' NULL gives New Date (year 1), which isNullDate counts as no date. A text column (the
    ''' レコード*情報 stamps) gives the date its text starts with.
    ''' </summary>
    Public Function GetDate(ByVal iColName As String) As Date
        Dim v As Object = mRs.Rows(mPos)(col(iColName))
        If IsDBNull(v) Then Return New Date
        If TypeOf v Is String Then
            Dim d As Date
            If Date.TryParse(Left(CStr(v), 19), d) OrElse Date.TryParse(Left(CStr(v), 10), d) Then Return d
            Return New Date
        End If
        Return CDate(v)
    End Function

    ''' <summary>
    ''' NULL gives Integer.MinValue, the empty mark of isNullInt and Null2Int.
    ''' </summary>
    Public Function GetInt(ByVal iColName As String) As Integer
        Dim v As Object = mRs.Rows(mPos)(col(iColName))
        If IsDBNull(v) Then Return Integer.MinValue
        Return CInt(Val(v))
    End Function

    Public Function GetLong(ByVal iColName As String) As Long
        Dim v As Object = mRs.Rows(mPos)(col(iColName))
        If IsDBNull(v) Then Return Integer.MinValue
        Return CLng(Val(v))
    End Function

    ''' <summary>
    ''' NULL and "" give False.
    ''' </summary>
    Public Function GetBoolean(ByVal iColName As String) As Boolean
        Dim v As Object = mRs.Rows(mPos)(col(iColName))
        If IsDBNull(v) OrElse "" = v.ToString Then Return False
        Return CBool(v)
    End Function

    ''' <summary>
    ''' The database server's clock; with is日付のみ its day at 00:00.
    ''' </summary>
    Public Function GetObjDate(ByVal is日付のみ As Boolean) As Date
        Using cmd As SqlCommand = newCommand("Select GETDATE()")
            Dim d As Date = CDate(cmd.ExecuteScalar)
            Return If(is日付のみ, d.Date, d)
        End Using
    End Function

    Public ReadOnly Property RecordCount As Integer
        Get
            Return If(mRs Is Nothing, 0, mRs.Rows.Count)
        End Get
    End Property

    ''' <summary>
    ''' The public fields of iObj (iFields, or all when Nothing) that name columns take the current
    ''' row's values. False at EOF.
    ''' </summary>
    Public Function Load_1レコード(ByVal iObj As Object, ByVal iFields As Reflection.FieldInfo()) As Boolean
        If EOF Then Return False
        For Each f As Reflection.FieldInfo In If(iFields, iObj.GetType.GetFields)
            If f.IsStatic OrElse f.IsInitOnly OrElse Not mRs.Columns.Contains(f.Name) Then Continue For
            Select Case Type.GetTypeCode(f.FieldType)
                Case TypeCode.String : f.SetValue(iObj, GetString(f.Name))
                Case TypeCode.Int32 : f.SetValue(iObj, GetInt(f.Name))
                Case TypeCode.Int64 : f.SetValue(iObj, GetLong(f.Name))
                Case TypeCode.DateTime : f.SetValue(iObj, GetDate(f.Name))
                Case TypeCode.Boolean : f.SetValue(iObj, GetBoolean(f.Name))
                Case TypeCode.Int16, TypeCode.Byte, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Dim v As Object = mRs.Rows(mPos)(f.Name)
                    f.SetValue(iObj, Convert.ChangeType(If(IsDBNull(v), 0, v), f.FieldType))
            End Select
        Next
        Return True
    End Function

    ''' <summary>
    ''' The names of the table's columns.
    ''' </summary>
    Public Function GetColumnList(ByVal iTblName As String) As List(Of String)
        Dim ret As New List(Of String)
        Using cmd As SqlCommand = newCommand("Select TOP 0 * From [" & iTblName & "]"), dr As SqlDataReader = cmd.ExecuteReader
            For i As Integer = 0 To dr.FieldCount - 1
                ret.Add(dr.GetName(i))
            Next
        End Using
        Return ret
    End Function

    ''' <summary>
    ''' With iIndex 0, looks up the column named io列名; with iIndex n, sets io列名 to the table's n-th
    ''' column. o型名 is its type name, "" when there is no such column; o型 its type code.
    ''' </summary>
    Public Sub GetColInf(ByVal iTblName As String, ByVal iIndex As Integer, ByRef io列名 As String, ByRef o型名 As String, ByRef o型 As Integer)
        o型名 = ""
        o型 = 0
        Using cmd As SqlCommand = newCommand("Select TOP 0 * From [" & iTblName & "]"), dr As SqlDataReader = cmd.ExecuteReader
            Dim n As Integer = iIndex - 1
            If iIndex = 0 Then
                n = -1
                For i As Integer = 0 To dr.FieldCount - 1
                    If String.Compare(dr.GetName(i), io列名, True) = 0 Then n = i
                Next
            End If
            If 0 <= n AndAlso n < dr.FieldCount Then
                io列名 = dr.GetName(n)
                o型名 = dr.GetDataTypeName(n)
                o型 = Type.GetTypeCode(dr.GetFieldType(n))
            ElseIf iIndex <> 0 Then
                io列名 = ""
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The names of the database's tables.
    ''' </summary>
    Public Function GetTableList() As String()
        Dim ret As New List(Of String)
        Using cmd As SqlCommand = newCommand("Select [name] From [sysobjects] Where [xtype] = 'U' Order By [name]"), dr As SqlDataReader = cmd.ExecuteReader
            Do While dr.Read
                ret.Add(dr.GetString(0))
            Loop
        End Using
        Return ret.ToArray
    End Function
#End Region

#Region "更新"
    ''' <summary>
    ''' All rows of the table that fit iWhere (deleted ones too), for change with Set* and Update.
    ''' </summary>
    Public Sub GetRs_Update(ByVal iTblName As String, Optional ByVal iWhere As String = "")
        GetRs(makeSelect(iTblName, iWhere, "", True))
        mTblName = iTblName
    End Sub

    ''' <summary>
    ''' A new empty row becomes the current one; Update inserts it.
    ''' </summary>
    Public Sub Append()
        mRs.Rows.Add(mRs.NewRow)
        mPos = mRs.Rows.Count - 1
        mSetCols.Clear()
    End Sub

    Public Sub SetString(ByVal iColName As String, ByVal iValue As String)
        setValue(iColName, iValue)
    End Sub

    ''' <summary>
    ''' Integer.MinValue (the empty mark) writes NULL.
    ''' </summary>
    Public Sub SetInt(ByVal iColName As String, ByVal iValue As Integer)
        setValue(iColName, If(iValue = Integer.MinValue, DBNull.Value, CObj(iValue)))
    End Sub

    ''' <summary>
    ''' Date.MinValue (the empty mark) writes NULL.
    ''' </summary>
    Public Sub SetDate(ByVal iColName As String, ByVal iValue As Date)
        setValue(iColName, If(iValue = Date.MinValue, DBNull.Value, CObj(iValue)))
    End Sub

    Public Sub SetBoolean(ByVal iColName As String, ByVal iValue As Boolean)
        setValue(iColName, iValue)
    End Sub

    Private Sub setValue(ByVal iColName As String, ByVal iValue As Object)
        iColName = col(iColName)
        ' A flag goes into a text column as the program's SQL reads it ([…フラグ] = '1', Is Not Null): True as '1', False as NULL.
        If TypeOf iValue Is Boolean AndAlso mRs.Columns(iColName).DataType Is GetType(String) Then iValue = If(CBool(iValue), "1", Nothing)
        mRs.Rows(mPos)(iColName) = If(iValue, DBNull.Value)
        If Not mSetCols.Contains(iColName) Then mSetCols.Add(iColName)
    End Sub

    Private Shared Function col(ByVal iColName As String) As String
        Return iColName.Trim("["c, "]"c)
    End Function

    ''' <summary>
    ''' The stamp that the レコード*情報 columns start with (西暦YMDHMS).
    ''' </summary>
    Private Shared Function stamp() As String
        Return fc.d日付関係.西暦YMDHMS(Now)
    End Function

    ''' <summary>
    ''' Marks the current row deleted ([レコード削除情報] gets the stamp); Update writes it.
    ''' </summary>
    Public Sub Delete()
        If Not EOF Then setValue("レコード削除情報", stamp)
    End Sub

    ''' <summary>
    ''' Removes the current row from the table at once; it stays readable here.
    ''' </summary>
    Public Sub PhysicalDelete()
        exec("Delete From [" & mTblName & "] Where [更新キー] = @p0", mRs.Rows(mPos)("更新キー", DataRowVersion.Original))
    End Sub

    ''' <summary>
    ''' Marks the rows of the table that fit iWhere deleted.
    ''' </summary>
    Public Function ReflectDeleteToDB(ByVal iTblName As String, ByVal iWhere As String) As Boolean
        exec("Update [" & iTblName & "] Set [レコード削除情報] = @p0 Where " & iWhere, stamp)
        Return True
    End Function

    ''' <summary>
    ''' The public fields of iObj (iFields, or all when Nothing) that name columns, save the
    ''' レコード*情報 stamps, go into the current row; Update then writes it (unless isUpdate is False).
    ''' </summary>
    Public Sub Save_1レコード(ByVal iObj As Object, Optional ByVal iFields As Reflection.FieldInfo() = Nothing, Optional ByVal isUpdate As Boolean = True)
        For Each f As Reflection.FieldInfo In If(iFields, iObj.GetType.GetFields)
            If f.IsStatic OrElse f.IsInitOnly OrElse Not mRs.Columns.Contains(f.Name) OrElse f.Name.StartsWith("レコード") Then Continue For
            Dim v As Object = f.GetValue(iObj)
            If TypeOf v Is Integer Then
                SetInt(f.Name, CInt(v))
            ElseIf TypeOf v Is Date Then
                SetDate(f.Name, CDate(v))
            Else
                setValue(f.Name, v)
            End If
        Next
        If isUpdate Then Update()
    End Sub

    ''' <summary>
    ''' Adds iObj as a new row of the table that GetRs_Update read.
    ''' </summary>
    Public Function Insert_1レコード(ByVal iObj As Object) As Boolean
        Append()
        Save_1レコード(iObj)
        Return True
    End Function

    ''' <summary>
    ''' Writes the columns set since GetRs_Update, Append or the last Update: an appended row is
    ''' inserted, another updated where its [更新キー] matches. [レコード更新情報] (and on insert
    ''' [レコード作成情報] and a new text [更新キー]) get set unless the caller set them (an empty key, as a new
    ''' record's object holds it, is none). No row: nothing.
    ''' </summary>
    Public Sub Update()
        If EOF Then Return
        Dim row As DataRow = mRs.Rows(mPos)
        Dim isNew As Boolean = row.RowState = DataRowState.Added
        If mRs.Columns.Contains("レコード更新情報") AndAlso Not mSetCols.Contains("レコード更新情報") AndAlso (isNew OrElse 0 < mSetCols.Count) Then setValue("レコード更新情報", stamp)
        If isNew AndAlso mRs.Columns.Contains("レコード作成情報") AndAlso Not mSetCols.Contains("レコード作成情報") Then setValue("レコード作成情報", stamp)
        If isNew AndAlso mRs.Columns.Contains("更新キー") AndAlso mRs.Columns("更新キー").DataType Is GetType(String) AndAlso (IsDBNull(row("更新キー")) OrElse CStr(row("更新キー")) = "") Then setValue("更新キー", Guid.NewGuid.ToString)
        Dim sql As String
        Dim names As New List(Of String)
        For i As Integer = 0 To mSetCols.Count - 1
            names.Add("[" & mSetCols(i) & "]")
        Next
        If row.RowState = DataRowState.Added Then
            Dim parms As New List(Of String)
            For i As Integer = 0 To mSetCols.Count - 1
                parms.Add("@p" & i)
            Next
            sql = "Insert Into [" & mTblName & "] (" & String.Join(",", names) & ") Values (" & String.Join(",", parms) & ")"
        Else
            If mSetCols.Count = 0 Then Return
            For i As Integer = 0 To names.Count - 1
                names(i) = names(i) & " = @p" & i
            Next
            sql = "Update [" & mTblName & "] Set " & String.Join(",", names) & " Where [更新キー] = @key"
        End If
        Using cmd As SqlCommand = newCommand(sql)
            For i As Integer = 0 To mSetCols.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, row(mSetCols(i)))
            Next
            If row.RowState <> DataRowState.Added Then cmd.Parameters.AddWithValue("@key", row("更新キー", DataRowVersion.Original))
            cmd.ExecuteNonQuery()
        End Using
        row.AcceptChanges()
        mSetCols.Clear()
    End Sub

    Public Sub ExeCmd_Truncate(ByVal iTblName As String)
        exec("Truncate Table [" & iTblName & "]")
    End Sub

    ''' <summary>
    ''' Runs the given SQL and returns the rows it touched. The flags some callers add change nothing.
    ''' </summary>
    Public Function ExecCmd(ByVal iSql As String, ParamArray ByVal iFlags() As Boolean) As Integer
        Return exec(iSql)
    End Function

    ''' <summary>
    ''' Runs iSql with iValues as @p0, @p1….
    ''' </summary>
    Friend Function exec(ByVal iSql As String, ParamArray ByVal iValues() As Object) As Integer
        Using cmd As SqlCommand = newCommand(iSql, iValues)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Set while a cursor holds the write lock (mLock.LockDB, LockありのDB更新); reads then go through
    ''' fc.AdoObj_Upd, which holds the transaction.
    ''' </summary>
    Public Shared Isロック中 As Boolean

    ''' <summary>
    ''' True for SQL Server Compact, whose SQL differs; this library reaches SQL Server only.
    ''' </summary>
    Public Shared ReadOnly IsCe As Boolean = False

    Public Delegate Function updateProc(ByVal adoObj As cAdo) As Boolean

    ''' <summary>
    ''' Runs iProc on this cursor in a transaction that holds the write lock: committed when iProc
    ''' returns True, rolled back when it returns False or throws. False when the lock is held.
    ''' </summary>
    Public Function LockありのDB更新(ByVal iProc As updateProc) As Boolean
        If Isロック中 Then Return False
        Dim ok As Boolean = False
        BeginTransaction()
        Isロック中 = True
        Try
            ok = iProc(Me)
        Finally
            If ok Then CommitTransaction() Else RollbackTransaction()
            Isロック中 = False
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' The databases on the server iDs\iInstance (iDs "": the program's server).
    ''' </summary>
    Public Shared Sub GetDataBaseList(ByRef oList As List(Of String), ByVal iDs As String, ByVal iInstance As String, ByVal iTimeout As Integer)
        Dim ds As String = iDs & "\" & iInstance
        If iDs = "" Then fc.get_DsDb(ds, "", False)
        oList = New List(Of String)
        Using con As New SqlConnection(If(0 < iTimeout, "Connection Timeout=" & iTimeout & ";", "") & makeConnectionString(ds, "master", iTimeout = 0)), cmd As New SqlCommand("Select [name] From [sysdatabases] Order By [name]", con)
            con.Open()
            Using dr As SqlDataReader = cmd.ExecuteReader
                Do While dr.Read
                    oList.Add(dr.GetString(0))
                Loop
            End Using
        End Using
    End Sub

    Public Sub BeginTransaction()
        open()
        tran = con.BeginTransaction()
    End Sub

    Public Sub CommitTransaction()
        tran.Commit()
        tran = Nothing
    End Sub

    Public Sub RollbackTransaction()
        tran.Rollback()
        tran = Nothing
    End Sub
#End Region
End Class
