' Exposes this program's maintenance, cache, authentication, schema and update operations to
' FcBackupKit through its IDomainInvoker interface. Most members forward their arguments unchanged
' to module-level objects (mMaintenance, mCashManager, m認証, mFirstCare_共通情報, mSchema, fc_) and
' return their results, so state lives in those objects rather than here. A few members return
' fixed values. The update member is the one place with its own logic: it shows a dialog and runs
' post-download processing on confirmation.
Imports FCLib

Public Class BackupDomainInvoker
    Implements FcBackupKit.IDomainInvoker
    Public Sub s_set地域区分_V5() Implements FcBackupKit.IDomainInvoker.s_set地域区分_V5
        ' Regional classification work is done entirely by mMaintenance; restoring through
        ' GetTableRestoreBehaviors depends on this _V5 step, per the note there.
        Call mMaintenance.set地域区分_V5()
    End Sub

    Public Sub s_Set施設区分_v5() Implements FcBackupKit.IDomainInvoker.s_Set施設区分_v5
    End Sub

    Public Sub s_switchDB項目_v4tov5() Implements FcBackupKit.IDomainInvoker.s_switchDB項目_v4tov5

    End Sub

    Public Function ReCreateTable(iTableName As String) As Boolean Implements FcBackupKit.IDomainInvoker.ReCreateTable
        Return mMaintenance.ReCreateTable(iTableName)
    End Function

    ''' <summary>
    ''' The optional label and progress bar pass through as given, so they stay Nothing when the
    ''' caller omits them.
    ''' </summary>
    Public Sub DoMaintenance(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As ProgressBar = Nothing) Implements FcBackupKit.IDomainInvoker.DoMaintenance
        mMaintenance.DoMaintenance(lblMsg, pbar)
    End Sub

    Public Sub Patch_平成26年度4月報酬改定_請求再計算(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As ProgressBar = Nothing) Implements FcBackupKit.IDomainInvoker.Patch_平成26年度4月報酬改定_請求再計算
        mMaintenance.Patch_平成26年度4月報酬改定_請求再計算(lblMsg, pbar)
    End Sub

    Public Function CreateTransportTable(ByVal newTBL As String, ByVal oldTBL As String) As Boolean Implements FcBackupKit.IDomainInvoker.CreateTransportTable
        Return Nothing
    End Function

    Public Function GetTableRestoreBehaviors(tableNames As String(), restoreMode As FcBackupKit.RestoreMode) As System.Collections.Generic.Dictionary(Of String, FcBackupKit.TableRestoreBehavior) Implements FcBackupKit.IDomainInvoker.GetTableRestoreBehaviors
        ' バックアップから復元する時に必要。
        ' 復元前に地域区分が正しい状態にするために_V5必須。

        Return mMaintenance.GetTableRestoreBehaviors(tableNames, restoreMode)
    End Function

    Public Sub ReloadCashData(Optional isRefresh As Boolean = False) Implements FcBackupKit.IDomainInvoker.ReloadCashData
        mCashManager.ReloadCashData(isRefresh)
    End Sub

    Public Function Check認証番号の妥当性(jigyosyoNo As String, ninsyoNoStr As String) As Boolean Implements FcBackupKit.IDomainInvoker.Check認証番号の妥当性
        ' The third argument is fixed at False for every call made through this interface.
        Return m認証.Check認証番号の妥当性(jigyosyoNo, ninsyoNoStr, False)
    End Function

    Public Sub Clear共通情報() Implements FcBackupKit.IDomainInvoker.Clear共通情報
        mFirstCare_共通情報.Clear()
    End Sub

    Public Function FTP自動バージョンアップ実行() As Boolean Implements FcBackupKit.IDomainInvoker.FTP自動バージョンアップ実行
        ' Using disposes the dialog on every path; only an OK result runs the post-download step
        ' and returns True, while Cancel or closing the dialog falls through to False.
        Using d As New dFTP自動バージョンアップ実行
            If DialogResult.OK = d.ShowDialog() Then
                RunTOP画面.Do最新のEXEダウンロード後の処理()
                Return True
            End If
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Holds no value of its own: reads and writes go straight to mMaintenance, so a value set here
    ''' is the one mMaintenance sees.
    ''' </summary>
    Public Property Is強制DBカラム更新チェック As Boolean Implements FcBackupKit.IDomainInvoker.Is強制DBカラム更新チェック
        Set(value As Boolean)
            mMaintenance.Is強制DBカラム更新チェック = value
        End Set
        Get
            Return mMaintenance.Is強制DBカラム更新チェック
        End Get
    End Property

    Public ReadOnly Property mV4地域区分 As Dictionary(Of String, String) Implements FcBackupKit.IDomainInvoker.mV4地域区分
        Get
            Return mMaintenance.mV4地域区分
        End Get
    End Property

    Public ReadOnly Property Is居宅版Free版 As Boolean Implements FcBackupKit.IDomainInvoker.Is居宅版Free版
        Get
            ' Fixed at False whatever the installed edition.
            Return False
        End Get
    End Property

    Public ReadOnly Property チェックデジット桁_契約 As Integer Implements FcBackupKit.IDomainInvoker.チェックデジット桁_契約
        Get
            Return 4 '施設版は後付けの事業所の無い制度を見分ける為に基準を4に変更
        End Get
    End Property

    Public Function MakeSchemaList(Optional isDataRecovery As Boolean = False) As Boolean Implements FcBackupKit.IDomainInvoker.MakeSchemaList
        ' The schema list is always built from the embedded CreateTable_SQL_V6_施設版 resource; only
        ' the recovery flag varies.
        Return mSchema.MakeSchemaList(My.Resources.CreateTable_SQL_V6_施設版, isDataRecovery)
    End Function

    Public ReadOnly Property Is体験版モード As Boolean Implements FcBackupKit.IDomainInvoker.Is体験版モード
        Get
            ' Read from fc_ on each access, so a change there shows up on the next read.
            Return fc_.Is体験版モード
        End Get
    End Property
End Class
