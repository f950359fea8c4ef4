Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' The database of the upload tests: one database made from 015's DDL (the facility edition's tables,
''' K_管理情報 with its one row), FirstCare.ini beside the tests pointing 010 at it on the SQL Server
''' stand-in. Reset clears the tables 010 reads, sets the given cloud ID and puts in a few rows.
''' </summary>
Module UploadDb
    Private Const ConnectionString = "Data Source=127.0.0.1\SQLEXPRESS;Initial Catalog={0};User ID=sa;Password=<DB_PASSWORD>"
    ''' <summary>The stamp of the rows put in, as 015's own SQL writes レコード更新情報 (CONVERT(varchar, date, 121)).</summary>
    Public Const Stamp = "2024-01-01 00:00:00.000"
    Private ReadOnly Db As New Lazy(Of String)(AddressOf create)

    Private Function create() As String
        Dim name = "elnero_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ExecuteIn("master", $"CREATE DATABASE [{name}]")
        Dim ddl = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "015_part", "src", "Resources", "CreateTable_SQL_V6_施設版.sql"))
        For Each batch In Regex.Split(ddl, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If batch.Trim <> "" Then ExecuteIn(name, batch)
        Next
        Return name
    End Function

    Public Sub Reset(cloudId As String)
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FirstCare.ini"),
                          "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & Db.Value & vbCrLf)
        Execute("UPDATE [K_管理情報] SET [クラウドID] = @p0, [前回アップロード日時_売上] = NULL, [前回アップロード日時_利用者職員] = NULL", cloudId)
        For Each table In {"M_登録情報_保険外サービス", "M_登録情報_保険外サービス_201910", "M_登録情報_居住サービス", "M_登録情報_居住サービス_201910",
                           "M_利用者_個人", "M_登録情報_職員", "M_利用者情報_被保険者証"}
            Execute($"DELETE FROM [{table}]")
        Next
        Insert("M_登録情報_保険外サービス", "課金コード", "K1", "課金名称", "旧おむつ代")
        Insert("M_登録情報_保険外サービス", "課金コード", "K2", "課金名称", "理美容代")
        Insert("M_登録情報_保険外サービス_201910", "課金コード", "K1", "課金名称", "おむつ代")
        Insert("M_登録情報_居住サービス_201910", "課金コード", "J1", "課金名称", "居住費")
        Insert("M_利用者_個人", "PK_利用者", "U1", "姓", "山田")
        Insert("M_利用者_個人", "PK_利用者", "U2", "姓", "佐藤", Stamp)
        Insert("M_登録情報_職員", "職員コード", "S1", "職員名称_姓", "鈴木")
        Insert("M_利用者情報_被保険者証", "FK_利用者", "U1", "被保険者番号", "0000000001")
    End Sub

    Public Sub Insert(table As String, keyColumn As String, key As String, nameColumn As String, name As String, Optional deleted As String = Nothing)
        Execute($"INSERT INTO [{table}] ([{keyColumn}], [{nameColumn}], [レコード更新情報], [レコード削除情報]) VALUES (@p0, @p1, @p2, @p3)",
                key, name, Stamp, If(deleted, CObj(DBNull.Value)))
    End Sub

    Public Sub Execute(sql As String, ParamArray values As Object())
        ExecuteIn(Db.Value, sql, values)
    End Sub

    Private Sub ExecuteIn(database As String, sql As String, ParamArray values As Object())
        Using connection As New SqlConnection(String.Format(ConnectionString, database)), command As New SqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub
End Module
