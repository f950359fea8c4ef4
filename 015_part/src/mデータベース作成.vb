Imports System.Text.RegularExpressions
Imports FCLib

''' <summary>
''' A new database on the SQL Server of the ini ([MSEE]) and the program's tables in it, from the login screen.
''' </summary>
Module mデータベース作成
    ''' <summary>CREATE DATABASE on the server's master; False (with a message when isメッセージ表示) when it fails.</summary>
    Public Function MSEE_CreateDataBase(ByVal iDB名 As String, ByVal isメッセージ表示 As Boolean) As Boolean
        Dim ds As String = "", db As String = ""
        fc.get_DsDb(ds, db, False)
        Try
            Dim ado As New cAdo(True)
            ado.OpenAdo(ds, "master")
            ado.ExecCmd("CREATE DATABASE [" & iDB名.Replace("]", "]]") & "]")
            ado.Close()
            Return True
        Catch ex As Exception
            If isメッセージ表示 Then MsgBox("データベース(" & iDB名 & ")を作成できませんでした。" & vbCr & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>Each CREATE TABLE of iDDL run in the ini's database; False when one fails.</summary>
    Public Function CreateFirstCareTables(ByVal iDDL As String) As Boolean
        Dim ds As String = "", db As String = ""
        fc.get_DsDb(ds, db, False)
        Try
            Dim ado As New cAdo(True)
            ado.OpenAdo(ds, db)
            For Each m As Match In Regex.Matches(iDDL, "CREATE TABLE \[dbo\]\.\[([^\]]+)\] \([\s\S]*?\n\)")
                ado.ExecCmd(m.Value)
            Next
            ado.Close()
            Return True
        Catch ex As Exception
            MsgBox("テーブルを作成できませんでした。" & vbCr & ex.Message)
            Return False
        End Try
    End Function
End Module
