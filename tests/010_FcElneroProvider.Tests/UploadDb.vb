Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The database of the upload tests: FirstCare.ini beside the tests points 010 at the SQL Server
''' stand-in, and Reset makes the tables 010 reads, holding the given cloud ID and a few rows.
''' </summary>
Module UploadDb
    Private Const ConnectionString = "Data Source=127.0.0.1\SQLEXPRESS;Initial Catalog=elnero_test;User ID=sa;Password=<DB_PASSWORD>"
    Public ReadOnly Stamp As New Date(2024, 1, 1)

    Public Sub Reset(cloudId As String)
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FirstCare.ini"),
                          "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=elnero_test" & vbCrLf)
        Using master As New SqlConnection(ConnectionString.Replace("elnero_test", "master")), create As New SqlCommand("CREATE DATABASE [elnero_test]", master)
            master.Open()
            Try
                create.ExecuteNonQuery()
            Catch ex As SqlException ' it stands already
            End Try
        End Using
        Execute("DROP TABLE IF EXISTS [K_管理情報]")
        Execute("CREATE TABLE [K_管理情報] ([クラウドID] nvarchar(50), [前回アップロード日時_売上] datetime, [前回アップロード日時_利用者職員] datetime, [レコード削除情報] nvarchar(50))")
        Execute("INSERT INTO [K_管理情報] ([クラウドID]) VALUES (@p0)", cloudId)
        For Each table In {"M_登録情報_保険外サービス", "M_登録情報_保険外サービス_201910", "M_登録情報_居住サービス", "M_登録情報_居住サービス_201910",
                           "M_利用者_個人", "M_登録情報_職員", "M_利用者情報_被保険者証"}
            Dim key = If(table.StartsWith("M_登録情報_保険外") OrElse table.StartsWith("M_登録情報_居住"), "課金コード", "コード")
            Execute($"DROP TABLE IF EXISTS [{table}]")
            Execute($"CREATE TABLE [{table}] ([{key}] nvarchar(20), [名称] nvarchar(50), [レコード更新情報] datetime, [レコード削除情報] nvarchar(50))")
        Next
        Insert("M_登録情報_保険外サービス", "K1", "旧おむつ代")
        Insert("M_登録情報_保険外サービス", "K2", "理美容代")
        Insert("M_登録情報_保険外サービス_201910", "K1", "おむつ代")
        Insert("M_登録情報_居住サービス_201910", "J1", "居住費")
        Insert("M_利用者_個人", "U1", "山田")
        Insert("M_利用者_個人", "U2", "佐藤", "削除")
        Insert("M_登録情報_職員", "S1", "鈴木")
        Insert("M_利用者情報_被保険者証", "H1", "山田")
    End Sub

    Public Sub Insert(table As String, key As String, name As String, Optional deleted As String = Nothing)
        Execute($"INSERT INTO [{table}] VALUES (@p0, @p1, @p2, @p3)", key, name, Stamp, If(deleted, CObj(DBNull.Value)))
    End Sub

    Public Sub Execute(sql As String, ParamArray values As Object())
        Using connection As New SqlConnection(ConnectionString), command As New SqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub
End Module
