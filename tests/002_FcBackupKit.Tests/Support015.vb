''' <summary>
''' The pieces of 015 that its BackupDomainInvoker (linked from 015) calls, standing in for 015 here: the
''' edition's maintenance, caches and licence hooks do nothing here, the schema is 015's DDL.
''' GetTableRestoreBehaviors keeps the tables named in Keep.
''' </summary>
Module mMaintenance
    Public Keep As New List(Of String)
    Public Is強制DBカラム更新チェック As Boolean
    Public mV4地域区分 As New Dictionary(Of String, String)
    Sub set地域区分_V5() : End Sub
    Function ReCreateTable(iTableName As String) As Boolean
        Return True
    End Function
    Sub DoMaintenance(lblMsg As Label, pbar As ProgressBar) : End Sub
    Sub Patch_平成26年度4月報酬改定_請求再計算(lblMsg As Label, pbar As ProgressBar) : End Sub
    Function GetTableRestoreBehaviors(tableNames As String(), restoreMode As RestoreMode) As Dictionary(Of String, TableRestoreBehavior)
        Return Keep.ToDictionary(Function(t) t, Function(t) TableRestoreBehavior.Skip)
    End Function
End Module
Module mCashManager
    Sub ReloadCashData(isRefresh As Boolean) : End Sub
End Module
Module m認証
    Function Check認証番号の妥当性(jigyosyoNo As String, ninsyoNoStr As String, b As Boolean) As Boolean
        Return False
    End Function
End Module
Module mFirstCare_共通情報
    Sub Clear() : End Sub
End Module
Module RunTOP画面
    Sub Do最新のEXEダウンロード後の処理() : End Sub
End Module
Module fc_
    Public Is体験版モード As Boolean
End Module
Module mSchema
    Function MakeSchemaList(iSql As String, isDataRecovery As Boolean) As Boolean
        Return True
    End Function
End Module
Class dFTP自動バージョンアップ実行
    Inherits Form
End Class
Namespace My.Resources
    Module Resources
        ReadOnly Property CreateTable_SQL_V6_施設版 As String = SqlStandIn.DDL()
    End Module
End Namespace
