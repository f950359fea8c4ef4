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

    ''' <summary>Each batch of iDDL (its tables and the row a start needs, split at GO lines) run in the ini's database; False when one fails.</summary>
    Public Function CreateFirstCareTables(ByVal iDDL As String) As Boolean
        Dim ds As String = "", db As String = ""
        fc.get_DsDb(ds, db, False)
        Try
            Dim ado As New cAdo(True)
            ado.OpenAdo(ds, db)
            For Each batch As String In Regex.Split(iDDL, "^\s*GO\s*$", RegexOptions.Multiline)
                If batch.Trim <> "" Then ado.ExecCmd(batch)
            Next
            ado.Close()
            Return True
        Catch ex As Exception
            MsgBox("テーブルを作成できませんでした。" & vbCr & ex.Message)
            Return False
        End Try
    End Function
End Module
