' Runs one backup, restore, version-migration or data-clear job behind a small progress form. A
' factory method turns the caller's request into an enバックアップ_コマンド, and the constructor builds the
' form, wires its events and resets the shared error flag. When the form is shown, or when
' クライアントForm_実行_BG is called, クライアントForm_実行 performs the job, reports through the form's label and
' progress bar, and then closes the form. Results come back through the public flags Isバックアップ完了
' and Is強制終了実施 and the shared Isエラーあり_バックアップまたは復旧, while mIs強制終了 decides whether the closing
' handler lets the form close.
Imports FCLib

''' <summary>
''' バックアップと 復旧のためのクラス。
''' 先ずは 各コンストラクター(CreateForBackup, CreateForRestore, CreateForClear)を用いて、必要な前処理を行った
''' オブジェクトを作成する。
''' その後、このクラスの「クライアントForm_実行_BG」サブルーチンにおいて、バックアップや復旧の作業が実行される。
''' </summary>
Public Class cダイアログ_バックアップと復旧
    ''' <summary>
    ''' Passed to mBackup.DoExtRestore and read after a successful restore or migration to decide
    ''' whether to run the automatic version upgrade.
    ''' </summary>
    Private mIsNeedUpDate As Boolean
    ''' <summary>
    ''' Set just before every close the code itself makes, so クライアントForm_Closing lets that close
    ''' through; while it is False, a user close is either turned into a forced stop or cancelled.
    ''' </summary>
    Private mIs強制終了 As Boolean
    ''' <summary>
    ''' Shared by all instances, so each constructor clears it and the job run last decides its
    ''' value.
    ''' </summary>
    Public Shared Isエラーあり_バックアップまたは復旧 As Boolean

    Private m実行コマンド As enバックアップ_コマンド
    Private is初期化済み As Boolean
    Public Is強制終了実施 As Boolean
    Public Isバックアップ完了 As Boolean
    Public Is画面表示 As Boolean

    Private ReadOnly mDomainInvoker As IDomainInvoker

    ''' <summary>
    ''' Passed straight through to DoExtBackup; restore, migration and clear never read it.
    ''' </summary>
    Public Property ExcludeBinaryTable As Boolean

    ''' <summary>
    ''' The flag chooses between 強制バックアップ and plain バックアップ, and only the plain one gets the
    ''' forced-stop button.
    ''' </summary>
    Public Shared Function CreateForBackup(
        domainInvoker As IDomainInvoker,
        is復旧前の強制バックアップ処理 As Boolean) As cダイアログ_バックアップと復旧

        Return New cダイアログ_バックアップと復旧(
            If(is復旧前の強制バックアップ処理, enバックアップ_コマンド.強制バックアップ, enバックアップ_コマンド.バックアップ),
            domainInvoker)
    End Function

    Public Shared Function CreateForRestore(
        domainInvoker As IDomainInvoker,
        restoreMode As RestoreMode) As cダイアログ_バックアップと復旧

        Dim コマンド As enバックアップ_コマンド
        ' Each RestoreMode maps to the enバックアップ_コマンド member of the same name; an unmatched mode
        ' yields 未定義, which matches no branch in クライアントForm_実行 and so ends as a failed job.
        Select Case restoreMode
            Case restoreMode.通常復旧
                コマンド = enバックアップ_コマンド.復旧
            Case restoreMode.Ver移行_初回_スケジュール用
                コマンド = enバックアップ_コマンド.Ver移行_初回_スケジュール用
            Case restoreMode.Ver移行_再_スケジュール用
                コマンド = enバックアップ_コマンド.Ver移行_再_スケジュール用
            Case restoreMode.Ver移行_最終
                コマンド = enバックアップ_コマンド.Ver移行_最終

            Case restoreMode.Ver移行_一括
                コマンド = enバックアップ_コマンド.Ver移行_一括

            Case restoreMode.Ver移行_売掛入金のみ
                コマンド = enバックアップ_コマンド.Ver移行_売掛入金のみ

            Case restoreMode.Ver移行_カスタム
                コマンド = enバックアップ_コマンド.Ver移行_カスタム

            Case Else
                コマンド = enバックアップ_コマンド.未定義
        End Select

        Return New cダイアログ_バックアップと復旧(コマンド, domainInvoker)
    End Function

    Public Shared Function CreateForClear(domainInvoker As IDomainInvoker) As cダイアログ_バックアップと復旧
        Return New cダイアログ_バックアップと復旧(enバックアップ_コマンド.データクリア, domainInvoker)
    End Function

    ''' <summary>
    ''' Inverse of the mapping in CreateForRestore, used to hand DoExtRestore its mode; any command
    ''' outside the restore and migration members falls back to 通常復旧.
    ''' </summary>
    Private Shared Function GetRestoreMode(バックアップコマンド As enバックアップ_コマンド) As RestoreMode
        Select Case バックアップコマンド
            Case enバックアップ_コマンド.復旧
                Return RestoreMode.通常復旧
            Case enバックアップ_コマンド.Ver移行_初回_スケジュール用
                Return RestoreMode.Ver移行_初回_スケジュール用
            Case enバックアップ_コマンド.Ver移行_再_スケジュール用
                Return RestoreMode.Ver移行_再_スケジュール用
            Case enバックアップ_コマンド.Ver移行_最終
                Return RestoreMode.Ver移行_最終

            Case enバックアップ_コマンド.Ver移行_一括
                Return RestoreMode.Ver移行_一括

            Case enバックアップ_コマンド.Ver移行_売掛入金のみ
                Return RestoreMode.Ver移行_売掛入金のみ

            Case enバックアップ_コマンド.Ver移行_カスタム
                Return RestoreMode.Ver移行_カスタム

            Case Else '基本的ににないはずだが・・・
                Return RestoreMode.通常復旧
        End Select
    End Function


    Friend Sub New(i実行コマンド As enバックアップ_コマンド, domainInvoker As IDomainInvoker)
        is初期化済み = False
        Is強制終了実施 = False
        Is画面表示 = True
        ' Because the shared flag is cleared here, reading it only tells something once this
        ' instance's job has run.
        Isエラーあり_バックアップまたは復旧 = False
        m実行コマンド = i実行コマンド
        Me.mDomainInvoker = domainInvoker
        クライアントForm = New dダイアログ_バックアップと復旧    'Form生成. ダイアログなし起動。
        ' True only for the plain バックアップ command, so the forced-stop button stays hidden for
        ' 強制バックアップ, restore, migration and clear.
        Dim is強制バックアップ = i実行コマンド = enバックアップ_コマンド.バックアップ
        クライアントForm.Btn強制終了.Visible = is強制バックアップ
        クライアントForm.lbl強制終了.Visible =
                is強制バックアップ AndAlso
                My.Application.Info.AssemblyName.Equals("FCWebAccess", StringComparison.OrdinalIgnoreCase)

        AddHandler_Sub()
    End Sub
    Public Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.FormClosing, AddressOf クライアントForm_Closing
        AddHandler クライアントForm.Load, AddressOf クライアントForm_プログラム開始
        AddHandler クライアントForm.Shown, AddressOf クライアントForm_初期表示完了
        AddHandler クライアントForm.Btn強制終了.Click, AddressOf Btn強制終了_Click
    End Sub

    ''' <summary>
    ''' A close made by the code finds mIs強制終了 already True and passes; otherwise a visible
    ''' forced-stop button turns the user's close into a forced stop, and without that button the
    ''' close is refused with a message.
    ''' </summary>
    Private Sub クライアントForm_Closing(sender As Object, e As FormClosingEventArgs)
        If mIs強制終了 Then Exit Sub
        'x ユーザーによってくじられた時は、強制終了に切り替える。
        If クライアントForm.Btn強制終了.Visible Then
            Btn強制終了_Click(Nothing, Nothing)
        Else
            fc.aシステム関係._アウトプット("キャンセルできません", MsgBoxStyle.OkOnly, Nothing)
            e.Cancel = True 'キャンセル
        End If

    End Sub
    Private クライアントForm As dダイアログ_バックアップと復旧

    ''' <summary>
    ''' The job runs on the calling thread, so the form stays responsive only through the Refresh
    ''' calls and mBackup._DoEvents.
    ''' </summary>
    Private Sub クライアントForm_実行(sender As Object, e As EventArgs)

        mDomainInvoker.MakeSchemaList(False)

        With クライアントForm
            mIs強制終了 = False
            If m実行コマンド = enバックアップ_コマンド.データクリア Then
                'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
                'x 通常の クリア処理
                'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
                .Text = "データのクリア"
                Dim adoUpd = fc.AdoObj_Upd

                With adoUpd
                    Try
                        ' Saving the kept columns, truncating every table and writing them back
                        ' share one transaction, so a failure at any point rolls all of it back.
                        adoUpd.BeginTransaction()
                        'x 一旦。システム関係の値を保存する。
                        Dim is居宅版Free版 = mDomainInvoker.Is居宅版Free版
                        Dim lstヘッダ保持コラム = {
                                        "前回取込日時",
                                        "初期インストール日時",
                                        "認証期限日付",
                                        "事業所番号",
                                        "Ver7認証番号"}
                        Dim lstデータ保持コラム As New List(Of String)
                        adoUpd.GetRs_Update("K_管理情報", "")
                        ' If K_管理情報 has no row, nothing is saved, and the write-back below appends
                        ' a row without any kept column values.
                        If adoUpd.EOF = False Then
                            For Each ヘッター As String In lstヘッダ保持コラム
                                lstデータ保持コラム.Add(adoUpd.GetString(ヘッター)) 'ここに入れられるのは、文字列のみ
                            Next
                        End If
                        'x 全テーブルクリア
                        Dim lstテーブル = adoUpd.GetTableList
                        クライアントForm.pbar進行状況.Maximum = lstテーブル.Length
                        クライアントForm.pbar進行状況.Minimum = 0
                        ' The bar's maximum equals the table count, and every entry, including a
                        ' skipped empty name, advances it by one, so the bar ends full.
                        For Each テーブル As String In lstテーブル
                            If テーブル <> "" Then
                                adoUpd.ExeCmd_Truncate(UCase(テーブル))
                            End If
                            クライアントForm.lblMsg.Text = テーブル
                            クライアントForm.lblMsg.Refresh()
                            クライアントForm.pbar進行状況.Value += 1
                            クライアントForm.pbar進行状況.Refresh()
                        Next
                        'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
                        'x ヘッダ情報の復帰
                        'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
                        If is居宅版Free版 Then
                            ' Header values come back only for that edition and only if the
                            ' truncated table is empty; 登録番号 is reset to 0 and the last standard
                            ' backup time is set to today.
                            adoUpd.GetRs_Update("K_管理情報", "")

                            If adoUpd.EOF = True Then
                                adoUpd.Append()
                                For i = 0 To lstデータ保持コラム.Count - 1
                                    adoUpd.SetString(lstヘッダ保持コラム(i), lstデータ保持コラム(i))
                                Next
                                adoUpd.SetInt("登録番号", 0)
                                adoUpd.SetDate("前回標準バックアップ日時", fc.d日付関係.当日(False))
                                adoUpd.Update()
                            End If
                        End If
                        adoUpd.CommitTransaction()
                    Catch ex As Exception
                        fc.aシステム関係._アウトプット("テーブルクリア処理に失敗しました、処理を中止します。", MsgBoxStyle.OkOnly, Nothing)
                        If fc._IsDebug() Then Debugger.Break()

                        ' On failure the user is told, the transaction is undone and the shared
                        ' error flag is set; the form still closes below.
                        adoUpd.RollbackTransaction()
                        Isエラーあり_バックアップまたは復旧 = True

                    Finally
                    End Try
                End With
                ' Whether the clear succeeded or failed, the form is closed and the backup and
                ' restore part is skipped.
                mIs強制終了 = True
                .Close()
                Exit Sub
            End If
            'xxx バックアップ、復旧チェック xxxxxxxxxxxxxxxxxxxxxxxxxxxx
            Const msgサフィックス = ".TB_"
            Dim strパス = mBackup.mBackupRestoreFullPath
            ' Stays False unless a backup or restore call sets it, so a 未定義 command is treated as
            ' a failure below.
            Dim bResult As Boolean
            If m実行コマンド = enバックアップ_コマンド.バックアップ OrElse m実行コマンド = enバックアップ_コマンド.強制バックアップ Then
                'x バックアップ実行
                Isバックアップ完了 = False
                .Text = "バックアップ中です..."
                .lblMsg.Text = "バックアップ中です..."
                .lblMsg.Refresh()
                mBackup._DoEvents()
                '2018/05/20追加
                If mIs強制終了 Then Exit Sub
                If m実行コマンド = enバックアップ_コマンド.強制バックアップ Then
                    ' A forced backup writes to its own name instead of the configured path,
                    ' shaped as x\<和暦 timestamp>_強制バックアップ.TB_.
                    strパス = "x\" &
                        fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日(False)) &
                        "_強制バックアップ" &
                        msgサフィックス
                End If
                ' The form's label and bar are handed over for progress, and the comparison tells
                ' DoExtBackup whether this is the forced kind.
                bResult = mBackup.DoExtBackup(strパス, .lblMsg, .pbar進行状況,
                                           m実行コマンド = enバックアップ_コマンド.強制バックアップ,
                                           mIs強制終了, ExcludeBinaryTable)
                If bResult Then
                    Isバックアップ完了 = True
                End If
            End If

            If m実行コマンド = enバックアップ_コマンド.復旧 Then
                'x復旧処理
                .Text = "復旧中です..."
                .lblMsg.Text = "データの復旧中です..."
                .lblMsg.Refresh()
                mBackup._DoEvents()

                ' Plain restore and the migration commands below call the same DoExtRestore,
                ' differing only in the title text and the mode GetRestoreMode derives.
                bResult = mBackup.DoExtRestore(strパス, .lblMsg, .pbar進行状況,
                                       mDomainInvoker,
                                       GetRestoreMode(m実行コマンド),
                                       mIsNeedUpDate)
            ElseIf _
                m実行コマンド = enバックアップ_コマンド.Ver移行_初回_スケジュール用 OrElse
                m実行コマンド = enバックアップ_コマンド.Ver移行_再_スケジュール用 OrElse
                m実行コマンド = enバックアップ_コマンド.Ver移行_最終 OrElse
                m実行コマンド = enバックアップ_コマンド.Ver移行_一括 OrElse
                m実行コマンド = enバックアップ_コマンド.Ver移行_売掛入金のみ OrElse
                m実行コマンド = enバックアップ_コマンド.Ver移行_カスタム Then
                .Text = "移行中です..."
                .lblMsg.Text = "データの移行中です..."
                .lblMsg.Refresh()
                mBackup._DoEvents()
                bResult = mBackup.DoExtRestore(strパス, .lblMsg, .pbar進行状況,
                                       mDomainInvoker,
                                       GetRestoreMode(m実行コマンド),
                                       mIsNeedUpDate)
            End If

            ' Any failure sets the shared error flag and closes the form without reaching the
            ' version-upgrade step.
            If bResult = False Then
                Isエラーあり_バックアップまたは復旧 = True
                mIs強制終了 = True
                .Close()
                Exit Sub
            Else
                If bResult = False Then
                    .lblMsg.Text = ""
                Else
                    ' After a successful restore or migration that asked for an update, the
                    ' upgrade runs unless the invoker reports trial mode.
                    If mIsNeedUpDate Then 'x 強制バージョンアップのチェック
                        If mDomainInvoker.Is体験版モード Then
                        Else
                            If aシステム関係_DATA._アウトプット_出力形式 = aシステム関係_DATA._アウトプット_出力形式_enum.Notes Then
                                If MsgBox("自動バージョンアップを行います。") = MsgBoxResult.Ok Then
                                    ' When output goes to Notes, holding Shift while confirming
                                    ' the message closes the form and skips the upgrade.
                                    If My.Computer.Keyboard.ShiftKeyDown Then
                                        mIs強制終了 = True
                                        .Close()
                                        Exit Sub
                                    End If
                                End If
                            End If

                            ' If the FTP upgrade returns False, the program relaunches its own EXE
                            ' with the first command-line argument (or -0 when there is none), the
                            ' login user id after -u and a fixed switch, then ends this process.
                            If mDomainInvoker.FTP自動バージョンアップ実行() = False Then
                                Dim strコマンド = """" & fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名() & ".EXE") & """"
                                Dim str = ""
                                If fc.コマンドライン.Length < 1 Then
                                    str = "-0"
                                Else
                                    str = fc.コマンドライン(0)
                                End If
                                strコマンド &= " " & str & " -u" & PropRes.LoginUserId & " -fc4649"
                                fc.aシステム関係.プログラムの起動(strコマンド, False, AppWinStyle.NormalFocus)
                                fc.aシステム関係.強制終了()
                            End If
                        End If
                    End If
                    ' Reached on success whether or not an upgrade was needed.
                    mIs強制終了 = True
                    .Close()
                    Exit Sub
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Sets the title to データの復旧 for every command that is not a backup, until クライアントForm_実行
    ''' overwrites it, and gives the bar an empty 0..0 range until the job sets its own maximum.
    ''' </summary>
    Private Sub クライアントForm_プログラム開始(sender As Object, e As EventArgs)
        With クライアントForm
            If m実行コマンド = enバックアップ_コマンド.バックアップ OrElse m実行コマンド = enバックアップ_コマンド.強制バックアップ Then
                .Text = "バックアップ"
            Else
                .Text = "データの復旧"
            End If
            .lblMsg.Text = "お待ちください..."
            With .pbar進行状況
                .Minimum = 0
                .Value = 0
                .Maximum = .Minimum
            End With
        End With
    End Sub

    ''' <summary>
    ''' The job starts only once the form has first been shown; Is画面表示, set True in the constructor,
    ''' decides whether the form stays visible while it runs.
    ''' </summary>
    Private Sub クライアントForm_初期表示完了(sender As Object, e As EventArgs)
        クライアントForm.Opacity = 100
        クライアントForm.Visible = Is画面表示

        With クライアントForm
            .Enabled = True
            .Refresh()
        End With
        クライアントForm_実行(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Marks the job as stopped, incomplete and failed for callers; mIs強制終了 is set before Close so
    ''' the closing handler lets it pass.
    ''' </summary>
    Private Sub Btn強制終了_Click(sender As Object, e As EventArgs)
        With クライアントForm
            .lblMsg.Text = "強制終了中..."
            mIs強制終了 = True
            Is強制終了実施 = True
            Isバックアップ完了 = False
            Isエラーあり_バックアップまたは復旧 = True
            .Close()
        End With
    End Sub
    ''' <summary>
    ''' Public entry that runs the same job directly, without waiting for the Shown event.
    ''' </summary>
    Public Sub クライアントForm_実行_BG()
        クライアントForm_実行(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Friend scope keeps these commands inside the assembly, so outside callers choose one through
    ''' the factory methods.
    ''' </summary>
    Friend Enum enバックアップ_コマンド
        未定義
        復旧
        バックアップ
        強制バックアップ
        データクリア
        Ver移行_初回_スケジュール用
        Ver移行_再_スケジュール用
        Ver移行_最終
        Ver移行_一括
        Ver移行_売掛入金のみ
        Ver移行_カスタム
    End Enum

End Class
