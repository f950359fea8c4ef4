''' <summary>
''' Holds the updater's process-wide state: shared helper instances, ini file handles, edition flags
''' and three ADO connection objects that are created lazily. _Init must run first, because it fills
''' the command-line array and opens FirstCare.ini. get_DsDb reads that ini whenever PropRes has no
''' database name yet, and every AdoObj getter calls get_DsDb. _AdoObj_ReNew rebuilds the
''' connections from the ini, and the _Assert and _Exception helpers end the process with exit code
''' 0.
''' </summary>
Module AppGlobals
    Public aシステム関係 As xData.aシステム関係_DATA
    Public cカーソル関係 As xData.cカーソル関係_DATA
    Public s文字関係 As xData.s文字関係_DATA
    Public d日付関係 As xData.d日付関係_DATA
    Public fファイル関係 As xData.fファイル関係_Data
    Public nネットワーク関係 As xData.nネットワーク関係_Data
    Public gグラフィック関係 As xData.gグラフィック関係_Data
    Public __IsWait_Ado As Boolean ''PropResで直接設定
    Public __Is管理情報レコードなし As Boolean = False

    Public IniFc As cIniFile

    Public IniUpload As cIniFile ''Program_Server_updateから

    Private _mutex As System.Threading.Mutex
    Private isプログラムの終了 As Boolean = False
    Public __Isログインダイアログ表示済み As Boolean = False

    ''' <summary>
    ''' Any assignment, True or False, sets the edition to 居宅_支援版. The getter then reports whether
    ''' the shared edition is currently that value, so the three mode properties are mutually
    ''' exclusive.
    ''' </summary>
    Public Property Is計画モード As Boolean
        Get
            Return xData.aシステム関係_DATA.__Edition = en.FC_エディション.居宅_支援版
        End Get
        Set(ByVal value As Boolean)
            xData.aシステム関係_DATA.__Edition = en.FC_エディション.居宅_支援版
        End Set
    End Property
    Public Property Is提供モード As Boolean
        Get
            Return xData.aシステム関係_DATA.__Edition = en.FC_エディション.居宅_提供版
        End Get
        Set(ByVal value As Boolean)
            xData.aシステム関係_DATA.__Edition = en.FC_エディション.居宅_提供版
        End Set
    End Property
    Public Property Is体験版モード As Boolean
        Get
            Return xData.aシステム関係_DATA.__Edition = en.FC_エディション.体験版
        End Get
        Set(ByVal value As Boolean)
            xData.aシステム関係_DATA.__Edition = en.FC_エディション.体験版
        End Set
    End Property

    ''' <summary>
    ''' Val reads only the leading number and CInt rounds half to even. So "12abc" gives 12, "abc"
    ''' gives 0 and "2.5" gives 2; Nothing gives 0.
    ''' </summary>
    Public Function ToInt(ByVal s As String) As Integer
        If s Is Nothing Then
            Return 0
        Else
            Return CInt(Val(s))
        End If
    End Function

#Region "AdoObj プロパティー"
    '-----------------------------------------------------------------------------
    'ADOオブジェクト　AdoObj　取得
    '-----------------------------------------------------------------------------
    Dim mAdoObj As cAdo = Nothing
    Dim mAdoObj_Seq As cAdo = Nothing
    Dim mAdoObj_Cash As cAdo = Nothing
    ''' <summary>
    ''' Each access reads the server and database settings, storing them into PropRes if it is still
    ''' empty. The connection is created and opened only on the first access. Later accesses call
    ''' Close on the existing object and return that same instance, so callers share one object and
    ''' must not hold an open result across another access.
    ''' </summary>
    Public ReadOnly Property AdoObj As cAdo
        Get
            Dim aDs As String = ""
            Dim aDb As String = ""
            get_DsDb(aDs, aDb, True)
            If mAdoObj Is Nothing Then
                mAdoObj = New cAdo(True) ''ADOデータベースを操作　すべてのテーブルはこちらのみが触ること
                mAdoObj.OpenAdo(aDs, aDb)
            Else
                mAdoObj.Close()
            End If
            AdoObj = mAdoObj
        End Get

    End Property
    ''' <summary>
    ''' Follows the same lazy pattern as AdoObj, but constructs its cAdo with False and keeps it in
    ''' a separate field, so its results do not disturb AdoObj's.
    ''' </summary>
    Public ReadOnly Property AdoObj_Seq As cAdo
        Get
            Dim aDs As String = ""
            Dim aDb As String = ""
            get_DsDb(aDs, aDb, True)
            If mAdoObj_Seq Is Nothing Then
                mAdoObj_Seq = New cAdo(False) ''ADOデータベースを操作　すべてのテーブルはこちらのみが触ること
                mAdoObj_Seq.OpenAdo(aDs, aDb)
            Else
                mAdoObj_Seq.Close()
            End If
            AdoObj_Seq = mAdoObj_Seq
        End Get

    End Property
    ''' <summary>
    ''' A third instance built like AdoObj_Seq, kept apart so that cache reads do not close the
    ''' other two objects.
    ''' </summary>
    Public ReadOnly Property __キャッシュ読込み専用_AdoObj As cAdo
        Get
            Dim aDs As String = ""
            Dim aDb As String = ""
            get_DsDb(aDs, aDb, True)
            If mAdoObj_Cash Is Nothing Then
                mAdoObj_Cash = New cAdo(False) ''ADOデータベースを操作　すべてのテーブルはこちらのみが触ること
                mAdoObj_Cash.OpenAdo(aDs, aDb)
            Else
                mAdoObj_Cash.Close()
            End If
            __キャッシュ読込み専用_AdoObj = mAdoObj_Cash
        End Get
    End Property
#End Region
    ''' <summary>
    ''' _Init sizes this array to 11 slots (0 to 10). Slots without an argument stay Nothing, and a
    ''' twelfth argument would overrun the array.
    ''' </summary>
    Public コマンドライン() As String
    Public Sub _Init()
        ReDim コマンドライン(10)
        Dim aTarget As Integer

        For aTarget = 0 To My.Application.CommandLineArgs.Count - 1
            コマンドライン(aTarget) = My.Application.CommandLineArgs(aTarget)
        Next

        ' A network lookup failure is only written to debug output, and startup continues without
        ' the address information.
        Try
            If nネットワーク関係.Isネットワークに接続済み() Then
                nネットワーク関係.GetNetworkInfo()
            End If
        Catch ex As Exception
            Debug.Print("ネットワーク情報取得エラー IPアドレスとMACアドレスが取得できない")
        End Try
        ''コントロール関係初期化
        gグラフィック関係.Init()
        ' The ini file is looked for beside the path returned by 実行時のEXEパス, with a trailing
        ' backslash ensured before the file name is added.
        IniFc = New cIniFile(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") & "FirstCare.ini")
    End Sub

    Public Sub _DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Public Sub _Sleep(ByVal miliSeconds As Integer)
        System.Threading.Thread.Sleep(miliSeconds)
    End Sub

    ''-------------------------------------------------------------------------
    ''　デザインモードのとき
    ''Trueの時、コントロール作成時にイベント追加をしない。
    '' デバックモードの時、コントロール作成時にイベント追加をする。
    ''-------------------------------------------------------------------------
    Public Function _Isデザインモード() As Boolean
        ' When the code is hosted by a designer, the app domain is named "DefaultDomain", which is
        ' what marks design mode here.
        If System.AppDomain.CurrentDomain.FriendlyName = "DefaultDomain" Then
            Return True
        Else
            Return False
        End If

    End Function
    '-------------------------------------------------------------------------
    '－処理の共通ポイントへ通知条件を判定してメッセージ通知する。
    Public Function _IsDebug() As Boolean
        Return System.Diagnostics.Debugger.IsAttached
    End Function

    ''' <summary>
    ''' A false condition with no debugger attached ends the process at once through Environment.Exit.
    ''' </summary>
    Public Sub _Assert(ByVal i条件 As Boolean, ByVal iメッセージ As String)
        '通知条件より、A．メッセージを表示
        Debug.Assert(i条件, iメッセージ)
        '通知条件＞B．デバックが接続されている場合その通知する。
        If i条件 = False Then
            If _IsDebug() Then
                System.Diagnostics.Debugger.Break()
                '通知条件＞C．デバックが指定されていないとき強制終了する。
            Else
                Environment.Exit(0)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the message with up to ten caller frames and breaks into an attached debugger. It then
    ''' always exits with code 0, even if the debugger is resumed.
    ''' </summary>
    Public Sub _Exception(ByVal iMsg As String)
        MsgBox(iMsg & vbCr & vbCr & _StackTrace(), , "FCで予期しないエラーが発生")

        If _IsDebug() Then
            System.Diagnostics.Debugger.Break()
        End If

        Environment.Exit(0)
    End Sub
    ''' <summary>
    ''' StackTrace(2) skips this method and its caller, so the list starts at the code that called
    ''' _Exception and is capped at ten frames. For a type name such as "X.FirstCareV3.AppGlobals",
    ''' InStr finds 3, and Mid from 15 removes the namespace and its dot, leaving "AppGlobals".
    ''' </summary>
    Public Function _StackTrace() As String
        Dim aMsg As String = ""
        Dim aST As New StackTrace(2) ''システム関係.現プロジェクト名 を排除しない場合0
        Dim aMI As System.Reflection.MemberInfo
        Dim aSF As StackFrame
        Dim aTarget As Integer

        For aTarget = 0 To Math.Min(9, aST.FrameCount - 1)
            aSF = aST.GetFrame(aTarget)
            aMI = aSF.GetMethod

            If InStr(aMI.DeclaringType.FullName, "FirstCareV3") > 0 Then
                aMsg += Mid(aMI.DeclaringType.FullName, (InStr(aMI.DeclaringType.FullName, "FirstCareV3") + 12))
            Else
                aMsg += aMI.DeclaringType.FullName
            End If
            aMsg += "." & aMI.Name & "("
            aMsg += String.Format("{0}:{1}行目 {2})", aSF.GetFileName(), aSF.GetFileLineNumber(), aSF.GetFileColumnNumber())
            aMsg += vbCrLf


        Next
        Return aMsg

    End Function

    ''-------------------------------------------------------------------------------
    '' 機能： アクティブにページを画面を表示するための判定する
    ''            コマンドラインパラメータ　-Dispatch利用者情報.1　
    ''            コマンドラインパラメータ　-Dispatch保険請求(システム設定の保険請求)
    '' 引数： oMajorNo, oMinorNo
    '' 戻値：
    ''-------------------------------------------------------------------------------
    Public Function _Is直接ページ指定(ByRef oMajorNo As en.タブボタン_番号, ByRef oMinorNo As en.タブシート_番号) As Boolean
        Dim aTrgeter As String = "-Dispatch"
        Dim aParam As String

        For Each aParam In コマンドライン
            If InStr(LCase(aParam), LCase(aTrgeter)) > 0 Then
                oMajorNo = en.タブボタン_番号.利用者情報
                oMinorNo = en.タブシート_番号.利用者情報_TOP

                Dim aMajor As Integer = 0
                Dim aMinor As Integer = 0
                If InStr(aParam, ".") = 0 Then
                    aMajor = ToInt(Mid(aParam, Len(aTrgeter) + 1))
                End If
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' WaitOne(0) returns at once instead of blocking. The mutex, named after the executable, is
    ''' held in a module field, so a first instance keeps ownership while a second instance sees
    ''' False and is told it cannot start.
    ''' </summary>
    Public Function _Is二重起動() As Boolean
        _mutex = New System.Threading.Mutex(False, aシステム関係.実行時のEXE名())
        If _mutex.WaitOne(0, False) = False Then
            MessageBox.Show("多重起動はできません。")
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Reads the ini whenever PropRes has no database name or the caller asks to bypass the cache.
    ''' For example, empty ds on machine PC1 with instance "SQLEXPRESS" and db "FC" gives ds
    ''' "PC1\SQLEXPRESS" and db "FC". With isSaveToPropRes True these parts are also cached in
    ''' PropRes, so later calls join them from there.
    ''' </summary>
    Private Sub get_DsDb(ByRef ds As String, ByRef db As String, Optional ByVal isSaveToPropRes As Boolean = True)
        If (PropRes.SQL_DbName = "") Or (isSaveToPropRes = False) Then
            ds = IniFc.GetString("MSEE", "ds")

            If (ds) = "" Then ds = My.Computer.Name
            If isSaveToPropRes = True Then
                PropRes.SQL_ServerName = ds
                PropRes.SQL_Instance = IniFc.GetString("MSEE", "instance")
                PropRes.SQL_DbName = IniFc.GetString("MSEE", "db")
            End If
            ds = ds & "\" & IniFc.GetString("MSEE", "instance")
            db = IniFc.GetString("MSEE", "db")
        Else
            ds = PropRes.SQL_ServerName & "\" & PropRes.SQL_Instance
            db = PropRes.SQL_DbName
        End If
    End Sub
    ''' <summary>
    ''' Passes False so the ini is re-read regardless of PropRes, then replaces both connection
    ''' objects. It also makes sure 管理情報 holds at least one row, appending 登録番号 0 when the table is
    ''' empty.
    ''' </summary>
    Public Sub _AdoObj_ReNew()
        Dim aDs As String = ""
        Dim aDb As String = ""
        get_DsDb(aDs, aDb, False)
        mAdoObj = New cAdo(True) ''ADOデータベースを操作　すべてのテーブルはこちらのみが触ること
        mAdoObj.OpenAdo(aDs, aDb)
        ' Reading through the property also calls get_DsDb with saving on and closes mAdoObj
        ' first, as every AdoObj access does.
        AdoObj.GetRs_Update("管理情報", "")
        If AdoObj.EOF = True Then
            AdoObj.Append()
            AdoObj.SetInt("登録番号", 0)
            AdoObj.Update()
        End If
        mAdoObj_Seq = New cAdo(False) ''ADOデータベースを操作　すべてのテーブルはこちらのみが触ること
        mAdoObj_Seq.OpenAdo(aDs, aDb)

        If PropRes.SQL_DbName = "" Then
            ' Asks the sequence connection for the server version string; the result is not kept
            ' here.
            AdoObj_Seq.GetRs("Select @@Version")
        End If



    End Sub

End Module
