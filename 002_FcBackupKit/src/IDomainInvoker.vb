''' <summary>
''' The hooks of the edition that uses the backup kit (the data of its own modules), called by the
''' dialog and by mBackup during a backup, restore, migration or clear.
''' </summary>
Public Interface IDomainInvoker
    Sub s_set地域区分_V5()
    Sub s_Set施設区分_v5()
    Sub s_switchDB項目_v4tov5()
    Function ReCreateTable(iTableName As String) As Boolean
    Sub DoMaintenance(Optional lblMsg As Label = Nothing, Optional pbar As ProgressBar = Nothing)
    Sub Patch_平成26年度4月報酬改定_請求再計算(Optional lblMsg As Label = Nothing, Optional pbar As ProgressBar = Nothing)
    Function CreateTransportTable(ByVal newTBL As String, ByVal oldTBL As String) As Boolean
    ''' <summary>
    ''' For each table of the backup file, what the restore in restoreMode does with it; a table not
    ''' in the answer is restored.
    ''' </summary>
    Function GetTableRestoreBehaviors(tableNames As String(), restoreMode As RestoreMode) As Dictionary(Of String, TableRestoreBehavior)
    Sub ReloadCashData(Optional isRefresh As Boolean = False)
    Function Check認証番号の妥当性(jigyosyoNo As String, ninsyoNoStr As String) As Boolean
    Sub Clear共通情報()
    Function FTP自動バージョンアップ実行() As Boolean
    Property Is強制DBカラム更新チェック As Boolean
    ReadOnly Property mV4地域区分 As Dictionary(Of String, String)
    ReadOnly Property Is居宅版Free版 As Boolean
    ReadOnly Property チェックデジット桁_契約 As Integer
    Function MakeSchemaList(Optional isDataRecovery As Boolean = False) As Boolean
    ReadOnly Property Is体験版モード As Boolean
End Interface
