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

    Private Function newCommand(ByVal sql As String) As SqlCommand
        open()
        Return New SqlCommand(sql, con, tran)
    End Function

#Region "読込み"
    Public ReadOnly Property EOF As Boolean
        Get
            Return mRs Is Nothing OrElse mPos >= mRs.Rows.Count
        End Get
    End Property

    Public Sub MoveNext()
        mPos += 1
    End Sub

    Public Sub GetRs(ByVal sql As String)
        Using cmd As SqlCommand = newCommand(sql), da As New SqlDataAdapter(cmd)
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
    Public Sub GetRs_SelectAll(ByVal iTblName As String, ByVal iWhere As String, ByVal iOrder As String)
        GetRs(makeSelect(iTblName, iWhere, iOrder, False))
    End Sub

    ''' <summary>
    ''' As GetRs_SelectAll (with is削除済みを含む also the deleted rows); returns the row count.
    ''' </summary>
    Public Function GetRs_SelectCount(ByVal iTblName As String, ByVal iWhere As String, ByVal iOrder As String, Optional ByVal is削除済みを含む As Boolean = False) As Integer
        GetRs(makeSelect(iTblName, iWhere, iOrder, is削除済みを含む))
        Return mRs.Rows.Count
    End Function

    Private Shared Function makeSelect(ByVal iTblName As String, ByVal iWhere As String, ByVal iOrder As String, ByVal is削除済みを含む As Boolean) As String
        Dim w As New List(Of String)
        If Not is削除済みを含む Then w.Add("[レコード削除情報] Is Null")
        If iWhere <> "" Then w.Add("(" & iWhere & ")")
        Dim sql As String = "Select * From [" & iTblName & "]"
        If 0 < w.Count Then sql &= " Where " & String.Join(" And ", w)
        If iOrder <> "" Then sql &= " Order By " & iOrder
        Return sql
    End Function

    ''' <summary>
    ''' "" for NULL; dates as "yyyy/MM/dd HH:mm:ss".
    ''' </summary>
    Public Function GetString(ByVal iColName As String) As String
        Dim v As Object = mRs.Rows(mPos)(iColName)
        If IsDBNull(v) Then Return ""
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy\/MM\/dd HH\:mm\:ss")
        Return v.ToString
    End Function

    ''' <summary>
    ''' NULL gives New Date (year 1), which isNullDate counts as no date.
    ''' </summary>
    Public Function GetDate(ByVal iColName As String) As Date
        Dim v As Object = mRs.Rows(mPos)(iColName)
        If IsDBNull(v) Then Return New Date
        Return CDate(v)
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
    Public Sub GetRs_Update(ByVal iTblName As String, ByVal iWhere As String)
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

    Public Sub SetInt(ByVal iColName As String, ByVal iValue As Integer)
        setValue(iColName, iValue)
    End Sub

    Public Sub SetDate(ByVal iColName As String, ByVal iValue As Date)
        setValue(iColName, iValue)
    End Sub

    Private Sub setValue(ByVal iColName As String, ByVal iValue As Object)
        mRs.Rows(mPos)(iColName) = iValue
        If Not mSetCols.Contains(iColName) Then mSetCols.Add(iColName)
    End Sub

    ''' <summary>
    ''' Writes the columns set since GetRs_Update, Append or the last Update: an appended row is
    ''' inserted, another updated where its [更新キー] matches.
    ''' </summary>
    Public Sub Update()
        Dim row As DataRow = mRs.Rows(mPos)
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
        Using cmd As SqlCommand = newCommand("Truncate Table [" & iTblName & "]")
            cmd.ExecuteNonQuery()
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
