Imports System.Data.SqlClient

''' <summary>
''' Database access of the uploads: the cloud ID and the last-upload stamps kept in the live
''' K_管理情報 row, and readers over the tables to export. The connection comes from FirstCare.ini.
''' </summary>
Friend Class FcDbAdapter
    Implements IDisposable

    Private Const 管理情報 As String = "[K_管理情報]"
    Private Const 管理情報_条件 As String = "[レコード削除情報] IS NULL"

    Private ReadOnly _connection As New SqlConnection(FcSettings.GetSqlConnectionString())

    Public Sub New()
        _connection.Open()
    End Sub

    Public Shared Function GetクラウドID() As String
        Dim value = Read管理情報("クラウドID")
        Return If(IsDBNull(value), Nothing, CStr(value))
    End Function

    ''' <summary>
    ''' Nothing until the first sales upload has finished.
    ''' </summary>
    Public Shared Function Get前回アップロード日時_売上() As Date?
        Return ToDate(Read管理情報("前回アップロード日時_売上"))
    End Function

    ''' <summary>
    ''' The later of the two stamps, since both uploads send the resident, staff and insurance
    ''' tables. Nothing while neither has finished.
    ''' </summary>
    Public Shared Function Get前回アップロード日時_売上Or利用者職員() As Date?
        Dim 売上 = Get前回アップロード日時_売上()
        Dim 利用者職員 = ToDate(Read管理情報("前回アップロード日時_利用者職員"))
        If 売上 Is Nothing OrElse 利用者職員 > 売上 Then Return 利用者職員
        Return 売上
    End Function

    Public Shared Sub Set前回アップロード日時_売上(value As Date)
        Write管理情報("前回アップロード日時_売上", value)
    End Sub

    Public Shared Sub Set前回アップロード日時_利用者職員(value As Date)
        Write管理情報("前回アップロード日時_利用者職員", value)
    End Sub

    Public Function GetTableReader(tableName As String, where As String) As SqlDataReader
        Return ExecuteReader($"SELECT * FROM [{tableName}] WHERE {where}")
    End Function

    ''' <summary>
    ''' The rows of both tables under the given column names, the first table's rows first.
    ''' </summary>
    Public Function GetTableReader(tableName1 As String, where1 As String, tableName2 As String, where2 As String,
                                   fields As List(Of String)) As SqlDataReader
        Dim columns = String.Join(", ", fields.Select(Function(f) $"[{f}]"))
        Return ExecuteReader($"SELECT {columns} FROM [{tableName1}] WHERE {where1} UNION ALL SELECT {columns} FROM [{tableName2}] WHERE {where2}")
    End Function

    Private Function ExecuteReader(sql As String) As SqlDataReader
        Using command As New SqlCommand(sql, _connection)
            Return command.ExecuteReader()
        End Using
    End Function

    Private Shared Function Read管理情報(column As String) As Object
        Using adapter As New FcDbAdapter, command As New SqlCommand($"SELECT TOP 1 [{column}] FROM {管理情報} WHERE {管理情報_条件}", adapter._connection)
            Return If(command.ExecuteScalar(), DBNull.Value)
        End Using
    End Function

    Private Shared Sub Write管理情報(column As String, value As Date)
        Using adapter As New FcDbAdapter, command As New SqlCommand($"UPDATE {管理情報} SET [{column}] = @value WHERE {管理情報_条件}", adapter._connection)
            command.Parameters.AddWithValue("@value", value)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function ToDate(value As Object) As Date?
        If IsDBNull(value) Then Return Nothing
        Return CDate(value)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _connection.Dispose()
    End Sub

End Class
