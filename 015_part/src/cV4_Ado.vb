' Opens and manages a SQL Server connection whose settings come from the MSEE section of an ini
' file, cached in PropRes after the first read. OpenAdo builds the connection string and opens the
' connection, registering conStateChange so that conStatus follows the live state. A failed open
' shows a message and may call a forced shutdown. Getサーバーの現在時刻 reuses or reopens the connection,
' queries the server clock and retries on transport or timeout errors. Dispose closes an open
' connection and drops it.
Imports System.Data.SqlClient
Imports FCLib
Imports System.Text

Public Class cV4_Ado
    Implements IDisposable

    Public Shared Isロック中 As Boolean = False
    ''' <summary>
    ''' Shared across instances; holds the last server time read, or Date.MinValue after a failure
    ''' or a NULL result.
    ''' </summary>
    Public Shared Property ServerDateTime As DateTime

    ''' <summary>
    ''' Getサーバーの現在時刻 sets this to True when its query returns no rows.
    ''' </summary>
    Public Property EOF As Boolean

    '' BackgroundWorkerとメインスレッドから排他制御を行う場合、フラグを立てる
    Public Is更新モード As Boolean
    ''' <summary>
    ''' When True, conStateChange skips writing its disconnect log line for every instance.
    ''' </summary>
    Public Shared IsCloselogなし As Boolean

    Private con As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Copied from each StateChange event; OpenAdo checks this, not con.State, to decide whether
    ''' the open succeeded.
    ''' </summary>
    Private conStatus As System.Data.ConnectionState
    Private cmd As SqlCommand
    Private mIsReadOnly  As Boolean
    ''
    Private dr As SqlDataReader

    ''' <summary>
    ''' Shared flag; GetRs_Select clears it after printing a debug warning when it finds a reader
    ''' still held.
    ''' </summary>
    Public Shared IsGetRs禁止中 As Boolean

    ''' <summary>
    ''' Server, instance and database name are read from the ini only while PropRes.SQL_DbName is
    ''' empty, so later calls reuse the cached server and instance, but the catalog name is reread
    ''' from the ini on every call.
    ''' </summary>
    Private Shared Function makeConnectionString() As String
        Dim ret As String
        Dim serverIP As String = ""
        Dim dbName As String = ""

        If "" = PropRes.SQL_DbName Then
            serverIP = IniFc.GetString("MSEE", "ds")
            If "" = serverIP Then
                ' With no ds entry, the local machine name in upper case is used as the server.
                serverIP = My.Computer.Name.ToUpper
            End If
            PropRes.SQL_ServerName = serverIP
            PropRes.SQL_Instance = IniFc.GetString("MSEE", "instance")

            PropRes.SQL_DbName = IniFc.GetString("MSEE", "db")

        End If

        ' Data Source takes the form server\instance, e.g. server PC1 and instance INST1 give
        ' PC1\INST1, upper-cased below.
        serverIP = String.Format("{0}\{1}", PropRes.SQL_ServerName, PropRes.SQL_Instance)
        dbName = IniFc.GetString("MSEE", "db")

        ret = ""
        ' A timeout prefix is added only when the ini gives one, e.g. 30 yields "Connection
        ' Timeout=30;" ahead of Data Source.
        If "" <> IniFc.GetString("MSEE", "タイムアウト秒数") Then
            ret = ret & "Connection Timeout=" & IniFc.GetString("MSEE", "タイムアウト秒数") & ";"
        End If
        ' The login is fixed, and the password comes from a constant rather than from the ini.
        ret = ret & String.Format("Data Source={0};Initial Catalog={1};user id=sa;password={2};",
                                  UCase(serverIP), UCase(dbName), xConst.DB_PASSWORD)

        Return ret
    End Function

    ''
    ''SQLコネクションのステータスが変わった時、呼ばれます
    ''
    Private Sub conStateChange(ByVal sender As Object, ByVal e As StateChangeEventArgs)
        Debug.Print("ConStateChange: New=" & e.CurrentState.ToString & " Old=" & e.OriginalState.ToString)
        ''** 閉じられた時・切断された時
        If e.CurrentState = ConnectionState.Closed OrElse e.CurrentState = ConnectionState.Broken Then
            Dim 追加文字 As String = "[読込]"
            ' The tag tells which shared fc connection closed; an instance that is none of them
            ' keeps the default read tag.
            If Me.Equals(fc.AdoObj_Seq) Then
                追加文字 = "[読込]"
            ElseIf Me.Equals(fc.__キャッシュ読込み専用_AdoObj) Then
                追加文字 = "[c読込]"
            ElseIf Me.Equals(fc.AdoObj_Upd) Then
                追加文字 = "(更新)"
            End If

            If IsCloselogなし = False Then
                PropLog.WriteTextLog("*Info* " & 追加文字 & "cAdo:SQL Server のコネクションが切断されました")
            End If
        End If
        ''stateを退避
        Me.conStatus = e.CurrentState
    End Sub

    Public Function OpenAdo() As System.Data.SqlClient.SqlConnection
        Dim sql As String
        Dim tryCount As Integer
        Dim IsOpen済み As Boolean

        IsOpen済み = False
        ' The loop runs exactly once, so a failed open is not retried here.
        For tryCount = 0 To 0 Step -1
            If IsOpen済み = True Then Exit For
            Try
                ''接続文字列の作成

                sql = makeConnectionString()

                ' The first call creates the connection and hooks StateChange once. Later calls
                ' reuse it and close it first if it is open, since Open throws on an already open
                ' connection.
                If con Is Nothing Then
                    con = New SqlConnection(sql)
                    ''State変化イベントの登録
                    AddHandler con.StateChange, AddressOf conStateChange
                Else
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End If

                ''コネクション・錠前・開始
                PropDB.IsConnectionError = False
                ' The error flag is cleared just before opening and set again in the handler, so
                ' it reflects only this attempt.
                con.Open()

                IsOpen済み = True
            Catch ex As Exception
                MsgBox("サーバーに接続できなかったか、データベースが存在しません。- (サーバー名：" & PropRes.SQL_ServerName & _
                       " データベース名：" & PropRes.SQL_DbName & ")" & vbCr _
                       & vbCr & "エラー要因：" & Err.Description)
                Err.Clear()
                PropDB.IsConnectionError = True
                ' Unless the caller set IsIgnoreConnectionError, a failure calls fc.aシステム関係.強制終了;
                ' the flag is then reset, so it excuses one failure only.
                If PropDB.IsIgnoreConnectionError = False Then
                    fc.aシステム関係.強制終了()
                End If
                PropDB.IsIgnoreConnectionError = False
            End Try
        Next

        ''コネクションが作成されていない場合はdisposeする
        If Me.conStatus <> ConnectionState.Open Then
            con.Dispose()
            con = Nothing
        End If
        ''
        Return con

    End Function

    ''' <summary>
    ''' Stores the result in the shared ServerDateTime as well as returning it.
    ''' </summary>
    Public Function Getサーバーの現在時刻() As DateTime
        Dim sql As String
        Dim flg As Boolean
        Dim fString As String
        Dim reccnt As Integer
        Dim 旧タイムアウト秒数 As String

        旧タイムアウト秒数 = IniFc.GetString("MSEE", "タイムアウト秒数")

        fString = "DateStr"

        flg = False
        ServerDateTime = Date.MinValue
        ' reccnt counts remaining attempts. It starts at one and each pass uses one. The catch
        ' re-arms it for transport or timeout errors, so those retry without limit, while any
        ' other error ends the loop with Date.MinValue.
        reccnt = 1
        Do While flg = False AndAlso 1 <= reccnt
            reccnt = reccnt - 1
            Try
                ' Reopens through OpenAdo when there is no connection or when it is not open.
                If Me.con Is Nothing OrElse Me.con.State <> ConnectionState.Open Then
                    Me.con = OpenAdo()
                End If

                If Me.cmd Is Nothing = False Then
                    Me.cmd.Dispose()
                End If
                ' Any previous command is disposed before a new one is built on the current
                ' connection.
                Me.cmd = New SqlCommand("Select GetDate() as " & fString, Me.con)
                ' The command timeout is set only when a value is known; a retry after a timeout
                ' raises it.
                If "" <> 旧タイムアウト秒数 Then
                    Me.cmd.CommandTimeout = 旧タイムアウト秒数.ToInt
                End If

                ' This local reader hides the dr field, so the field is left untouched.
                Dim dr As SqlDataReader = cmd.ExecuteReader
                Me.EOF = Not dr.HasRows

                If dr.HasRows = True Then
                    dr.Read()
                    ' A NULL column yields Date.MinValue; otherwise the text is parsed by
                    ' DateJp.CDate.
                    If IsDBNull(dr(fString)) = True Then
                        ServerDateTime = Date.MinValue
                    Else
                        ServerDateTime = DateJp.CDate(dr(fString).ToString)
                    End If
                End If
                If dr.IsClosed = False Then
                    dr.Close()
                End If
                flg = True

            Catch ex As Exception
                ' Errors are classified by their Japanese message text; a transport error retries
                ' with the same timeout.
                If InStr(ex.Message, "トランスポート") > 0 Then
                    reccnt = 1
                ElseIf InStr(ex.Message, "タイムアウト") > 0 Then
                    reccnt = 1
                    ' The timeout grows on each retry: 0 becomes 90 seconds, and any other value
                    ' is tripled, e.g. 30 then 90 then 270.
                    If 0 = 旧タイムアウト秒数.ToInt Then
                        旧タイムアウト秒数 = "90"
                    Else
                        旧タイムアウト秒数 = (旧タイムアウト秒数.ToInt * 3)
                    End If
                End If
                ServerDateTime = Date.MinValue
            End Try
        Loop
        Getサーバーの現在時刻 = ServerDateTime

    End Function

    ''' <summary>
    ''' With an empty tblName, ensures the connection exists and closes any reader held in the dr
    ''' field; it returns True in each case.
    ''' </summary>
    Public Function GetRs_Select(tblName As String, Optional fieldsStr As String = "", Optional findStr As String = "", Optional orderStr As String = "") As Boolean

        Dim sql As String


        sql = "[レコード削除情報] Is Null"

        If "" = tblName Then

            '----------------------

            If con Is Nothing OrElse con.State = ConnectionState.Closed Then
                OpenAdo()
            End If

            If dr Is Nothing = False Then
                ' Finding a reader while the flag is set is reported once, and the flag is
                ' cleared.
                If IsGetRs禁止中 = True Then
                    Debug.Print("++++++++++++++++++++++++++++++++++++++++++++++++++++++GetRs()中に、再度GetRs()が呼ばれました")
                    IsGetRs禁止中 = False
                End If
                dr.Close()
            End If

            '----------------------
        End If

        Return True
    End Function

    Public Function GetString(fieldName As String) As String

        Return ""
    End Function

    ''' <summary>
    ''' 使うのなら、ダメだが
    ''' </summary>
    ''' <param name="disposing"></param>
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Runs cleanup once; disposedValue guards repeated calls.
        If Not Me.disposedValue Then
            If disposing Then
            End If

            If 0 <> 0 Then
            End If
            ' Only an open connection is closed and disposed; the reference is dropped either way.
            If Me.con IsNot Nothing AndAlso Me.con.State = ConnectionState.Open Then
                Me.con.Close()
                Me.con.Dispose()
            End If
            Me.con = Nothing
        End If
        Me.disposedValue = True
    End Sub

    Private disposedValue As Boolean '' 重複する呼び出しを検出するには

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Suppresses finalization because cleanup has already run.
        GC.SuppressFinalize(Me)
    End Sub

End Class
