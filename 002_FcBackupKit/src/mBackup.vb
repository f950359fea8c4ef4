Imports System.Data.SqlClient

''' <summary>
''' Backup of the database's tables to a file (c転送ファイル) and restore from it, table by table, in the
''' program's database (fc's ini settings, or the 復旧用_* values when the program was started for a
''' restore).
''' </summary>
Public Module mBackup
    ''' <summary>
    ''' The backup file chosen by the user.
    ''' </summary>
    Public mBackupRestoreFullPath As String = ""

    ''' <summary>
    ''' Given when the program is started for a restore: a database named here is the one restored.
    ''' </summary>
    Public 復旧用_BackupPassword As String = ""
    Public 復旧用_ServerName As String = ""
    Public 復旧用_InstanceName As String = ""
    Public 復旧用_DatabaseName As String = ""
    Public 復旧用_MSEEインストールフォルダ As String = ""

    ''' <summary>
    ''' Set by a bulk version migration that succeeded in this run.
    ''' </summary>
    Public IsVer移行_一括済み As Boolean

    Public Sub _DoEvents()
        Application.DoEvents()
    End Sub

    Private Function openDb() As SqlConnection
        Dim aDs As String = "", aDb As String = ""
        fc.get_DsDb(aDs, aDb)
        If 復旧用_DatabaseName <> "" Then aDs = 復旧用_ServerName & "\" & 復旧用_InstanceName : aDb = 復旧用_DatabaseName
        openDb = New SqlConnection(cAdo.makeConnectionString(aDs, aDb))
        openDb.Open()
    End Function

    ''' <summary>
    ''' Writes every table (with isExcludeBinaryTable those without a binary column) to iPath, making
    ''' its folder. Returns False when is強制終了 turns True meanwhile (the user cancelled) or on an
    ''' error, which is shown.
    ''' </summary>
    Public Function DoExtBackup(ByVal iPath As String, ByVal lblMsg As Label, ByVal pbar As ProgressBar, ByVal is強制バックアップ As Boolean,
                                ByRef is強制終了 As Boolean, ByVal isExcludeBinaryTable As Boolean) As Boolean
        Try
            Dim ds As New DataSet
            Dim lstテーブル = fc.AdoObj_Seq.GetTableList
            pbar.Value = 0 : pbar.Maximum = lstテーブル.Length
            Using con = openDb()
                For Each テーブル In lstテーブル
                    lblMsg.Text = テーブル : lblMsg.Refresh()
                    _DoEvents()
                    If is強制終了 Then Return False
                    Dim tbl As New DataTable(テーブル)
                    Using cmd As New SqlCommand("Select * From [" & テーブル & "]", con), dr = cmd.ExecuteReader
                        tbl.Load(dr)
                    End Using
                    If Not (isExcludeBinaryTable AndAlso tbl.Columns.Cast(Of DataColumn).Any(Function(c) c.DataType Is GetType(Byte()))) Then ds.Tables.Add(tbl)
                    pbar.Value += 1 : pbar.Refresh()
                Next
            End Using
            If 0 < InStrRev(iPath, "\") Then IO.Directory.CreateDirectory(Left(iPath, InStrRev(iPath, "\") - 1))
            c転送ファイル.Write(iPath, ds)
            Return True
        Catch ex As Exception
            fc.aシステム関係._アウトプット("バックアップに失敗しました。" & vbCr & ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Replaces the rows of the file's tables with the file's, in one transaction, except the tables
    ''' the edition keeps in restoreMode; then the edition brings the data up to date and reloads.
    ''' isNeedUpDate tells whether a newer program wrote the file. A file that can't be read or rows
    ''' that can't be written end with the error shown and the database unchanged.
    ''' </summary>
    Public Function DoExtRestore(ByVal iPath As String, ByVal lblMsg As Label, ByVal pbar As ProgressBar, ByVal domainInvoker As IDomainInvoker,
                                 ByVal restoreMode As RestoreMode, ByRef isNeedUpDate As Boolean) As Boolean
        Try
            Dim ds = c転送ファイル.Read(iPath)
            Dim behaviors = domainInvoker.GetTableRestoreBehaviors(ds.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToArray, restoreMode)
            isNeedUpDate = My.Application.Info.Version < New Version(CStr(ds.ExtendedProperties("Version")))
            pbar.Value = 0 : pbar.Maximum = ds.Tables.Count
            Using con = openDb(), tran = con.BeginTransaction
                For Each tbl As DataTable In ds.Tables
                    Dim behavior As TableRestoreBehavior
                    behaviors.TryGetValue(tbl.TableName, behavior)
                    lblMsg.Text = tbl.TableName : lblMsg.Refresh()
                    pbar.Value += 1 : pbar.Refresh()
                    If behavior = TableRestoreBehavior.Skip Then Continue For
                    ' An IDENTITY column gets the file's values too.
                    Dim t = "[" & tbl.TableName & "]"
                    Dim cols = tbl.Columns.Cast(Of DataColumn)
                    Dim isIdentity = cols.Any(Function(c) c.AutoIncrement)
                    exeCmd(con, tran, "Truncate Table " & t & If(isIdentity, " Set Identity_Insert " & t & " On", ""))
                    Dim sql = "Insert Into " & t & " (" & String.Join(",", cols.Select(Function(c) "[" & c.ColumnName & "]")) & ") Values (" & String.Join(",", cols.Select(Function(c) "@p" & c.Ordinal)) & ")"
                    For Each row As DataRow In tbl.Rows
                        exeCmd(con, tran, sql, row)
                    Next
                    If isIdentity Then exeCmd(con, tran, "Set Identity_Insert " & t & " Off")
                Next
                tran.Commit()
            End Using
        Catch ex As Exception
            fc.aシステム関係._アウトプット("データの復旧に失敗しました。" & vbCr & ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
        domainInvoker.DoMaintenance(lblMsg, pbar)
        domainInvoker.ReloadCashData(True)
        domainInvoker.Clear共通情報()
        If restoreMode = RestoreMode.Ver移行_一括 Then IsVer移行_一括済み = True
        Return True
    End Function

    ''' <summary>
    ''' With row, its values are the parameters @p0, @p1… in the order of its columns.
    ''' </summary>
    Private Sub exeCmd(ByVal con As SqlConnection, ByVal tran As SqlTransaction, ByVal sql As String, Optional ByVal row As DataRow = Nothing)
        Using cmd As New SqlCommand(sql, con, tran)
            If row IsNot Nothing Then
                For Each c As DataColumn In row.Table.Columns
                    cmd.Parameters.AddWithValue("@p" & c.Ordinal, row(c))
                Next
            End If
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
