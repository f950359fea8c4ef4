' Tests the backup dialog's backup, restore and clear jobs against one database that SqlStandIn
' builds from the DDL. Each job goes through Run, which shows the dialog modally and answers its
' message boxes. The constructor reseeds three tables and resets the shared settings before every
' test, since xUnit makes a new instance per test while the database and mMaintenance.Keep are
' shared. Dump turns those three tables into sorted text, so two Dumps compare equal exactly when
' the rows match.
Imports System.IO
Imports Xunit

''' <summary>
''' The kit's jobs as 015 runs them: its BackupDomainInvoker, the dialog shown modally, one database
''' on the SQL Server stand-in made from 015's DDL and start row.
''' </summary>
Public Class BackupKitTests
    ''' <summary>
    ''' Shared, so every test of the class works on the same database; only the constructor's
    ''' reseeding makes the tests start alike.
    ''' </summary>
    Private Shared ReadOnly Db As String = SqlStandIn.NewDatabase("FCBK", SqlStandIn.DDL())
    ''' <summary>
    ''' A new random folder per test instance; it holds the backup file and, for the forced backup,
    ''' is the current directory.
    ''' </summary>
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly Messages As New List(Of String)

    Public Sub New()
        ' These connection settings are process-wide, so they are set again before each test.
        PropRes.SQL_ServerName = "127.0.0.1" : PropRes.SQL_Instance = "SQLEXPRESS" : PropRes.SQL_DbName = Db
        ' Emptied because Restore_LeavesTheTablesTheEditionKeeps adds to this shared list, which
        ' GetTableRestoreBehaviors turns into skipped tables.
        mMaintenance.Keep.Clear()
        ' One batch. K_管理情報 gets the INSERT line cut from the DDL text (the regex takes from
        ' INSERT to the end of that line). M_文例設定 gets two rows, one with a NULL name.
        ' t_lantatec_corporations ends with only row 2, because row 1 is deleted again.
        SqlStandIn.exec(Db, "Delete From [K_管理情報] Delete From [M_文例設定] Delete From [t_lantatec_corporations] " &
            Text.RegularExpressions.Regex.Match(SqlStandIn.DDL(), "INSERT INTO \[dbo\]\.\[K_管理情報\].*").Value &
            " Insert Into [M_文例設定] ([テーブル名]) Values (N'文例A'), (NULL)" &
            " Insert Into [t_lantatec_corporations] ([id], [created_at], [corporation_name]) Values (1, NULL, N'法人1'), (2, '2024-04-01 09:30', N'法人2')" &
            " Delete From [t_lantatec_corporations] Where [id] = 1")
    End Sub

    ''' <summary>
    ''' The rows of the tables the tests fill, sorted.
    ''' </summary>
    Private Function Dump() As String
        Dim ret = ""
        For Each t In {"K_管理情報", "M_文例設定", "t_lantatec_corporations"}
            Dim tbl As New DataTable
            ' Opens its own connection to the fixed server and instance rather than going through
            ' the tool's settings.
            Using da As New SqlClient.SqlDataAdapter("Select * From [" & t & "]", cAdo.makeConnectionString("127.0.0.1\SQLEXPRESS", Db, False))
                da.Fill(tbl)
            End Using
            ' Each row's values are joined with '|' and the rows are sorted and joined with ';',
            ' one line per table, so the server's row order does not matter.
            ret &= t & ":" & String.Join(";", tbl.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).OrderBy(Function(s) s)) & vbLf
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Shows the dialog as 015 does; each message box it shows (Mono's MessageBoxForm) is closed and
    ''' its text kept.
    ''' </summary>
    Private Function Run(frm As cダイアログ_バックアップと復旧) As cダイアログ_バックアップと復旧
        ' A Windows Forms timer ticks on this thread's message loop, which ShowDialog keeps
        ' running, so boxes opened while the dialog is modal are still seen.
        Using tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToList
                                        Messages.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                        ' Closing the box lets the dialog go on with its job.
                                        f.Close()
                                    Next
                                End Sub
            tm.Start()
            ' Returns once the dialog closes itself; the Using block then disposes the timer.
            frm.Getフォーム_クライアント().ShowDialog()
        End Using
        ' Returned so callers can read its state, such as Isバックアップ完了.
        Return frm
    End Function

    <Fact>
    Public Sub Backup_ThenRestore_BringsTheRowsBack()
        ' Taken before the backup so the restore is compared with the freshly seeded rows.
        Dim before = Dump()
        mBackup.mBackupRestoreFullPath = Path.Combine(Dir, "b.TB_")
        Assert.True(Run(cダイアログ_バックアップと復旧.CreateForBackup(New BackupDomainInvoker(), False)).Isバックアップ完了)
        ' Undoing this needs all three kinds of repair: a deleted row, a changed value and an
        ' added row.
        SqlStandIn.exec(Db, "Delete From [t_lantatec_corporations] Update [M_文例設定] Set [テーブル名] = N'変更' Insert Into [M_文例設定] ([テーブル名]) Values (N'追加')")

        Run(cダイアログ_バックアップと復旧.CreateForRestore(New BackupDomainInvoker(), RestoreMode.頻度_履歴_売掛消し込み更新_PC突合_違算金_利用料区分_単位数_交換単位))
        Assert.False(cダイアログ_バックアップと復旧.Isエラーあり_バックアップまたは復旧)
        ' Equal text means the deleted row came back and the changed and added rows were reverted.
        Assert.Equal(before, Dump())
    End Sub

    <Fact>
    Public Sub Restore_LeavesTheTablesTheEditionKeeps()
        mBackup.mBackupRestoreFullPath = Path.Combine(Dir, "b.TB_")
        Run(cダイアログ_バックアップと復旧.CreateForBackup(New BackupDomainInvoker(), False))
        SqlStandIn.exec(Db, "Delete From [M_文例設定] Delete From [t_lantatec_corporations]")
        ' Both tables are empty now; listing M_文例設定 in Keep marks it Skip, so after the restore it
        ' must stay at 0 rows while t_lantatec_corporations gets its one row back.
        mMaintenance.Keep.Add("M_文例設定")

        Run(cダイアログ_バックアップと復旧.CreateForRestore(New BackupDomainInvoker(), RestoreMode.通常))
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("M_文例設定", "", "", True))
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("t_lantatec_corporations", "", "", True))
    End Sub

    <Fact>
    Public Sub ForcedBackup_WritesATimestampedFileInFolderX()
        ' The forced backup is written into a folder x under the current directory, so that
        ' directory is set to this test's folder.
        Environment.CurrentDirectory = Dir
        Run(cダイアログ_バックアップと復旧.CreateForBackup(New BackupDomainInvoker(), True))
        ' Single fails unless exactly one file matches the 令和…_強制バックアップ.TB_ pattern.
        Dim f = Directory.GetFiles(Path.Combine(Dir, "x"), "令和*_強制バックアップ.TB_").Single
        ' Both seeded rows, the NULL-named one included, must be in the file.
        Assert.Equal(2, c転送ファイル.Read(f).Tables("M_文例設定").Rows.Count)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Restore_FromAMissingOrDamagedFile_ReportsTheErrorAndChangesNothing(isDamaged As Boolean)
        Dim before = Dump()
        mBackup.mBackupRestoreFullPath = Path.Combine(Dir, "b.TB_")
        ' With False the path holds no file; with True it holds text that is not a backup.
        If isDamaged Then File.WriteAllText(mBackup.mBackupRestoreFullPath, "not a backup")

        Run(cダイアログ_バックアップと復旧.CreateForRestore(New BackupDomainInvoker(), RestoreMode.通常))
        Assert.True(cダイアログ_バックアップと復旧.Isエラーあり_バックアップまたは復旧)
        ' Exactly one message box must show, and it must be the restore-failure message.
        Assert.StartsWith("データの復旧に失敗しました。", Assert.Single(Messages))
        Assert.Equal(before, Dump())
    End Sub

    <Fact>
    Public Sub Clear_EmptiesEveryTable()
        Run(cダイアログ_バックアップと復旧.CreateForClear(New BackupDomainInvoker()))
        Assert.False(cダイアログ_バックアップと復旧.Isエラーあり_バックアップまたは復旧)
        ' Every table in the list counts, not only the three seeded ones.
        Assert.All(fc.AdoObj_Seq.GetTableList, Sub(t) Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount(t, "", "", True)))
    End Sub

    ''' <summary>
    ''' An edition whose Is居宅版Free版 is True (the facility edition's never is).
    ''' </summary>
    Private Class Free版Invoker
        Inherits BackupDomainInvoker
        Implements IDomainInvoker
        ''' <summary>
        ''' Re-implements the interface property, so calls through IDomainInvoker get True while the
        ''' rest of BackupDomainInvoker is reused.
        ''' </summary>
        Public ReadOnly Property Is居宅版Free版_ As Boolean Implements IDomainInvoker.Is居宅版Free版
            Get
                Return True
            End Get
        End Property
    End Class

    <Fact>
    Public Sub Clear_InTheFreeEdition_KeepsTheFiveManagementColumns()
        ' Gives each management column a known value, so the check can tell which ones survive the
        ' clear.
        SqlStandIn.exec(Db, "Update [K_管理情報] Set [前回取込日時] = N'a', [初期インストール日時] = N'b', [認証期限日付] = N'c', [事業所番号] = N'1234567890', [Ver7認証番号] = N'e', [認証番号] = N'x'")
        Run(cダイアログ_バックアップと復旧.CreateForClear(New Free版Invoker()))
        Dim ado = fc.AdoObj_Seq
        ado.GetRs("Select * From [K_管理情報]")
        ' The five columns keep their values, 認証番号 reads back as an empty string and 登録番号 as 0.
        Assert.Equal({"a", "b", "c", "1234567890", "e", "", "0"}, {"前回取込日時", "初期インストール日時", "認証期限日付", "事業所番号", "Ver7認証番号", "認証番号", "登録番号"}.Select(AddressOf ado.GetString))
    End Sub
End Class
