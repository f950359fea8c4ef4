Imports System.Text.RegularExpressions
Imports FCLib

''' <summary>
''' Keeps the database's tables as the program's DDL (My.Resources.CreateTable_SQL_V6_施設版) defines them:
''' after a new version (or when forced) each missing table is created and each missing column added.
''' </summary>
Module mMaintenance
    Public Is強制DBカラム更新チェック As Boolean
    Public mV4地域区分 As New Dictionary(Of String, String)

    Private Function DDLのテーブル() As Dictionary(Of String, String)
        Dim ret As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(My.Resources.CreateTable_SQL_V6_施設版, "CREATE TABLE \[dbo\]\.\[([^\]]+)\] \([\s\S]*?\n\)")
            ret(m.Groups(1).Value) = m.Value
        Next
        Return ret
    End Function

    Public Sub DoMaintenance(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim version As String = fc.aシステム関係.バージョン番号()
        Dim 管理 = New SelectUpdate("K_管理情報", "").FirstOrDefault
        If Not Is強制DBカラム更新チェック AndAlso 管理 IsNot Nothing AndAlso 管理.GetString("施設系_最新バージョン番号") = version Then Exit Sub
        Dim ddl = DDLのテーブル()
        mSchema.MakeSchemaList(My.Resources.CreateTable_SQL_V6_施設版)
        Dim ado As cAdo = fc.AdoObj_Upd
        Dim tables = ado.GetTableList()
        If pbar IsNot Nothing Then pbar.Value = 0 : pbar.Maximum = ddl.Count
        For Each t In ddl
            If lblMsg IsNot Nothing Then lblMsg.Text = t.Key : lblMsg.Refresh()
            If pbar IsNot Nothing Then pbar.Value += 1
            If Not tables.Contains(t.Key, StringComparer.OrdinalIgnoreCase) Then
                ado.ExecCmd(t.Value)
                Continue For
            End If
            Dim cols = ado.GetColumnList(t.Key)
            For Each c As String In mSchema.SchemaList(t.Key)
                If cols.Contains(c, StringComparer.OrdinalIgnoreCase) Then Continue For
                Dim def = Regex.Match(t.Value, "^\s*\[" & Regex.Escape(c) & "\] [^\r\n]*?(?=,?\r?$)", RegexOptions.Multiline).Value.Trim
                ado.ExecCmd("ALTER TABLE [" & t.Key & "] ADD " & def.Replace(" PRIMARY KEY", ""))
            Next
        Next
        If 管理 IsNot Nothing Then
            管理.SetString("施設系_最新バージョン番号", version)
            管理.Update()
        End If
    End Sub

    ''' <summary>
    ''' The table dropped and created empty as the DDL defines it; False when the DDL has no such table.
    ''' </summary>
    Public Function ReCreateTable(ByVal iTableName As String) As Boolean
        Dim ddl = DDLのテーブル()
        If Not ddl.ContainsKey(iTableName) Then Return False
        Dim ado As cAdo = fc.AdoObj_Upd
        If ado.GetTableList().Contains(iTableName, StringComparer.OrdinalIgnoreCase) Then ado.ExecCmd("DROP TABLE [" & iTableName & "]")
        ado.ExecCmd(ddl(iTableName))
        Return True
    End Function

    ''' <summary>
    ''' Every table of the backup is restored; the move of only the 売掛入金 data restores only its tables.
    ''' </summary>
    Public Function GetTableRestoreBehaviors(ByVal tableNames As String(), ByVal restoreMode As FcBackupKit.RestoreMode) As Dictionary(Of String, FcBackupKit.TableRestoreBehavior)
        Dim ret As New Dictionary(Of String, FcBackupKit.TableRestoreBehavior)
        For Each t As String In tableNames
            Dim is対象 = restoreMode <> FcBackupKit.RestoreMode.Ver移行_売掛入金のみ OrElse t.Contains("売掛") OrElse t.Contains("入金")
            ret(t) = If(is対象, FcBackupKit.TableRestoreBehavior.Restore, FcBackupKit.TableRestoreBehavior.Skip)
        Next
        Return ret
    End Function

    ''' <summary>
    ''' The move of V4 region codes to V5 and the recalculation after the April 2014 fee revision: a database made
    ''' from the V6 DDL holds neither, so both have nothing to change.
    ''' </summary>
    Public Sub set地域区分_V5()
    End Sub

    Public Sub Patch_平成26年度4月報酬改定_請求再計算(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
    End Sub
End Module
