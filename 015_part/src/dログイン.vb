' Runs a login dialog: the user picks a SQL Server host, a database name and a staff user, and the
' dialog checks that the server and database can be reached before it closes with an OK result.
' isNetwork接続OK runs before the user list is loaded and again at OK login, and it can create the
' database when the database is missing. The user list comes from the staff master table, is
' filtered by permission flags and is sorted by the nested comparer. The chosen server and
' database names are written back to shared ini-backed settings (PropIni, fc.IniFc), which the
' Load handler reads to fill the form. Holding Shift during several actions switches them to
' maintenance behaviour.
Imports FCLib
Imports FCLib.fc
Imports FCLib.Win32API
Imports FCLib.mAdo
Imports System.Windows.Forms
Imports FCLib.mFC
Imports FCLib.mSchema

Public Class dログイン

    ''' <summary>
    ''' Orders login candidates for the user combo: Nothing first, then admins, then surname
    ''' reading, then given-name reading.
    ''' </summary>
    Private Class cSortデータ_ログイン
        Implements IComparer(Of cデータ_ログイン)

        ''' <summary>
        ''' Compares admin flag, then SeiFurigana, then MeiFurigana. For example, a non-admin with
        ''' reading "あ" still sorts after an admin with reading "わ", because the admin check returns
        ''' before the readings are compared.
        ''' </summary>
        Public Function Compare(x As cデータ_ログイン, y As cデータ_ログイン) As Integer Implements IComparer(Of cデータ_ログイン).Compare

            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            End If

            If x.Is権限_Admin AndAlso Not y.Is権限_Admin Then
                Return -1
            ElseIf Not x.Is権限_Admin AndAlso y.Is権限_Admin Then
                Return 1
            End If

            ' Uses VB string relational operators, so the order follows the project's Option
            ' Compare setting; equal readings on both parts give 0.
            If x.SeiFurigana < y.SeiFurigana Then
                Return -1
            ElseIf x.SeiFurigana > y.SeiFurigana Then
                Return 1
            ElseIf x.MeiFurigana < y.MeiFurigana Then
                Return -1
            ElseIf x.MeiFurigana > y.MeiFurigana Then
                Return 1
            End If

            Return 0
        End Function
    End Class

    ''' <summary>
    ''' Set when the user agrees to force a connection after a failed reachability check, so later
    ''' calls to isNetwork接続OK skip the ping step.
    ''' </summary>
    Private isIgonerPing As Boolean = False
    ''' <summary>
    ''' Set to True when isNetwork接続OK has just created the database; it is public so it can be read
    ''' from outside the dialog.
    ''' </summary>
    Public IsCreateNewDatabase As Boolean = False

    ''' <summary>
    ''' Validates the user selection, records the database choice and edition flags, optionally runs
    ''' DB maintenance, checks the server and database, probes the connection, and closes with OK
    ''' only if the contract check also passes.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If cmbユーザ名.SelectedIndex < 0 Then
            MsgBox("ユーザーが選択されていません。 " & vbCrLf & _
                   "※ ユーザー名の右横にある「再取得」ボタンを押すと" & vbCrLf & _
                   "　 ユーザーの一覧が表示されます。")
            Exit Sub
        End If

        ' The typed database name goes to the ini key "db" and PropRes.SQL_DbName is cleared, even
        ' when the combo is disabled.
        If "" <> cmbデータベース名.Text Then
            Dim データベース名 As String
            データベース名 = cmbデータベース名.Text
            fc.IniFc.PutString("MSEE", "db", データベース名)
            PropRes.SQL_DbName = ""
            ' The combo is disabled by makeCmbデータベース名 when no db1..db50 entries exist, so the
            ' edition flags and history recording only run once a history exists.
            If cmbデータベース名.Enabled Then
                fc.Is老健版 = False
                fc.Is特養版 = False
                fc.Is小規模特養版 = False
                fc_.Is生活介護版_起動時パラメータ_GH版 = False
                fc_.Is生活介護版_起動時パラメータ_特定施設版 = False
                fc_.Is生活介護版_起動時パラメータ_地域密着型特定施設版 = False
                fc.Is介護医療院版 = False
                ' Keywords are tested in order and the first match wins. A name containing both
                ' "老健" and "GH" sets only the 老健 flag, and "小特" sets both the 特養 and 小規模特養 flags.
                If 0 < InStr(データベース名, "老健") Then
                    fc.Is老健版 = True
                ElseIf 0 < InStr(データベース名, "特養") Then
                    fc.Is特養版 = True
                ElseIf 0 < InStr(データベース名, "小特") Then
                    fc.Is特養版 = True
                    fc.Is小規模特養版 = True
                ElseIf 0 < InStr(UCase(データベース名), "GH") Then
                    fc_.Is生活介護版_起動時パラメータ_GH版 = True
                ElseIf 0 < InStr(データベース名, "特定") Then
                    fc_.Is生活介護版_起動時パラメータ_特定施設版 = True
                ElseIf 0 < InStr(データベース名, "地特") Then
                    fc_.Is生活介護版_起動時パラメータ_地域密着型特定施設版 = True
                ElseIf 0 < InStr(データベース名, "医療院") Then
                    fc.Is介護医療院版 = True
                End If

                ' Remembers the first empty slot among db1..db50 and cancels it if the name is
                ' already recorded (case-insensitive). For example, with db1="A", db2="" and
                ' db3="B", entering "b" writes nothing and entering "C" writes db2. When all 50
                ' slots are full, nothing is recorded.
                Dim i空きDbNum As Integer = 0
                For i As Integer = 1 To 50
                    Dim sDbName As String = fc.IniFc.GetString("MSEE", "db" & i)
                    If "" = sDbName AndAlso 0 = i空きDbNum Then
                        i空きDbNum = i
                    End If
                    If UCase(sDbName) = UCase(データベース名) Then
                        i空きDbNum = 0
                        Exit For
                    End If
                Next

                If 0 < i空きDbNum Then
                    fc.IniFc.PutString("MSEE", "db" & i空きDbNum, データベース名)
                End If
            End If
        End If

        ' With Shift held, maintenance with forced column checks runs unless the password equals
        ' the login-count-clear password or the fixed literal. The forced flag is reset right
        ' after the call.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If RunTOP画面.Getログインユーザー数クリア_パスワード() = Me.PasswordTextBox.Text Then
                'なにもしない
            ElseIf Me.PasswordTextBox.Text <> "!""""###" Then
                'シフトキーダウンログインについて「ファンクション部のキー操作事項（表示切替について）」を参照
                MsgBox("ログイン後、DBのメンテナンスを行います")
                mMaintenance.Is強制DBカラム更新チェック = True
                mMaintenance.DoMaintenance(Nothing, Nothing)
                mMaintenance.Is強制DBカラム更新チェック = False
            End If
        End If

        ' Byte length differing from character count is treated as full-width input; the user may
        ' still continue.
        If fc.s文字関係.ByteLengthFromString(Me.PasswordTextBox.Text) <> Len(Me.PasswordTextBox.Text) Then
            If MsgBoxResult.No = MsgBox("パスワードに全角文字が含まれてます。" & vbCr & "続行しますか？", MsgBoxStyle.YesNo) Then Exit Sub
        End If

        Dim isログイン成功 = False
        ' The wait cursor stays for the network check and probe. An early Exit Sub leaves the
        ' dialog open.
        Using New cWaitカーソル(Me, True)
            Dim IsvalidNetwork = isNetwork接続OK()
            If Not IsvalidNetwork Then Exit Sub
            Try
                _AdoObj_ReNew(False)
                With AdoObj_Seq
                    ' The version query only proves the connection works; any failure lands in the
                    ' Catch and shows the server name.
                    .GetRs("Select @@Version")
                    If Me.chkログイン名を記憶.Checked Then
                        PropIni.IniLoginUserOption = "ON"
                    Else
                        PropIni.IniLoginUserOption = ""
                        PropIni.IniLoginUserName = ""
                        PropIni.IniLoginUserSimei = ""
                    End If
                End With
                ' Marked successful on connect even if the contract check below then keeps the
                ' dialog open.
                PropRes.IsSQL_Server_ログイン成功 = True
                If Not Isファーストケア解約済み() Then
                    isログイン成功 = True
                End If
            Catch ex As Exception
                ' The literal 'sa' is removed from the driver's message before it is shown.
                MsgBox("サーバー(" & PropIni.MSEE_ServerName & ")に接続できませんでした" & vbCr & Replace(ex.Message, "'sa'", ""))
            End Try
        End Using

        If isログイン成功 Then
            PropRes.IsSQL_Server_ログイン成功 = True
        Else
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    'サーバーとデータベースへの接続をチェック
    Private Function isNetwork接続OK() As Boolean
        ' Returns True only when the database named in PropIni.MSEE_DbName exists on the server,
        ' after possibly offering to create it; every failure path shows its own message.
        Dim isDBが存在する = False
        Dim flag = False
        Try
            ' An empty server box falls back to this computer's name; the name is then uppercased
            ' so the local/remote comparison below ignores case.
            PropIni.MSEE_ServerName = cmbサーバー名.Text
            If "" = PropIni.MSEE_ServerName Then
                PropIni.MSEE_ServerName = fc.nネットワーク関係.コンピュータ名()
            End If
            PropIni.MSEE_ServerName = UCase(PropIni.MSEE_ServerName)

            If fc.s文字関係.ByteLengthFromString(PropIni.MSEE_ServerName) <> Len(PropIni.MSEE_ServerName) Then
                If MsgBoxResult.No = MsgBox("サーバー名は全て半角英数字でないと接続が失敗する可能性があります。" & vbCr & _
                                            "それでも、続行しますか？", MsgBoxStyle.YesNo) Then
                    Return False
                End If
            End If


            ' A remote server needs a working network. A local server instead has its SQL Server
            ' and Browser services checked, unless the ini disables that check.
            If UCase(fc.nネットワーク関係.コンピュータ名) <> PropIni.MSEE_ServerName Then
                If False = fc.nネットワーク関係.Isネットワークに接続済み() Then
                    MsgBox("別のコンピュータ( " & PropIni.MSEE_ServerName & " )に接続しようとしていますが、ネットワークが使用できません。" & vbCr & _
                           "FirstCare Ver7 をご使用前に LAN の構築を行う必要があります。")
                    Return False
                End If
                ' flag is True only around the ping call, so an exception there gets the "not
                ' found, force?" prompt in the Catch rather than the plain "cannot connect"
                ' message.
                If isIgonerPing = False Then
                    flag = True
                    If False = fc.nネットワーク関係.IsPing成功(PropIni.MSEE_ServerName) Then
                    End If
                    flag = False
                End If
            Else
                'SQLサービスのチェック
                If PropIni.IsSQLServer起動確認なし Then
                Else
                    ' An empty install folder means no local database install. Holding Shift lets
                    ' the check continue anyway.
                    Dim インストールフォルダー = PropDB.MSEE_インストールフォルダ
                    If "" = インストールフォルダー Then
                        MsgBox("このPCには、ファーストケアVer7のデータベースがインストールされていません。")
                        If My.Computer.Keyboard.ShiftKeyDown Then
                        Else
                            Return False
                        End If
                    End If
                    ' Takes the service-name prefix up to and including "$" ("MSSQL$") and appends
                    ' the configured instance name to form the service to check.
                    Dim instance = Mid("MSSQL$FIRSTCAREV6", 1, InStr("MSSQL$FIRSTCAREV6", "$"))
                    instance = instance & PropIni.GetString("MSEE", "Instance", "firstCare.ini")

                    mSQLServerサービス開始確認.parentForm = Me
                    ' parentForm is set first so the service helper can show its prompts over this
                    ' dialog.
                    If False = mSQLServerサービス開始確認.IsSQL_Serverサービス中(instance, True) Then
                        PropLog.SqlLogPut("SQL Serverサービス停止中", True)
                        Return False
                    End If

                    If False = mSQLServerサービス開始確認.IsSQL_Serverサービス中("SQLBrowser", True) Then
                        PropLog.SqlLogPut("SQL Server Browser サービス停止中", True)
                        Return False
                    End If

                End If
            End If
        Catch ex As Exception
            ' Answering Yes sets isIgonerPing and falls through to the database check. In the
            ' other branch the OK-only message also falls through rather than returning.
            If flag Then
                If New MsgBox_FC("サーバー( " & PropIni.MSEE_ServerName & " )が見つかりませんでした。" & vbCr & _
                                 " LAN内に上記のコンピュータが接続されているか確認してください。" & vbCr & vbCr & _
                                 "サーバーへの接続を強行しますか？", MsgBoxStyle.YesNo, "", "ヘルプデスク", "http://www.helpdesk.example/support/146.html").ShowDialog() = Windows.Forms.DialogResult.Yes Then
                    isIgonerPing = True
                Else
                    Return False
                End If
            Else
                With New MsgBox_FC("サーバー( " & PropIni.MSEE_ServerName & " )に接続できません。" & vbCr & _
                                   " LAN内に上記のコンピュータが接続されているか確認してください。" & vbCr & vbCr & _
                                   "サーバーへの接続を強行しますか？", MsgBoxStyle.OkOnly, "", "ヘルプデスク", "http://www.helpdesk.example/support/146.html")
                    .ShowDialog()
                End With
            End If
        End Try

        'データベースのチェック
        Try
            Dim dataBaseList As List(Of String) = Nothing
            Dim flag存在するDB有り = False
            ' Repeats until the database appears. Each accepted creation re-reads the list, so a
            ' creation that did not produce the database leads to the question being asked again.
            ' Answering No leaves the loop with the flag False.
            Do
                cAdo.GetDataBaseList(dataBaseList, "", "", 0)
                flag存在するDB有り = False
                For Each dbName As String In dataBaseList
                    If LCase(PropIni.MSEE_DbName) = LCase(dbName) Then
                        flag存在するDB有り = True
                        Exit For
                    End If
                Next
                If Not flag存在するDB有り Then
                    If "" <> PropDB.MSEE_インストールフォルダ Then
                        If MsgBoxResult.No = MsgBox("ファーストケアVer7のデータベースが作成されていません。" & vbCr & "新規にデータベース(" & PropIni.MSEE_DbName & ")を作成しますか？", MsgBoxStyle.YesNo) Then
                            Exit Do
                        End If
                        ' The wait cursor is attached to the main frame form while the database
                        ' and its tables are built.
                        Using New cWaitカーソル(Run.メインフレームForm, True)
                            createNormalDataBase()
                        End Using
                        ' Records the creation so the caller can tell a fresh database from an
                        ' existing one.
                        Me.IsCreateNewDatabase = True
                    Else
                        MsgBox("サーバー(" & PropIni.MSEE_ServerName & ") に データベース<" & PropIni.MSEE_DbName & ">が作成されていません。 - 0件のデータベース")
                        Return False
                    End If
                End If
            Loop Until flag存在するDB有り
            If Not flag存在するDB有り Then
                Dim msg = "サーバー(" & PropIni.MSEE_ServerName & ") に データベース<" & PropIni.MSEE_DbName & ">が作成されていません。 - 未定義のデータベース"
                ' Lists at most 20 names. With 25 databases, names 0..19 are shown and then "...他
                ' 5 件", because the count is 25 minus i=20.
                For i As Integer = 0 To dataBaseList.Count - 1
                    If 20 = i Then
                        msg = msg & vbCr & "...他 " & dataBaseList.Count - i & " 件"
                        Exit For
                    End If
                    msg = msg & vbCr & dataBaseList(i)
                Next
                MsgBox(msg)
                Return False
            Else
                isDBが存在する = True
            End If
        Catch ex As Exception
            MsgBox("サーバー( " & PropIni.MSEE_ServerName & " )に接続できません。" & vbCr & _
                   " LAN内に上記のコンピュータが接続されているか確認してください。" & vbCr & vbCr & _
                   "詳細：" & ex.Message)
            Return False
        End Try
        ' The ADO object is renewed after the checks, presumably so later queries use the current
        ' server and database settings.
        _AdoObj_ReNew(False)
        Return isDBが存在する
    End Function

    ''' <summary>
    ''' Fills the server combo with hosts reported by SqlDataSourceEnumerator whose instance name
    ''' matches the configured MSEE_InstanceName (case-insensitive).
    ''' </summary>
    Private Sub btnサーバー名取得_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnサーバー名取得.Click
        Using New cWaitカーソル(Me, True)
            cmbサーバー名.Items.Clear()

            Dim server As New cSqlString
            Dim SQLsDataSources As System.Data.Sql.SqlDataSourceEnumerator = System.Data.Sql.SqlDataSourceEnumerator.Instance()
            Dim dtSources As System.Data.DataTable = SQLsDataSources.GetDataSources()
            Dim server名 As String
            ' Column names are matched case-insensitively; DBNull values leave the server or
            ' instance name empty.
            For Each row As DataRow In dtSources.Rows
                server名 = ""
                Dim Instance名 As String = ""
                For Each column As DataColumn In dtSources.Columns
                    If UCase("ServerName") = UCase(column.ColumnName) Then
                        If Not IsDBNull(row(column)) Then
                            server名 = row(column)
                        End If
                    ElseIf UCase("InstanceName") = UCase(column.ColumnName) Then
                        If Not IsDBNull(row(column)) Then
                            Instance名 = row(column)
                        End If
                    End If
                    If UCase(PropIni.MSEE_InstanceName) = UCase(Instance名) Then
                        server.Add(server名, True, "", ",", "")
                    End If
                Next
            Next
            ' Items come from cSqlString.List, which was filled by the Add calls above.
            For Each sServer名 As String In server.List
                cmbサーバー名.Items.Add(sServer名)
            Next

            _DoEvents()
            SendMessage(cmbサーバー名.Handle, 335, -1, 0)
        End Using
    End Sub

    ''' <summary>
    ''' Showing the password sets PasswordChar to the null char; hiding it restores "*".
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkパスワード表示.CheckedChanged
        If chkパスワード表示.Checked Then
            'チェックボックスにチェックが入っているとき
            PasswordTextBox.PasswordChar = vbNullChar
        Else
            'チェックボックスにチェックが入ってないとき
            PasswordTextBox.PasswordChar = "*"c
        End If
    End Sub

    Private Sub btnユーザー名取得_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnユーザー名取得.Click
        Using New cWaitカーソル(Me, True)
            ' The selected database is saved to the ini before the connection check, so that check
            ' and the user query use it.
            If 0 <= Me.cmbデータベース名.SelectedIndex Then
                fc.IniFc.PutString("MSEE", "db", Me.cmbデータベース名.SelectedItem)
            End If
            Dim IsvalidNetwork = isNetwork接続OK()
            If Not IsvalidNetwork Then Exit Sub

            ' The user list is built only after the server and database are confirmed.
            makeComboログインユーザー名()
            _DoEvents()
            SendMessage(cmbユーザ名.Handle, 335, -1, 0)
        End Using
    End Sub


    ''' <summary>
    ''' Closing without an OK result asks for confirmation. Yes closes with Cancel, and No keeps the
    ''' dialog open through e.Cancel.
    ''' </summary>
    Private Sub dログイン_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            '正常終了
        ElseIf vbYes = MsgBox("終了しますか？", MsgBoxStyle.YesNo) Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub dログイン_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the remembered user as the only combo item. The name "admin" is rebuilt from
        ' createAdmin; its password is prefilled only in debug builds.
        If String.IsNullOrEmpty(PropIni.IniLoginUserName) Then
            Me.cmbユーザ名.SelectedIndex = -1
        Else
            If "admin" = PropIni.IniLoginUserName Then
                Dim data = createAdmin()
                Me.cmbユーザ名.Items.Add(New cComboData(data.Sei, data.SyokuinCode))
                Me.cmbユーザ名.SelectedIndex = 0
                If _IsDebug() Then
                    Me.PasswordTextBox.Text = data.Password
                End If
            Else
                Me.cmbユーザ名.Items.Add(New cComboData(PropIni.IniLoginUserSimei, PropIni.IniLoginUserName))
                Me.cmbユーザ名.SelectedIndex = 0
            End If
        End If

        ' The checkbox is ticked only when the saved option is exactly "ON".
        Me.chkログイン名を記憶.Checked = "ON" = PropIni.IniLoginUserOption
        Me.cmbサーバー名.Text = PropIni.MSEE_ServerName

        Me.lblバージョン.Text = "FirstCare Ver" & fc.aシステム関係.バージョン番号
        Me.Text = fc.IniFc.GetString("MSEE", "db") & "にログイン..."

        ' The instance label stays empty for the default instance name and otherwise shows the
        ' name in parentheses.
        Me.lblインスタンス名.Text = IIf("FIRSTCAREV6" = UCase(PropIni.MSEE_InstanceName), "", "(" & PropIni.MSEE_InstanceName & ")")

        makeCmbデータベース名(cmbデータベース名)
    End Sub

    ''' <summary>
    ''' Fills the database combo with the default name first and then every recorded db1..db50 name
    ''' except the default, selects the default, and disables the combo when no history exists.
    ''' </summary>
    Private Sub makeCmbデータベース名(ByVal combo As ComboBox)
        With Me.cmbデータベース名
            Dim sDefaultName = fc.IniFc.GetString("MSEE", "db")
            ' With no ini value, the default is "FirstCareV7" plus an edition suffix chosen from
            ' the flags in the order 生活介護, 老健, 特養, 医療院.
            If "" = sDefaultName Then
                sDefaultName = "FirstCareV7"
                If fc.Is生活介護版 Then
                    sDefaultName = sDefaultName & "_生活介護版"
                ElseIf fc.Is老健版 Then
                    sDefaultName = sDefaultName & "_老健版"
                ElseIf fc.Is特養版 Then
                    sDefaultName = sDefaultName & "_特養版"
                ElseIf fc.Is介護医療院版 Then
                    sDefaultName = sDefaultName & "_医療院"
                End If
            End If
            .Items.Add(sDefaultName)
            Dim flag記録あり = False
            For i As Integer = 1 To 50
                Dim sDbName As String = fc.IniFc.GetString("MSEE", "db" & i)
                If "" <> sDbName Then
                    flag記録あり = True
                    ' This comparison is case-sensitive, so a recorded name that differs from the
                    ' default only in case appears twice.
                    If sDbName <> sDefaultName Then
                        .Items.Add(sDbName)
                    End If
                End If
            Next
            Me.cmbデータベース名.SelectedIndex = 0

            If Not flag記録あり Then
                Me.cmbデータベース名.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reads every staff row and keeps those with admin, home-care-support, service-provision or
    ''' residence rights. It adds a synthetic admin when no admin was kept, then sorts with
    ''' cSortデータ_ログイン.
    ''' </summary>
    Private Function makeログインユーザ_リスト() As List(Of cデータ_ログイン)
        Dim データリスト As New List(Of cデータ_ログイン)
        Dim IsAdmin追加 = False
        With AdoObj_Seq
            _DoEvents()
            ' Detects whether the 訪問介護 permission column exists, so the home-service permission
            ' reads below happen only then.
            Dim ColList = .GetColumnList("M_登録情報_職員")
            Dim is訪問介護がある = False
            For Each colName In ColList
                If "権限_訪問介護" = colName Then
                    is訪問介護がある = True
                    Exit For
                End If
            Next
            ' Each GetColInf fills the sz variable for an optional column. A non-empty value is
            ' treated as the column existing and guards the matching GetBoolean calls.
            Dim z高齢者専用住宅版 = "権限_高齢者専用住宅版" : Dim sz高齢者専用住宅版 As String = "" : Dim nz高齢者専用住宅版 As Integer = 0
            .GetColInf("M_登録情報_職員", 0, z高齢者専用住宅版, sz高齢者専用住宅版, nz高齢者専用住宅版)
            Dim z小規模特養 = "権限_小規模特養" : Dim sz小規模特養 As String = "" : Dim nz小規模特養 As Integer = 0
            .GetColInf("M_登録情報_職員", 0, z小規模特養, sz小規模特養, nz小規模特養)
            Dim z地域特定 = "権限_地域特定" : Dim sz地域特定 As String = "" : Dim nz地域特定 As Integer = 0
            .GetColInf("M_登録情報_職員", 0, z地域特定, sz地域特定, nz地域特定)
            Dim z短期GH = "権限_短期認知GH" : Dim sz短期GH As String = "" : Dim nz短期GH As Integer = 0
            .GetColInf("M_登録情報_職員", 0, z短期GH, sz短期GH, nz短期GH)
            Dim z短期特定 = "権限_短期特定" : Dim sz短期特定 As String = "" : Dim nz短期特定 As Integer = 0
            .GetColInf("M_登録情報_職員", 0, z短期特定, sz短期特定, nz短期特定)

            ' All rows are read; the 有効フラグ check happens later in makeComboログインユーザー名.
            .GetRs_SelectAll("M_登録情報_職員", "", "")

            Do Until .EOF
                Dim データ As New cデータ_ログイン
                データ.IsYuko = .GetBoolean("有効フラグ")
                データ.SyokuinCode = .GetString("職員コード")
                データ.Sei = .GetString("職員名称_姓")
                データ.Mei = .GetString("職員名称_名")
                データ.SeiFurigana = .GetString("職員名称_姓F")
                データ.MeiFurigana = .GetString("職員名称_名F")
                データ.Is権限_Admin = .GetBoolean("権限_Admin")
                データ.Is権限_居宅介護支援 = .GetBoolean("権限_居宅介護支援版")

                ' b居住 becomes True if any residential or facility permission is set, including
                ' optional columns that exist.
                Dim b居住 = False
                If .GetBoolean("権限_短期老健") OrElse .GetBoolean("権限_保健施設") OrElse
                        .GetBoolean("権限_短期生活") OrElse .GetBoolean("権限_福祉施設") OrElse
                        .GetBoolean("権限_特定施設") OrElse .GetBoolean("権限_認知GH") OrElse
                    .GetBoolean("権限_短期医療院") OrElse .GetBoolean("権限_介護医療院") OrElse
                        False Then
                    b居住 = True
                End If

                If "" <> sz小規模特養 Then
                    b居住 = b居住 Or .GetBoolean(z小規模特養)
                End If
                If "" <> sz地域特定 Then
                    b居住 = b居住 Or .GetBoolean(z地域特定)
                End If
                If "" <> sz短期GH Then
                    b居住 = b居住 Or .GetBoolean(z短期GH)
                End If
                If "" <> sz短期特定 Then
                    b居住 = b居住 Or .GetBoolean(z短期特定)
                End If
                ' Without residential rights, service provision needs either 居宅サービス提供版 or, when
                ' the column exists, one of the home or day service permissions. Otherwise GoTo
                ' skips setting Is権限_サービス提供. For example, a row with only 権限_訪問入浴 True still
                ' qualifies.
                If Not b居住 Then
                    If Not .GetBoolean("権限_居宅サービス提供版") Then
                        If is訪問介護がある Then
                            If .GetBoolean("権限_訪問介護") OrElse _
                                    .GetBoolean("権限_訪問入浴") OrElse _
                                    .GetBoolean("権限_訪問リハ") OrElse _
                                    .GetBoolean("権限_通所介護") OrElse _
                                    .GetBoolean("権限_通所リハ") OrElse _
                                    .GetBoolean("権限_福祉用具") OrElse _
                                    .GetBoolean("権限_療養指導") OrElse _
                                    .GetBoolean("権限_夜間訪問") OrElse _
                                    .GetBoolean("権限_認知通所") OrElse _
                                    .GetBoolean("権限_小規模多") OrElse _
                                    False Then
                            Else
                                GoTo Loop_Next
                            End If
                        Else
                            GoTo Loop_Next
                        End If
                    End If
                End If
                データ.Is権限_サービス提供 = True
Loop_Next:
                ' Residence rights are read from the optional 高齢者専用住宅版 column and apply whether or
                ' not the service check jumped here.
                If "" <> sz高齢者専用住宅版 Then
                    データ.Is権限_居住 = .GetBoolean(z高齢者専用住宅版)
                End If

                ' Rows with none of the four rights jump to Loop_End and are not added, but the
                ' cursor still advances.
                If データ.Is権限_Admin OrElse データ.Is権限_居宅介護支援 Then
                ElseIf データ.Is権限_サービス提供 Then
                ElseIf データ.Is権限_居住 Then
                Else
                    GoTo Loop_End
                End If

                データリスト.Add(データ)
                If データ.Is権限_Admin Then
                    IsAdmin追加 = True
                End If
Loop_End:
                .MoveNext()
                _DoEvents()
            Loop
        End With
        ' Inserted when the table yields no admin, including an empty table, so an admin login is
        ' always offered.
        If 0 = データリスト.Count OrElse Not IsAdmin追加 Then
            データリスト.Insert(0, createAdmin())
        End If
        データリスト.Sort(New cSortデータ_ログイン)
        Return データリスト
    End Function

    ''' <summary>
    ''' Builds the built-in admin entry: an admin that is valid, with surname and password both
    ''' taken from the code "admin".
    ''' </summary>
    Private Function createAdmin() As cデータ_ログイン
        Dim data = New cデータ_ログイン
        With data
            .Is権限_Admin = True
            .IsYuko = True
            .SyokuinCode = "admin"
            .Sei = .SyokuinCode
            .Password = .SyokuinCode
        End With
        Return data
    End Function

    ''' <summary>
    ''' Changes are ignored while the combo is not visible; otherwise the selected text becomes the
    ''' configured server name.
    ''' </summary>
    Private Sub cmbサーバー名_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbサーバー名.SelectedIndexChanged
        If Not cmbサーバー名.Visible Then
            Exit Sub
        End If
        PropIni.MSEE_ServerName = cmbサーバー名.Text
    End Sub

    ''' <summary>
    ''' Rebuilds the user combo from makeログインユーザ_リスト; any failure during the query is reported
    ''' instead of thrown.
    ''' </summary>
    Private Sub makeComboログインユーザー名()
        Try
            Dim collection As ComboBox.ObjectCollection = cmbユーザ名.Items
            collection.Clear()

            Dim データリスト = makeログインユーザ_リスト()

            For Each データ In データリスト
                With データ
                    ' Only entries with IsYuko True are added; each shows "surname given-name"
                    ' with the staff code as the internal key.
                    If .IsYuko AndAlso (.Is権限_Admin OrElse .Is権限_居宅介護支援 OrElse .Is権限_サービス提供 OrElse .Is権限_居住) Then
                        cmbユーザ名.Items.Add(New cComboData(.Sei & " " & .Mei, .SyokuinCode))
                    ElseIf fc.Is施設系 Then
                        If .IsYuko Then
                            cmbユーザ名.Items.Add(New cComboData(.Sei & " " & .Mei, .SyokuinCode))
                        End If
                    End If
                End With
            Next
            collection = Nothing
        Catch ex As Exception
            MsgBox("ユーザーの一覧を取得できませんでした。" & vbCr & "詳細：" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears any earlier password whenever the selection changes; in debug builds selecting the
    ''' admin code fills it in. Focus then moves to the password box.
    ''' </summary>
    Private Sub cmbユーザ名_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbユーザ名.SelectedIndexChanged
        If Not cmbユーザ名.Visible Then
            Exit Sub
        End If

        '前回のを消してから・・
        Me.PasswordTextBox.Text = ""

        'Debug用
        If _IsDebug() Then
            Dim code = LCase(CType(cmbユーザ名.SelectedItem, cComboData).内部キー)
            If "admin" = code Then
                Me.PasswordTextBox.Text = code
            End If
        End If
        PasswordTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Creates the database named by PropIni.MSEE_DbName, then its tables from the embedded
    ''' facility-version SQL script. The success message appears only when both steps succeed.
    ''' </summary>
    Private Sub createNormalDataBase()
        If MSEE_CreateDataBase(PropIni.MSEE_DbName, True) Then
            If CreateFirstCareTables(My.Resources.CreateTable_SQL_V6_施設版) Then
                MsgBox("データベースの作成は、成功しました。")
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnリモート保守.Click
        'DBメンテナンスは、ログインと同じパスワードの確認を経た管理者だけ（確認できないときはリモート保守へ）
        Dim isAdmin As Boolean = False
        Try
            ' Any exception during the check, such as a non-cComboData item, leaves isAdmin False.
            isAdmin = My.Computer.Keyboard.ShiftKeyDown AndAlso 0 <= Me.cmbユーザ名.SelectedIndex AndAlso
                RunTOP画面.Isパスワード一致(CType(Me.cmbユーザ名.SelectedItem, cComboData).内部キー, Me.PasswordTextBox.Text) AndAlso PropRes.IsUserAdmin
        Catch ex As Exception
        End Try
        If isAdmin Then
            ' Shift is read again here, so releasing it after the check falls through to the
            ' browser branch. The maintenance dialog opens modeless with the current server and
            ' database names.
            If My.Computer.Keyboard.ShiftKeyDown Then
                Dim dlg As New dlgDBメンテナンス
                With dlg
                    If "" <> Me.cmbサーバー名.Text Then
                        .ログイン_コンピュータ名 = Me.cmbサーバー名.Text
                    End If
                    If Nothing IsNot Me.cmbデータベース名.SelectedItem Then
                        .ログイン_データベース名 = DirectCast(Me.cmbデータベース名.SelectedItem, String)
                    End If
                    .Show()
                End With
                Exit Sub
            End If
        End If
        ' Without admin rights, Shift chooses the remote-control page and otherwise the
        ' remote-control manual opens.
        If My.Computer.Keyboard.ShiftKeyDown Then
            fc.aシステム関係.ブラウザをIE限定で開く("http://remote.example/care") 'RemoteControll
        Else
            fc.aシステム関係.ブラウザをIE限定で開く("http://www.helpdesk.example/support/toremote.html") 'RemoteControllマニュアル
        End If
    End Sub

    ''' <summary>
    ''' The button caption chooses the action: a caption containing "パスワード" clears every user's
    ''' password and forces the application to exit; otherwise the login-user count is cleared.
    ''' </summary>
    Private Sub btnメンテナンス_Click(sender As Object, e As EventArgs) Handles btnメンテナンス.Click
        If InStr(btnメンテナンス.Text, "パスワード") > 0 Then
            RunTOP画面.Clear全ユーザーのパスワード()
            MsgBox("全ユーザーの「パスワード」をクリアしました。" & vbCr & "終了後、次回起動時から適用されます。")
            fc.aシステム関係.強制終了()
        Else
            RunTOP画面.Clearログイン数()
            MsgBox("「ログインユーザー数」をクリアしました。")
        End If
    End Sub

    ''' <summary>
    ''' Returns True and shows message 1085 when a cancellation code is stored, which keeps OK_Click
    ''' from marking the login as successful.
    ''' </summary>
    Private Function Isファーストケア解約済み() As Boolean
        Dim sCode As String = PropDB.FC_解約コード

        ' When a code exists, the auth number must have at least two hyphen-separated parts,
        ' because words(1) is read.
        Dim words() As String = Split(PropDB.FC_認証番号, "-")
        If sCode <> "" Then
            '不正解約しようとした場合
            Dim value As String = _
                         Microsoft.VisualBasic.Right("0000000000" & (Val(sCode) - Val(words(1))), 10)
            ' The code minus the auth number's second part is zero-padded to 10 digits and read as
            ' YYMMDDhhmm. If it is a valid date it is shown in Japanese-era form; otherwise "?" is
            ' put before the raw digits.
            Dim datetime As DateTime
            If DateJpModule.IsDate("20" & Mid(value, 1, 2) & "-" & Mid(value, 3, 2) & "-" & _
                       Mid(value, 5, 2) & " " & Mid(value, 7, 2) & ":" & Mid(value, 9, 2)) Then
                datetime = DateJp.CDate("20" & Mid(value, 1, 2) & "-" & Mid(value, 3, 2) & "-" & _
                       Mid(value, 5, 2) & " " & Mid(value, 7, 2) & ":" & Mid(value, 9, 2))
                value = fc.d日付関係.和暦YMDHM(datetime)
            Else
                value = "?" & value
            End If

            Call PropMsg.Show("1085", MsgBoxStyle.OkOnly, "実行日時：" & value & _
                              vbCr & vbCr & "解約コード：" & sCode)
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' The title follows the selected database; SelectedItem is cast as a String.
    ''' </summary>
    Private Sub cmbデータベース名_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbデータベース名.SelectedIndexChanged
        Me.Text = DirectCast(Me.cmbデータベース名.SelectedItem, String) & "にログイン..."
    End Sub

    Private mIs処理中 As Boolean
    ''' <summary>
    ''' With Shift held, replaces the combo items with the server's databases filtered by the
    ''' executable name and edition keywords. mIs処理中 blocks re-entry while the list is rebuilt.
    ''' </summary>
    Private Sub cmbデータベース名_ドロップダウンリスト(sender As Object, e As EventArgs) Handles cmbデータベース名.DropDown
        If mIs処理中 Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then
            mIs処理中 = True
            Dim list As New List(Of String)
            cAdo.GetDataBaseList(list, "", "", 0)
            list.Sort()
            Dim sEXEname = UCase(fc.aシステム関係.実行時のEXE名)      'WinFCv6か　ほかPatch version確認プログラムから起動した時は・・WinFCv6S を返す
            ' A trailing "S" on the executable name is dropped, so "WINFCV6S" is matched as
            ' "WINFCV6".
            If "S" = Mid(sEXEname, Len(sEXEname)) Then
                sEXEname = Mid(sEXEname, 1, Len(sEXEname) - 1)
            End If
            ' Iterates from the end so that RemoveAt at the current index does not shift entries
            ' not yet visited.
            Dim it As New cFor(Of String)(list, cFor(Of String).en処理順.最後から)
            For Each dbname As String In it
                ' Names not starting with the executable name (case-insensitive) are dropped. The
                ' remaining names are kept only if they contain one of the edition keywords.
                If sEXEname <> UCase(Mid(dbname, 1, Len(sEXEname))) Then
                    list.RemoveAt(it._pInt処理中Index)
                ElseIf fc.Is施設系 Then
                    If 0 = InStr(dbname, "生活介護") AndAlso 0 = InStr(dbname, "_生活") Then
                        If 0 = InStr(dbname, "地特") AndAlso 0 = InStr(dbname, "特定") AndAlso 0 = InStr(UCase(dbname), "GH") Then
                            If 0 = InStr(dbname, "特養") AndAlso 0 = InStr(dbname, "老健") AndAlso 0 = InStr(dbname, "小特") Then
                                If 0 = InStr(dbname, "医療院") Then
                                    list.RemoveAt(it._pInt処理中Index)
                                End If
                            End If
                        End If
                    End If
                Else
                    If 0 < InStr(dbname, "生活介護") OrElse 0 < InStr(dbname, "_生活") Then
                    ElseIf 0 < InStr(dbname, "地特") OrElse 0 < InStr(dbname, "特定") OrElse 0 < InStr(UCase(dbname), "GH") OrElse 0 < InStr(dbname, "特養") Then
                    ElseIf 0 < InStr(dbname, "老健") OrElse 0 <> InStr(dbname, "小特") OrElse 0 <> InStr(dbname, "医療院") Then
                    Else
                        list.RemoveAt(it._pInt処理中Index)
                    End If
                End If
            Next
            ' When nothing survives the filter, the existing items stay, the guard is reset and a
            ' message is shown.
            If 0 = list.Count Then
                MsgBox(sEXEname & "_XXX のデータベースは存在しません")
                mIs処理中 = False
                Exit Sub
            End If
            With Me.cmbデータベース名.Items
                .Clear()
                For Each dbname As String In list
                    .Add(dbname)
                Next
            End With
            mIs処理中 = False
        End If
    End Sub

End Class
