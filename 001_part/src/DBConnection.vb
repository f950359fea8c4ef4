Imports FCLib
Imports System.Data.SqlClient

''' <summary>
''' The tool's database: the server, instance and database of [MSEE] in FirstCare.ini beside the
''' exe (read through FCLib). Saving opens one connection with one transaction; queries run on a
''' connection of their own unless they ask for that transaction.
''' </summary>
Public Module DBConnection

    Private connectionString As String = ""
    Private con As SqlConnection
    Private tran As SqlTransaction

    ''' <summary>
    ''' The database's name; the edition is read from it.
    ''' </summary>
    Public DBName As String = ""

    Public Sub SetParameters()
        Dim ds As String = ""
        fc.get_DsDb(ds, DBName)
        connectionString = cAdo.makeConnectionString(ds, DBName)
    End Sub

    Public Sub OpenConnection()
        con = New SqlConnection(connectionString)
        con.Open()
    End Sub

    Public Sub CloseConnection()
        ' Closing rolls back a transaction that was not committed, so it is forgotten as well.
        If con IsNot Nothing Then con.Close()
        con = Nothing
        tran = Nothing
    End Sub

    Public Sub BeginTransaction()
        tran = con.BeginTransaction()
    End Sub

    ''' <summary>
    ''' Does nothing when no transaction was begun, so it can stand in a Finally.
    ''' </summary>
    Public Sub Commit()
        If tran IsNot Nothing Then tran.Commit()
        tran = Nothing
    End Sub

    ''' <summary>
    ''' Runs sql on the open connection, in its transaction; an error is thrown to the caller.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal sql As String, ParamArray params() As SqlParameter) As Integer
        Using cmd As New SqlCommand(sql, con, tran)
            cmd.Parameters.AddRange(params)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The first result of sql, or Nothing when it fails.
    ''' </summary>
    Public Function SafelyExecuteQuery(ByVal sql As String, Optional ByVal params() As SqlParameter = Nothing, Optional ByVal isトランザクション中 As Boolean = False) As DataTable
        Dim tables = SafelyExecuteCollectionQuery(sql, params, isトランザクション中)
        Return If(tables Is Nothing, Nothing, tables(0))
    End Function

    ''' <summary>
    ''' Every result of sql, or Nothing when it fails. With isトランザクション中 it runs on the open
    ''' connection, in its transaction, so it sees what that transaction has written.
    ''' </summary>
    Public Function SafelyExecuteCollectionQuery(ByVal sql As String, Optional ByVal params() As SqlParameter = Nothing, Optional ByVal isトランザクション中 As Boolean = False) As DataTableCollection
        Dim c As SqlConnection = If(isトランザクション中, con, New SqlConnection(connectionString))
        Try
            Using cmd As New SqlCommand(sql, c, If(isトランザクション中, tran, Nothing)), da As New SqlDataAdapter(cmd)
                If params IsNot Nothing Then cmd.Parameters.AddRange(params)
                Dim ds As New DataSet
                da.Fill(ds)
                Return ds.Tables
            End Using
        Catch ex As Exception
            Return Nothing
        Finally
            If Not isトランザクション中 Then c.Dispose()
        End Try
    End Function

End Module
