Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer, built) unless something listens on its port,
''' and makes a new database on it, reached as 127.0.0.1\SQLEXPRESS like the programs reach theirs.
''' </summary>
Public Module SqlStandIn
    Private mServer As Process

    ''' <summary>
    ''' A new database named after iPrefix, with iSql (batches split at "GO" lines) run in it.
    ''' </summary>
    Public Function NewDatabase(iPrefix As String, iSql As String) As String
        start()
        Dim db = iPrefix & Guid.NewGuid.ToString("N").Substring(0, 8)
        exec("master", "Create Database [" & db & "]")
        For Each batch In Text.RegularExpressions.Regex.Split(iSql, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            If batch.Trim <> "" Then exec(db, batch)
        Next
        Return db
    End Function

    Public Sub exec(iDb As String, iSql As String)
        Using con As New SqlConnection(FCLib.cAdo.makeConnectionString("127.0.0.1\SQLEXPRESS", iDb, False)), cmd As New SqlCommand(iSql, con)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The facility edition's table definitions (015's DDL).
    ''' </summary>
    Public Function DDL() As String
        Return File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "015_part", "src", "Resources", "CreateTable_SQL_V6_施設版.sql"))
    End Function

    Private Sub start()
        If mServer IsNot Nothing OrElse isListening() Then Return
        Dim dll = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"))
        mServer = Process.Start(New ProcessStartInfo("dotnet", """" & dll & """ """ & Path.Combine(Path.GetTempPath(), "fclib-sqldata") & """") With {.UseShellExecute = False})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() mServer.Kill()
        For i = 1 To 100
            If isListening() Then Exit For
            Threading.Thread.Sleep(100)
        Next
    End Sub

    Private Function isListening() As Boolean
        Try
            Using client As New TcpClient("127.0.0.1", 14330)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function
End Module
