' Holds the start-up and edition logic for the program as a module of shared state and helpers.
' _Init reads the command line, writes a shortcut file, repairs or creates the settings INI,
' checks the system date and calendar, and then fixes the edition with s_DB名からエディションを再設定, which
' reads the DB name and so must run after the INI is verified. The edition flags set here are
' later read by __Edition文字列 and the 入所/入居 wording helpers. Separate named mutexes guard against a
' second instance in normal and restore start-ups. Account events are wired to handlers that store
' or clear credentials in the first row of K_管理情報.
Option Strict On
Option Explicit On

Imports FCLib
Imports System.Threading

Module fc_
    Public iアイコン関係 As iアイコン関係_DATA
    Public dll郵便番号辞書 As elriTra.fc郵便番号辞書

    Private 期間限定期日 As Date
    Public ReadOnly Property Is期間限定の体験版() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Backing fields for the three edition start-up flags. Their setters also copy each value into
    ''' fc.Is生活介護版, so whichever setter runs last decides that flag.
    ''' </summary>
    Private mIs生活介護版_起動時パラメータ_地域密着型特定施設版 As Boolean
    Private mIs生活介護版_起動時パラメータ_GH版 As Boolean
    Private mIs生活介護版_起動時パラメータ_特定施設版 As Boolean

    Public __Isログインダイアログ表示済み As Boolean = False
    Public Property Is生活介護版_起動時パラメータ_地域密着型特定施設版() As Boolean
        Get
            Return mIs生活介護版_起動時パラメータ_地域密着型特定施設版
        End Get
        Set(ByVal Value As Boolean)
            mIs生活介護版_起動時パラメータ_地域密着型特定施設版 = Value
            fc.Is生活介護版 = Value
        End Set
    End Property

    ''' <summary>
    ''' Service type code for the facility edition. The default is 33, and s_DB名からエディションを再設定
    ''' switches it to 36 when the DB name contains 地特.
    ''' </summary>
    Private m特定施設版_サービス種類 As Integer = 33
    Public Property 特定施設版_サービス種類() As Integer
        Get
            Return m特定施設版_サービス種類
        End Get
        Set(ByVal Value As Integer)
            m特定施設版_サービス種類 = Value
        End Set
    End Property

    ''' <summary>
    ''' GH版コマンドラインオプションあり
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Is生活介護版_起動時パラメータ_GH版() As Boolean
        Get
            Return mIs生活介護版_起動時パラメータ_GH版
        End Get
        Set(ByVal Value As Boolean)
            mIs生活介護版_起動時パラメータ_GH版 = Value
            fc.Is生活介護版 = Value
        End Set
    End Property

    ''' <summary>
    ''' コマンドラインオプションあり
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Is生活介護版_起動時パラメータ_特定施設版() As Boolean
        Get
            Return mIs生活介護版_起動時パラメータ_特定施設版
        End Get
        Set(ByVal Value As Boolean)
            mIs生活介護版_起動時パラメータ_特定施設版 = Value
            fc.Is生活介護版 = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds the edition label shown to users. For 生活介護版 the licence checks go in order: a GH
    ''' licence wins first, then a 特定施設 licence is split by the regional flag. If neither applies,
    ''' control falls through to the 小規模特養 check. Any other case returns the enum member name of
    ''' __Edition through ToString.
    ''' </summary>
    Public Function __Edition文字列() As String
        Select Case aシステム関係_DATA.__Edition
            Case en.FC_エディション.生活介護版
                If m認証.Is認証_生活介護版_GH = True _
                    Then Return "GH版"
                If m認証.Is認証_生活介護版_特定施設 = True _
                       Then
                    If m認証.Is認証_生活介護版_地域密着型特定施設 = True Then
                        Return "地域密着型特定施設版"
                    Else
                        Return "特定施設版"
                    End If
                End If
        End Select
        If fc.Is小規模特養版 = True _
            Then
            Return en.FC_エディション.小規模特養版.ToString
        Else
            Return aシステム関係_DATA.__Edition.ToString
        End If
    End Function


    ''' <summary>
    ''' Positions a form at the centre of the main frame. The position is set in code, so
    ''' StartPosition must be Manual for it to hold. Example: main Left 100 and Width 801, dialog
    ''' Width 400 gives 100 + CInt(200.5) = 100 + 200 = 300, because CInt rounds halves to even. If
    ''' the main frame is not yet created, the form keeps its own position.
    ''' </summary>
    Public Sub センタリング_ウィンドウ(ByVal クライアント_ウィンドウ As System.Windows.Forms.Form)

        If Run.メインフレームForm Is Nothing Then
            Exit Sub
        End If
        With クライアント_ウィンドウ
            .StartPosition = System.Windows.Forms.FormStartPosition.Manual
            .Left = Run.メインフレームForm.Left + CInt((Run.メインフレームForm.Width - .Width) / 2)
            .Top = Run.メインフレームForm.Top + CInt((Run.メインフレームForm.Height - .Height) / 2)
        End With
    End Sub

    ''' <summary>
    ''' Opens a folder for one user's referral documents under the shared folder, with the layout
    ''' 利用者情報\&lt;name&gt;_&lt;key&gt;\診療情報提供書. Each missing level is created first, so the final
    ''' open always finds the path. An empty shared-folder setting stops with a message. A
    ''' configured path that does not exist opens nothing, although the "please wait" message has
    ''' already been shown.
    ''' </summary>
    Public Sub 共有の診断情報提供書フォルダを開く(ByVal i利用者Key As String)
        Dim 対象 As cCashRiyosya
        Dim c共有フォルダパス As String
        Dim n利用者用パス As String
        Dim 対象フォルダ名 As String
        Dim 応急データファイル保存先フォルダ As String

        対象 = mCashManager.Get利用者情報(i利用者Key)
        c共有フォルダパス = PropIni.共有フォルダPath()
        If "" = c共有フォルダパス Then
            MsgBox("共有フォルダが未定義のため、フォルダを開くことができません。")
            Exit Sub
        End If
        MsgBox("これから、[" & 対象.simei & "] さんのフォルダを開きます。" & vbCr & "少し時間がかかる場合がありますので、お待ちください。")
        If fc.fファイル関係.Isフォルダが存在(c共有フォルダパス) Then
            n利用者用パス = c共有フォルダパス & "\利用者情報"
            If Not fc.fファイル関係.Isフォルダが存在(n利用者用パス) Then
                fc.fファイル関係.フォルダを作成(n利用者用パス)
            End If
            対象フォルダ名 = n利用者用パス & "\" _
                                 & 対象.simei _
                                 & "_" _
                                 & 対象.PK_Key

            If Not fc.fファイル関係.Isフォルダが存在(対象フォルダ名) Then
                fc.fファイル関係.フォルダを作成(対象フォルダ名)
            End If

            応急データファイル保存先フォルダ = 対象フォルダ名 & "\診療情報提供書"
            If Not fc.fファイル関係.Isフォルダが存在(応急データファイル保存先フォルダ) Then
                fc.fファイル関係.フォルダを作成(応急データファイル保存先フォルダ)
            End If

            fc.aシステム関係.URLまたはMailで開く(応急データファイル保存先フォルダ)
        End If
    End Sub


    ''' <summary>
    ''' Trial mode is on when either the trial button was used or the licence check fails. Setting
    ''' True records today as the trial install date; setting False changes nothing.
    ''' </summary>
    Public Property Is体験版モード() As Boolean
        Get
            Return fc.Is体験版ボタン押下による体験版モード = True _
                    OrElse Is認証番号不整合による体験版モード()
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                PropDB.FC_体験版用インストール日時 = fc.d日付関係.当日(False)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 取得更新は 行わず。
    ''' 更新時は [PropDB.FC_体験版用インストール日時 = 日付]
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Is認証番号不整合による体験版モード() As Boolean
        Get
            Dim 値 As String
            Dim Is認証不一致 As Boolean = False
            値 = ""

            ' Without company data this reports no mismatch.
            If Not mCashManager.mJisyaJoho Is Nothing Then
                With mCashManager.mJisyaJoho
                    ' Compares the business number with each own-office number in slots 11 to 98.
                    ' One match is enough to leave trial mode off; no match at all returns True.
                    For i As Integer = 11 To 98
                        If .自己_事業所番号リスト(i) = .事業所番号() Then
                            Return False
                        End If
                    Next

                End With
                If Is認証不一致 = True Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' True only when service 43 or 46 is offered and no other code from 11 to 98 is. Example: 43
    ''' alone gives True, while 43 together with 11 gives False because the loop finds 11.
    ''' </summary>
    Public ReadOnly Property Is居宅介護支援のみ() As Boolean
        Get
            If (mCashManager.Get自社情報.Is自社_サービス提供事業所(43) = False _
                    AndAlso mCashManager.Get自社情報.Is自社_サービス提供事業所(46) = False) Then
                Return False
            End If
            For i As Integer = 11 To 98
                If i <> 43 _
                        AndAlso i <> 46 _
                            Then
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(i) = True Then
                        Return False
                    End If
                End If
            Next
            Return True
        End Get
    End Property


    ''' <summary>
    ''' The mirror of Is居宅介護支援のみ. Any 43 or 46 gives False at once; otherwise it is True as soon as
    ''' any other code from 11 to 98 is offered, and False when none are.
    ''' </summary>
    Public ReadOnly Property Isサービス提供のみ() As Boolean
        Get
            If mCashManager.Get自社情報.Is自社_サービス提供事業所(43) = True _
                OrElse mCashManager.Get自社情報.Is自社_サービス提供事業所(46) = True Then
                Return False
            End If
            For i As Integer = 11 To 98
                If i <> 43 _
                        AndAlso i <> 46 _
                            Then
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(i) = True Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Network type means the client count computed from the licence number is above 1. A count of
    ''' 1 or less counts as the standard type.
    ''' </summary>
    Public ReadOnly Property Isネットワークタイプ() As Boolean
        Get
            Return 1 < m認証.Calc認証番号からクライアント数_計算("", "")
        End Get
    End Property

    Public ReadOnly Property Isスタンダードタイプ() As Boolean
        Get
            Return Not Isネットワークタイプ()
        End Get
    End Property


    ''' <summary>
    ''' Runs the main start-up sequence. The order matters: the INI must be verified before its
    ''' instance name is read, and the edition is reset only after the command-line flags have been
    ''' applied.
    ''' </summary>
    Public Sub _Init()

        Dim DB名 As String
        Dim i As Integer = -1
        ' Copies the arguments into an array of the same length, so the later loops can scan them
        ' again without re-reading the command line.
        fc.コマンドライン = New String(My.Application.CommandLineArgs.Count - 1) {}
        For Each コマンドライン行 As String In My.Application.CommandLineArgs
            i += 1
            fc.コマンドライン(i) = コマンドライン行
            ' An argument such as "-uX" stores X as the auto-start value from the updater. A bare
            ' "-u" leaves that value unchanged.
            If "-u" = Mid(コマンドライン行, 1, 2) Then
                '' String(3)の部分に User_Updaterからの自動起動Verが入ります。 それを起動
                If "" <> Mid(コマンドライン行, 3) Then
                    fc.User_Updaterからの自動起動 = Mid(コマンドライン行, 3)
                End If
            End If
        Next

        write新リモート接続先URLファイル()
        ' A missing settings INI is created automatically only in debug runs. In other runs it is
        ' left to s_verifyFile_FirstCareIni, which restores it or stops.
        If fc._IsDebug() AndAlso fc.fファイル関係.Isファイルが存在(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("FirstCare.ini")) = False _
        Then
            s_createFile_FirstCareIni()
        End If

        ' A system date before the fixed start date aborts. The loop pumps events for about one
        ' second after asking the splash screen to close, so the message box is not hidden behind
        ' it.
        If fc.d日付関係.当日(False) < New Date(2012, 3, 20) Then
            fc.Isスプラッシュスクリーン消去 = True
            For i = 1 To 10
                fc._Sleep(100)
                FcBackupKit.mBackup._DoEvents()
            Next
            MsgBox("システム日付が不正です - 制度開始日以前(" & fc.d日付関係.和暦YMD(fc.d日付関係.当日(False), False) & ")")
            fc.aシステム関係.強制終了()
            Exit Sub
        End If

        '' iniファイルに自己修復機能実装 2012年03月03日
        s_verifyFile_FirstCareIni()      ''iniファイル設定後に実行

        DB名 = fc.IniFc.GetString("msee", "instance")
        If "FIRSTCAREV3" = UCase(DB名) Then
            xConst.DB_PASSWORD = "<DB_PASSWORD>"
        End If

        ' Unless the debug skip is set, start-up requires a Gregorian calendar. It also rejects a
        ' current date string containing "(", such as a pattern that puts the weekday in
        ' parentheses.
        If PropIni.IsDebug_システム日付形式チェックなし() = False Then
            If Not TypeOf My.Application.Culture.Calendar Is System.Globalization.GregorianCalendar Then
                fc.Isスプラッシュスクリーン消去 = True
                Dim B和暦 As Boolean = TypeOf My.Application.Culture.Calendar Is System.Globalization.JapaneseCalendar
                MsgBox("システムの日付形式が「西暦」でないので、続行できません " & vbCr & _
                        " 【現在の形式（" & CStr(IIf(B和暦, "和暦", "不明")) & "）】" & vbCr & vbCr & _
                        "　※ コントロールパネルでカレンダーを確認してください")
                fc.aシステム関係.強制終了()
            Else
                Dim n文字列 As String
                n文字列 = Now.ToString

                If InStr(n文字列, "(") > 0 Then
                    MsgBox("システムの日付形式が、「西暦のYYYY年MM月DD日」となっていません。" & vbCr _
                            & "コントロールパネルの「日付と時刻」で変更してください")
                    fc.aシステム関係.強制終了()
                End If
            End If
        End If

        PropLog.CleanupLogText()
        fc.gグラフィック関係.Init()
        fc.gグラフィック関係_印刷専用.Init()
        c集金代行業者_0基本.s_Verify集金代行業者インスタンス生成()

        fc.Is居宅支援モード = True ' これは 要りません Mcs_Clientアプリの切り替えに使っていたものです <- 使います。
        ' A second pass over the arguments sets edition and mode flags. "-mig" writes the SQL
        ' script and terminates, so flags placed after it have no effect.
        For Each コマンドライン行 As String In fc.コマンドライン

            If "-mig" = コマンドライン行.ToLower() Then
                fc.writeSQL_Ini_Text(My.Resources.CreateTable_SQL_V6_施設版)
                MsgBox("ファイルの書き出しを終了しました")
                fc.aシステム関係.強制終了()
            End If

            If "-0" = コマンドライン行 Then
                fc.Is居宅支援モード = True
            End If

            If "-1" = コマンドライン行 Then
                fc.Isサービス提供モード = True
            End If

            If "-4" = コマンドライン行 Then
                Is生活介護版_起動時パラメータ_GH版 = True   ''  生活介護版で起動する
            End If

            If "-5" = コマンドライン行 Then
                fc.Is特養版 = True
            End If

            If "-6" = コマンドライン行 Then
                fc.Is老健版 = True
            End If

            If "-7" = コマンドライン行 Then
                Is生活介護版_起動時パラメータ_特定施設版 = True   ''  生活介護版で起動する
            End If

            If "-8" = コマンドライン行 Then
                Is生活介護版_起動時パラメータ_地域密着型特定施設版 = True   ''  生活介護版で起動する
            End If

        Next
        ' Runs after the flag pass. The DB name can override the flags, and -5 and -6 remain as
        ' fallbacks when the name matches nothing.
        s_DB名からエディションを再設定()
        ' The user list starts at the first day of the current month, and the shared base
        ' year-month is derived from that same date.
        m利用者リスト.RiyosyaListOptionNengetu = fc.d日付関係.月初(fc.d日付関係.当日(True))
        mFirstCare_共通情報.Selected基準年月 = fc.d日付関係.西暦YM_Int(m利用者リスト.RiyosyaListOptionNengetu)
        ' Failing to read network details only prints a debug line, so start-up goes on without
        ' the IP and MAC information.
        Try
            If fc.nネットワーク関係.Isネットワークに接続済み() Then
                fc.nネットワーク関係.GetNetworkInfo()
            End If
        Catch ex As Exception
            Debug.Print("ネットワーク情報取得エラー IPアドレスとMACアドレスが取得できない")
        End Try

        fc.IniMsg = New cIniFile(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("Message.Ini"))
        fc.IniColor = New cIniFile(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("Color.Ini"))
        ServiceCodeManager.m国保連マスタ = New 国保連サービスコード
        dll郵便番号辞書 = New elriTra.fc郵便番号辞書
        ' 初期時に余りにも時間がかかるので・・・ 
        mCashManager.EmptyCashRiyosya = New cCashRiyosya
        mCashManager.EmptyCashJigyosyo = New cCashJigyosyo
        InitializeSeltaLor()
        InitLog4Net()
    End Sub

    ''' <summary>
    ''' Configures log4net from the first embedded resource whose name ends in "log4net.xml". If no
    ''' such resource exists, logging is left unconfigured.
    ''' </summary>
    Private Sub InitLog4Net()
        Dim thisAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim targetResourceName = ""

        For Each resourceName In thisAssembly.GetManifestResourceNames()
            If resourceName.EndsWith("log4net.xml") Then
                targetResourceName = resourceName
                Exit For
            End If
        Next

        If Not String.IsNullOrEmpty(targetResourceName) Then
            Using loggerStream = thisAssembly.GetManifestResourceStream(targetResourceName)
                log4net.Config.XmlConfigurator.Configure(loggerStream)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Connects the account login, failure and backup-request events to the handlers at the end of
    ''' this module.
    ''' </summary>
    Private Sub InitializeSeltaLor()
        AddHandler SeltaLor.ValderiaFacade.AccountLoggedIn, AddressOf OnAccountLoggedIn
        AddHandler SeltaLor.ValderiaFacade.AccountLoginFailed, AddressOf OnAccountLoginFailed
        AddHandler SeltaLor.ValderiaFacade.BackupAccountNeeded, AddressOf OnBackupAccountNeeded
    End Sub

    ''' <summary>
    ''' Returns True when any argument contains "-dispatch" in any letter case. In that case both
    ''' out parameters are set to the user-information top page. Returns False when no argument
    ''' matches, leaving the out parameters untouched.
    ''' </summary>
    Public Function _Is直接ページ指定(ByRef oMajorNo As en.タブボタン_番号, ByRef oMinorNo As en.タブシート_番号) As Boolean

        Dim s As String

        Dim n大 As Integer
        Dim n小 As Integer

        s = "-Dispatch"

        For Each コマンドライン行 As String In fc.コマンドライン
            If InStr(LCase(コマンドライン行), LCase(s)) > 0 Then
                oMajorNo = en.タブボタン_番号.利用者情報
                oMinorNo = en.タブシート_番号.利用者情報_TOP
                n大 = 0
                n小 = 0
                If InStr(コマンドライン行, ".") = 0 Then
                    n大 = fc.ToInt(Mid(コマンドライン行, Len(s) + 1), False)
                End If
                Return True
            End If
        Next
        Return False
    End Function

    Private _mutex As Mutex
    Public Is二重起動を検知 As Boolean = False
    Private mFirstCareIniファイル名 As String
    Private mバックアップ_フォルダ名 As String
    Private mバックアップIniファイル名 As String
    Private mバックアップBakファイル名 As String
    Private mEXEと同じフォルダIniファイル名 As String

    ''' <summary>
    ''' Detects a second instance with a mutex named after the executable; createdNew is False when
    ''' another process already made it. With isNoMessage the result is returned at once without
    ''' retrying. Otherwise, after an updater auto-start it retries three times one second apart,
    ''' and after the warning it tries once more, so an instance that closed meanwhile lets this one
    ''' continue.
    ''' </summary>
    Public Function _Is二重起動(Optional ByVal isNoMessage As Boolean = False) As Boolean
        If PropIni.IsDebug多重起動許可 = True Then
            Return False
        End If
        Dim createdNew As Boolean = False
        '  Mutexの作成
        If Not _mutex Is Nothing Then
            _mutex.Close()
        End If
        _mutex = New Mutex(False, fc.aシステム関係.実行時のEXE名(), createdNew)

        'ミューテックスを得られたか調べる
        If createdNew = False Then
            ' メッセージを表示する
            If isNoMessage = False Then
                fc.Isスプラッシュスクリーン消去 = True
                For i As Integer = 1 To 10
                    fc._Sleep(100)
                    FcBackupKit.mBackup._DoEvents()
                Next
                If "" <> fc.User_Updaterからの自動起動 Then
                    For i As Integer = 1 To 3
                        _mutex.Close()
                        _mutex = New Mutex(False, fc.aシステム関係.実行時のEXE名(), createdNew)
                        If createdNew = True Then
                            Return False
                        End If
                        fc._Sleep(1000)
                        FcBackupKit.mBackup._DoEvents()
                    Next
                End If
                Is二重起動を検知 = True
                System.Windows.Forms.MessageBox.Show("FirstCare：多重起動はできません。", "多重起動不可 FirstCareV7S")
                _mutex.Close()
                _mutex = New Mutex(False, fc.aシステム関係.実行時のEXE名(), createdNew)
                If createdNew = True Then
                    Is二重起動を検知 = False
                    MsgBox("多重起動が解消したので、続行します。")
                    Return False
                End If
            End If
            ' 二重起動している
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Restore start-up needs "R" as the first argument, followed by six values: the restore
    ''' folder, password, server, instance, database and SQL install folder. Seven arguments in all
    ''' are required. Each step checks that the next index exists before reading it.
    ''' </summary>
    Public Sub _Do復旧処理()

        If My.Application.CommandLineArgs.Count <= 1 Then
            Exit Sub
        End If
        If "R" <> My.Application.CommandLineArgs.Item(0) Then
            Exit Sub
        End If
        fc.Isスプラッシュスクリーン消去 = True
        ' If another instance still holds the restore mutex, this waits about six seconds while
        ' pumping events before it goes on.
        If True = _Is二重起動_復旧(True) Then
            For i2 As Integer = 0 To 5
                FcBackupKit.mBackup._DoEvents()
                fc._Sleep(1000)
            Next
        End If

        Dim i As Integer = 1
        Dim 実行フォルダ名 = My.Application.CommandLineArgs.Item(i)
        i += 1
        If i >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr & My.Application.CommandLineArgs.Count & "個")
            fc.aシステム関係.強制終了()
        End If
        Dim bパスワードstr As String = My.Application.CommandLineArgs.Item(i)
        i += 1
        If i >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr & My.Application.CommandLineArgs.Count & "個")
            fc.aシステム関係.強制終了()
        End If
        Dim hサーバー名str As String = My.Application.CommandLineArgs.Item(i)
        i += 1
        If i >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr & My.Application.CommandLineArgs.Count & "個")
            fc.aシステム関係.強制終了()
        End If
        Dim iインスタンス名 As String = My.Application.CommandLineArgs.Item(i)
        i += 1
        If i >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr & My.Application.CommandLineArgs.Count & "個")
            fc.aシステム関係.強制終了()
        End If
        Dim dデータベース名 As String = My.Application.CommandLineArgs.Item(i)
        i += 1
        If i >= My.Application.CommandLineArgs.Count Then
            MsgBox("復旧処理：引数が不正です - 個数が足りない" & vbCr & My.Application.CommandLineArgs.Count & "個")
            fc.aシステム関係.強制終了()
        End If
        Dim m_MSSQL_インストールフォルダパスstr As String = My.Application.CommandLineArgs.Item(i)

        FcBackupKit.mBackup.mBackupRestoreFullPath = 実行フォルダ名
        FcBackupKit.mBackup.復旧用_BackupPassword = bパスワードstr
        FcBackupKit.mBackup.復旧用_ServerName = hサーバー名str
        FcBackupKit.mBackup.復旧用_InstanceName = iインスタンス名
        FcBackupKit.mBackup.復旧用_DatabaseName = dデータベース名
        FcBackupKit.mBackup.復旧用_MSEEインストールフォルダ = m_MSSQL_インストールフォルダパスstr

        ' The new-style restore flag must be set before the dialog is created for restore in
        ' normal mode.
        FcBackupKit.dダイアログ_バックアップと復旧.Is新方式の復旧 = True

        Dim dialog As FcBackupKit.cダイアログ_バックアップと復旧
        dialog = FcBackupKit.cダイアログ_バックアップと復旧.CreateForRestore(New BackupDomainInvoker, FcBackupKit.RestoreMode.通常)
        dialog.Getフォーム_クライアント().ShowDialog(Run.クライアントForm)


        ' The completion message appears only when the shared error flag shows that the backup or
        ' restore succeeded.
        If FcBackupKit.cダイアログ_バックアップと復旧.Isエラーあり_バックアップまたは復旧 = False Then
            MsgBox("復旧が完了しました")
        End If


    End Sub



    ''' <summary>
    ''' 復旧用Mutex
    ''' </summary>
    ''' <remarks></remarks>
    Private _mutex_復旧 As Mutex
    ''' <summary>
    ''' Uses WaitOne with a zero timeout on the mutex named after the executable. If it is not
    ''' acquired at once, another instance is taken as still running. On success the mutex stays
    ''' held through the _mutex_復旧 field.
    ''' </summary>
    Public Function _Is二重起動_復旧(Optional ByVal isNoMessage As Boolean = False) As Boolean
        _mutex_復旧 = New Mutex(False, fc.aシステム関係.実行時のEXE名())
        '多重起動しているかどうか調べる
        If _mutex_復旧.WaitOne(0, False) = False Then
            '既に起動していると判断する
            If isNoMessage = False Then
                MessageBox.Show("FirstCare：終了していません。", "確認")
            End If
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes an internet-shortcut file in INI format next to the executable, with its lines joined
    ''' by CRLF. The file is overwritten on each start. A write failure only shows a message.
    ''' </summary>
    Private Sub write新リモート接続先URLファイル()
        Dim パス As String
        パス = fc.aシステム関係.実行時のEXEパス() & "\新リモート接続.URL"
        Try
            Dim s() As String
            Dim 一行 As String
            Dim c As String
            c = ""
            s = {"[DEFAULT]", _
                 "BASEURL=http://www.remote-help.example/support/toremote.html", _
                 "[InternetShortcut]", _
                 "URL=http://www.remote-help.example/support/toremote.html", _
                 "Modified=20D70EFE689EC501CF", _
                 "IconFile=http://rsup.net/favicon.ico",
                 "IconIndex = 1"
            }
            For Each 一行 In s
                If "" <> c Then
                    c = c & vbCrLf
                End If
                c &= 一行
            Next
            My.Computer.FileSystem.WriteAllText(パス, c, False)

        Catch ex As Exception
            MsgBox("ファイル書き込みに失敗しました。 - " & ex.Message & vbCr _
                       & "[" & パス & "]")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a minimal settings INI in the system default encoding. The DB name comes from the
    ''' upper-cased executable name: a trailing "S" is dropped and "_GH版" appended. Example: ABCS
    ''' becomes ABC_GH版, so the GH check in s_DB名からエディションを再設定 will match it.
    ''' </summary>
    Private Sub s_createFile_FirstCareIni()
        Dim DB名 As String


        Dim FILE_NAME As String
        FILE_NAME = "FirstCare.ini"
        MsgBox(FILE_NAME & " ファイルが存在しないため、自動で作成します。")

        Dim i As String
        i = "[MSEE]" & vbCrLf
        i = i & "ds=" & vbCrLf
        i = i & "instance=FirstCareV6" & vbCrLf

        DB名 = UCase(fc.aシステム関係.実行時のEXE名())
        If "S" = Mid(DB名, Len(DB名)) Then
            DB名 = Mid(DB名, 1, Len(DB名) - 1)
            DB名 &= "_GH版"
        End If
        i = i & "db=" & DB名 & vbCrLf
        i = i & vbCrLf

        i = i & "db1=" & DB名 & vbCrLf

        i = i & "[Debug]" & vbCrLf
        i = i & "多重起動許可=1" & vbCrLf
        i = i & "請求データ保存_ソート=1" & vbCrLf
        Call My.Computer.FileSystem.WriteAllText(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(FILE_NAME), i, False, System.Text.Encoding.Default)
    End Sub


    ''' <summary>
    ''' EXE名と設定ファイルのDB名から エディションを再設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub s_DB名からエディションを再設定()
        ' Fixes the edition from substrings of the DB name. The order decides overlaps: 老健 is
        ' checked before 特養 and 小特, then 医療院, then GH in any case, then 特定 or 地特. Resetting the
        ' three flags at the start also writes False into fc.Is生活介護版 through their setters.
        ' Because of that, the -4, -7 and -8 choices do not survive this call.
        Dim DS As String
        Dim DB As String
        Is生活介護版_起動時パラメータ_GH版 = False
        Is生活介護版_起動時パラメータ_地域密着型特定施設版 = False
        Is生活介護版_起動時パラメータ_特定施設版 = False

        DS = ""
        DB = ""
        fc.get_DsDb(DS, DB, False)

        If InStr(DB, "老健") > 0 Then
            fc.Is老健版 = True
            aシステム関係_DATA.__Edition = en.FC_エディション.老健版
        ElseIf InStr(DB, "特養") > 0 _
             OrElse InStr(DB, "小特") > 0 Then
            ' 小特 counts as the 特養 edition and also sets the small-facility flag, which
            ' __Edition文字列 later reports instead.
            fc.Is小規模特養版 = False
            If InStr(DB, "小特") > 0 Then
                fc.Is小規模特養版 = True
            End If
            fc.Is特養版 = True
            aシステム関係_DATA.__Edition = en.FC_エディション.特養版
        ElseIf InStr(DB, "医療院") > 0 Then
            fc.Is介護医療院版 = True
            aシステム関係_DATA.__Edition = en.FC_エディション.介護医療院版
        ElseIf InStr(UCase(DB), "GH") > 0 Then
            Is生活介護版_起動時パラメータ_GH版 = True
            aシステム関係_DATA.__Edition = en.FC_エディション.生活介護版
        ElseIf InStr(DB, "特定") > 0 _
             OrElse InStr(DB, "地特") > 0 Then
            特定施設版_サービス種類 = 33
            aシステム関係_DATA.__Edition = en.FC_エディション.生活介護版
            ' Example: a DB name containing 地特 gives service type 36 and the regional flag. One
            ' that contains only 特定 keeps 33 and sets the plain facility flag.
            If InStr(DB, "地特") > 0 Then
                特定施設版_サービス種類 = 36
                Is生活介護版_起動時パラメータ_地域密着型特定施設版 = True
            Else
                Is生活介護版_起動時パラメータ_特定施設版 = True
            End If

        Else
            ' An unmatched name is accepted only if an edition flag is already set, for example by
            ' -5 or -6. Otherwise start-up stops with the DB name shown.
            If fc.Is生活介護版 = False Then
                If fc.Is特養版 = False Then
                    If fc.Is老健版 = False Then
                        If fc.Is介護医療院版 = False Then
                            MsgBox("DB名が不正です - " & DB)
                            fc.aシステム関係.強制終了()
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' 特養, 老健 and 介護医療院 editions use the 所 wording. Every other edition gets the 居 form, and the
    ''' next two helpers follow the same rule.
    ''' </summary>
    Public Function Get入所Or入居() As String
        If fc.Is特養版 OrElse fc.Is老健版 Then
            Return "入所"
        End If
        If fc.Is介護医療院版 Then
            Return "入所"
        End If
        Return "入居"
    End Function

    Public Function Get在所Or入居() As String
        If fc.Is特養版 OrElse fc.Is老健版 Then
            Return "在所"
        End If
        If fc.Is介護医療院版 Then
            Return "在所"
        End If
        Return "入居"
    End Function

    Public Function Get退所Or退居() As String
        If fc.Is特養版 OrElse fc.Is老健版 Then
            Return "退所"
        End If
        If fc.Is介護医療院版 Then
            Return "退所"
        End If
        Return "退居"
    End Function


    ''' <summary>
    ''' Derives the live INI path next to the executable, plus the backup folder with its .ini and
    ''' .Bak copies. The verify and backup routines both depend on these paths.
    ''' </summary>
    Private Sub s_initIniFile()
        mFirstCareIniファイル名 = "FirstCare.ini"
        mバックアップ_フォルダ名 = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("iniバックアップ")
        mバックアップIniファイル名 = mバックアップ_フォルダ名 & "\" & mFirstCareIniファイル名
        mバックアップBakファイル名 = mバックアップ_フォルダ名 & "\FirstCare.Bak"
        mEXEと同じフォルダIniファイル名 = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(mFirstCareIniファイル名)
    End Sub

    ''' <summary>
    ''' iniファイルに自己修復機能実装 2012年03月03日
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_verifyFile_FirstCareIni()
        ' Makes at most two passes. If the first pass finds an empty MSEE instance or db and a
        ' backup INI exists, the backup is copied over the live file and read again. A second
        ' failure, or no backup, shows the corruption message and terminates.
        Dim i As Integer

        s_initIniFile()

        i = 0
        While 2 > i
            i += 1
            fc.IniFc = New cIniFile(mEXEと同じフォルダIniファイル名)
            If ("" = fc.IniFc.GetString("MSEE", "instance")) _
                    OrElse ("" = fc.IniFc.GetString("MSEE", "db")) Then


                If 1 = i _
                      AndAlso fc.fファイル関係.Isフォルダが存在(mバックアップ_フォルダ名) _
                      AndAlso fc.fファイル関係.Isファイルが存在(mバックアップIniファイル名) Then
                    fc.fファイル関係.ファイルを複写(mバックアップIniファイル名, _
                                                mEXEと同じフォルダIniファイル名)
                Else
                    fc.Isスプラッシュスクリーン消去 = True
                    For i2 As Integer = 1 To 10
                        fc._Sleep(100)
                        FcBackupKit.mBackup._DoEvents()
                    Next
                    MsgBox("FirstCare.ini ファイルが破損しているので起動できません。" & vbCr _
                           & "  (MSEE セクション不良)")
                    fc.aシステム関係.強制終了()
                    Exit While
                End If
            Else
                '' ini問題なし
                Exit While
            End If
        End While


    End Sub
    ''' <summary>
    ''' Copies the live INI to the .Bak file first. It promotes that copy to the backup .ini only
    ''' when its size is above zero, so an empty copy cannot replace the backup that
    ''' s_verifyFile_FirstCareIni restores from.
    ''' </summary>
    Public Sub s_BackupFile_FirstCareIni()
        s_initIniFile()
        Try

            If fc.fファイル関係.Isフォルダが存在(mバックアップ_フォルダ名) Then
            Else
                fc.fファイル関係.フォルダを作成(mバックアップ_フォルダ名)
            End If

            fc.fファイル関係.ファイルを複写(mEXEと同じフォルダIniファイル名, mバックアップBakファイル名)

            If 0 < fc.fファイル関係.ファイルのサイズを取得(mバックアップBakファイル名) Then
                fc.fファイル関係.ファイルを複写(mバックアップBakファイル名, mバックアップIniファイル名)
            End If

        Catch ex As Exception
            MsgBox("FirstCare.iniのバックアップが失敗しました。 - " & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the corporate ID, login ID and encrypted password from a successful login in the
    ''' first row of K_管理情報. Enumerable.First throws if the table returns no row.
    ''' </summary>
    Private Sub OnAccountLoggedIn(ByVal sender As Object, ByVal args As SeltaLor.AccountEventArgs)
        With Enumerable.First(New FCLib.SelectUpdate("K_管理情報", "", Nothing))
            .SetString("伝送API_法人ID", args.CorpId)
            .SetString("伝送API_ログインID", args.LoginId)
            .SetString("伝送API_パスワード", args.EncryptedPassword)
            .Update()
        End With
    End Sub
    ''' <summary>
    ''' After a failed login the three stored credential columns are cleared, so the backup handler
    ''' has nothing old to hand back.
    ''' </summary>
    Private Sub OnAccountLoginFailed(ByVal sender As Object, ByVal args As SeltaLor.AccountEventArgs)
        MsgBox("スマート伝送のログイン認証に失敗しました。")
        With Enumerable.First(New FCLib.SelectUpdate("K_管理情報", "", Nothing))
            .SetString("伝送API_法人ID", "")
            .SetString("伝送API_ログインID", "")
            .SetString("伝送API_パスワード", "")
            .Update()
        End With
    End Sub
    ''' <summary>
    ''' Fills the event arguments with the stored credentials so the caller can retry with them.
    ''' Empty values come back if a failed login cleared them.
    ''' </summary>
    Private Sub OnBackupAccountNeeded(ByVal sender As Object, ByVal args As SeltaLor.AccountEventArgs)
        With Enumerable.First(New FCLib.SelectAll("K_管理情報", "", "", Nothing))
            args.CorpId = .GetString("伝送API_法人ID")
            args.LoginId = .GetString("伝送API_ログインID")
            args.EncryptedPassword = .GetString("伝送API_パスワード")
        End With

    End Sub

End Module
