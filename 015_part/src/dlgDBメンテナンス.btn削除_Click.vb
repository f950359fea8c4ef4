' Handles the database maintenance dialog's actions against SQL Server: deleting and copying grid
' rows, building and running free SQL text, and attaching, detaching or dropping databases. Row
' actions read the table chosen in cmbテーブル名 and the rows of view結果表示. They send statements through
' fDB_ExecCmd and refresh the grid via btn検索_Click after a change. fDB_MakeSQL文 turns the
' condition grid view検索条件 into Select, Count, Max, Min, Delete or Update text for txtSQL文, which
' btnSQL文の実行 then runs. Connections come from fDB_GetConnectionString, shared by
' fDB_Select2DataSet and fDB_GetDatabaseList, and mIsDB更新不可 stays set while a query fills a
' DataSet.
Imports System.Data.SqlClient

Partial Public Class dlgDBメンテナンス
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 結果表示 欄で選択された行をテーブルから削除します。
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        ' Both no selection (-1) and the first list entry (0) stop here, so only entries from
        ' index 1 on can be a target table.
        If 0 >= Me.cmbテーブル名.SelectedIndex Then
            MsgBox("テーブル名を選択して下さい。")
            Exit Sub
        End If
        If view結果表示.CurrentRow Is Nothing Then
            MsgBox("行を選択して下さい。")
            Exit Sub
        End If

        ' Collects the 更新キー value of every selected row plus the current row, even when the
        ' current row is not highlighted; the Text output of cSqlString goes after Where, so the
        ' whole delete is one statement.
        Dim sqls As New FCLib.cSqlString
        For Each r As DataGridViewRow In view結果表示.Rows
            If r.Selected OrElse r.Equals(view結果表示.CurrentRow) Then
                sqls.Add(r.Cells("更新キー").Value.ToString, "'", ",", "")
            End If
        Next
        If sqls.IsEmpty Then
            '結果なし
            Return
        End If
        ' List.Length is the number of keys gathered, so the user confirms the exact row count
        ' before anything runs.
        If MsgBox(sqls.List.Length & "行を削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        Me.lblMsg.Text = ""
        ' c is the count returned by fDB_ExecCmd; the grid is searched again and the count
        ' reported only when it is positive.
        Dim c As Integer = fDB_ExecCmd(String.Format("Delete From [{0}] Where {1}", CStr(Me.cmbテーブル名.SelectedItem), sqls.Text("更新キー", False, False)), False)
        If 0 < c Then
            btn検索_Click(sender, e)
            MsgBox(c & "行 削除しました。")
            Me.lblMsg.Text = c & "行 削除しました。"
        End If
    End Sub

    ''' <summary>
    ''' 結果表示 欄で選択された行をテーブルに複写します。
    ''' </summary>
    Private Sub btn行複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn行複写.Click
        If 0 >= Me.cmbテーブル名.SelectedIndex Then
            MsgBox("テーブル名を選択して下さい。")
            Exit Sub
        End If
        If view結果表示.CurrentRow Is Nothing Then
            MsgBox("行を選択して下さい。")
            Exit Sub
        End If

        Dim sqls As New FCLib.cSqlString
        For Each r As DataGridViewRow In view結果表示.Rows
            If r.Selected OrElse r.Equals(view結果表示.CurrentRow) Then
                ' col名 and col値 are built in step for one row from every grid column except 更新キー,
                ' which is left out of the Insert.
                Dim col名 As String = ""
                Dim col値 As String = ""
                For i As Integer = 0 To view結果表示.Columns.Count - 1
                    If "更新キー" = view結果表示.Columns(i).Name Then Continue For

                    If "" <> col名 Then
                        col名 &= ","
                        col値 &= ","
                    End If
                    col名 &= "[" & view結果表示.Columns(i).Name & "]"
                    ' An empty value, which includes DBNull since its ToString is empty, becomes
                    ' NULL; other values are quoted with embedded quotes doubled, e.g. O'Neil
                    ' becomes 'O''Neil'.
                    If "" = r.Cells(i).Value.ToString Then
                        col値 &= "NULL"
                    Else
                        col値 &= "'" & Replace(r.Cells(i).Value.ToString, "'", "''") & "'"
                    End If
                Next
                ' The column list goes into List and the value list into ExtraList at the same
                ' index, which the Insert loop below pairs back up.
                sqls.Add(col名, "'", ",", col値)
            End If
        Next
        If sqls.IsEmpty Then
            '結果なし
            Return
        End If
        If MsgBox(sqls.List.Length & "行を複写しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        Me.lblMsg.Text = ""
        Dim c As Integer = 0
        ' One Insert runs per copied row, and c sums the counts that each call returns.
        For i As Integer = 0 To sqls.List.Length - 1
            c += fDB_ExecCmd(String.Format("Insert Into [{0}] ({1}) Values ({2})", CStr(Me.cmbテーブル名.SelectedItem), sqls.List(i), sqls.ExtraList(i)), False)
        Next

        If 0 < c Then
            btn検索_Click(sender, e)
            MsgBox(c & "行 複写しました。")
            Me.lblMsg.Text = c & "行 複写しました。"
        End If
    End Sub

    ''' <summary>
    ''' Each Build button puts the text from fDB_MakeSQL文 for one statement kind into txtSQL文
    ''' without running it; execution is left to btnSQL文の実行.
    ''' </summary>
    Private Sub btnUpdate文の組立て_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate文の組立て.Click
        txtSQL文.Text = fDB_MakeSQL文(enSQL文_タイプ.Update文)
    End Sub
    Private Sub btnDelete文の組立て_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete文の組立て.Click
        txtSQL文.Text = fDB_MakeSQL文(enSQL文_タイプ.Delete文)
    End Sub

    Private Sub btnSelect文の組立て_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect文の組立て.Click
        txtSQL文.Text = fDB_MakeSQL文(enSQL文_タイプ.Select文)
    End Sub

    Private Sub btnSelectCount文の組立て_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectCount文.Click
        txtSQL文.Text = fDB_MakeSQL文(enSQL文_タイプ.SelectCount文)
    End Sub

    Private Sub btnSelectMax文の組立て_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectMax文.Click
        txtSQL文.Text = fDB_MakeSQL文(enSQL文_タイプ.SelectMax文)
    End Sub

    Private Sub btnSelectMin文の組立て_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectMin文.Click
        txtSQL文.Text = fDB_MakeSQL文(enSQL文_タイプ.SelectMin文)
    End Sub


    Private Sub btnSQL文の実行_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSQL文の実行.Click
        If MsgBox("SQL文を実行しますか？", MsgBoxStyle.Question Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        ' GO separators at the start of a line become semicolons; Replace compares
        ' case-sensitively by default, so each of the four spellings is replaced separately, e.g.
        ' "A" & vbCrLf & "GO" becomes "A;".
        Dim sql文 = Trim(txtSQL文.Text)
        sql文 = Replace(sql文, vbCrLf & "GO", ";")
        sql文 = Replace(sql文, vbCrLf & "go", ";")
        sql文 = Replace(sql文, vbCrLf & "Go", ";")
        sql文 = Replace(sql文, vbCrLf & "gO", ";")

        ' Text starting with SELECT in any case, or mentioning sp_helpfile anywhere, is shown in
        ' the grid; the grid is given the raw textbox text, not the GO-converted sql文.
        If "SELECT " = UCase(Mid(sql文, 1, 7)) OrElse 0 < InStr(LCase(sql文), "sp_helpfile") Then
            f_ShowDataGridView(txtSQL文.Text, False)
            If 0 < view結果表示.Rows.Count Then
                s_remove最終行()
            End If
        Else
            '件数表示 あり
            Dim c As Integer = 0
            ' Holding Shift while clicking sends the text through the transaction-less variant
            ' instead of fDB_ExecCmd.
            If My.Computer.Keyboard.ShiftKeyDown Then
                c = fDB_ExecCmd_トランザクションなし(sql文)
            Else
                c = fDB_ExecCmd(sql文, False)
            End If
            If 0 < c Then
                MsgBox(c & "行 処理しました。")
                Me.lblMsg.Text = c & "行 処理しました。"
            End If
        End If
    End Sub

    ''' <summary>
    ''' ファイルを読み込んでアタッチします。
    ''' </summary>
    Private Sub btnアタッチDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnアタッチDB.Click

        With OpenFileDialog1
            .CheckFileExists = True       'ファイルの存在チェック
            .CheckPathExists = True       'パスの存在チェック
            .DefaultExt = "mdf"
            .InitialDirectory = ""
            .Filter = "SQL Server MDF ファイル(*.mdf)|*.mdf|全てのファイル(*.*)|*.*"
            If DialogResult.Cancel = .ShowDialog() Then
                Return
            End If

            ' The check only needs .mdf somewhere in the lowercased path, not at its end.
            If 0 = InStr(LCase(.FileName), ".mdf") Then
                MsgBox("ファイル拡張子が、「mdf」ではありません。")
                Return
            End If

            ' The database name is the file name after the last backslash, lowercased with .mdf
            ' removed; e.g. C:\data\Sales.MDF gives sales.
            Dim db名 As String = Mid(.FileName, InStrRev(.FileName, "\") + 1)
            db名 = Replace(LCase(db名), ".mdf", "")
            '確認
            If MsgBoxResult.No = MsgBox("「" & db名 & "」 をアタッチしますか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) Then
                Return
            End If

            'ログファイルの有無
            Dim msgfile As String = Replace(LCase(.FileName), ".mdf", "_log.ldf")
            ' If a log file named like sales_log.ldf sits beside the mdf, it is renamed to
            ' sales_log.ldf.bak, replacing any older .bak, and sp_attach_db is then given only the
            ' mdf path.
            If FCLib.fc.fファイル関係.Isファイルが存在(msgfile) Then
                Dim bakfile As String = msgfile & ".bak"
                If FCLib.fc.fファイル関係.Isファイルが存在(bakfile) Then
                    FCLib.fc.fファイル関係.ファイルを削除(bakfile)
                End If
                FCLib.fc.fファイル関係.ファイルの変名(msgfile, bakfile)
            End If

            'ファイルをアタッチする
            'master の databaseを接続対象にして，アタッチする。
            Dim c As Integer = fDB_ExecCmd_アタッチデタッチ専用("sp_attach_db '" & Replace(db名, "'", "''") & "','" & Replace(.FileName, "'", "''") & "'")
            ' Success is any result other than the code in エラー番号_ExecCommand; the name and path
            ' are passed with single quotes doubled.
            If エラー番号_ExecCommand <> c Then
                MsgBox("アタッチが成功しました。")
            End If
        End With
    End Sub

    Private Sub btnデタッチDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnデタッチDB.Click
        Dim db名 As String = ""

        ' Index 0 is treated like no selection here too.
        If 0 >= Me.cmbデタッチ専用データベース一覧.SelectedIndex Then
            MsgBox("デタッチするデータベースを選択してください。")
            Me.cmbデタッチ専用データベース一覧.Focus()
            Return
        End If

        db名 = Me.cmbデタッチ専用データベース一覧.SelectedItem
        If MsgBoxResult.No = MsgBox("「" & db名 & "」 をデタッチしますか？",
                           MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) Then
            Return
        End If
        'ファイルをデタッチする
        Dim c As Integer = fDB_ExecCmd_アタッチデタッチ専用("sp_detach_db '" & Replace(db名, "'", "''") & "'")
        ' As with attach, any result other than エラー番号_ExecCommand counts as success.
        If エラー番号_ExecCommand <> c Then
            MsgBox("デタッチが成功しました。")
        End If
    End Sub

    Private Sub btnデータベースの削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnデータベースの削除.Click
        Dim db名 As String = ""

        If 0 >= Me.cmbデタッチ専用データベース一覧.SelectedIndex Then
            MsgBox("完全削除するデータベースを選択してください。")
            Me.cmbデタッチ専用データベース一覧.Focus()
            Return
        End If

        db名 = Me.cmbデタッチ専用データベース一覧.SelectedItem
        If MsgBoxResult.No = MsgBox("「" & db名 & "」 データベースを完全に削除しますか？",
                           MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) Then
            Return
        End If

        '完全削除する
        Dim c As Integer = fDB_ExecCmd_アタッチデタッチ専用("drop database [" & Replace(db名, "]", "]]") & "]")
        ' The name is bracket-quoted with any ] doubled, e.g. a]b becomes [a]]b], and the result
        ' is checked against エラー番号_ExecCommand like attach and detach.
        If エラー番号_ExecCommand <> c Then
            MsgBox("データベースの完全削除が成功しました。")
        End If
    End Sub

    ''' <summary>
    ''' Fills a new DataSet table named K_TBL from sql文 and returns it, or Nothing when the query or
    ''' the connection fails; query errors are shown with the SQL text, connection errors with the
    ''' fDB_errConString form of the connection string.
    ''' </summary>
    Private Function fDB_Select2DataSet(ByVal sql文 As String,
                                        Optional ByVal is接続時にDB名を含めない As Boolean = False) As DataSet
        Dim oDst As DataSet = Nothing

        ' The wait cursor object lives for the whole call, including any error message boxes.
        Using New cWaitカーソル(Me, True)

            Dim connectionString As String = fDB_GetConnectionString(, , is接続時にDB名を含めない)

            Try
                ' The flag is True while the query runs, and reset however it ends.
                mIsDB更新不可 = True
                Using sqlCon As New SqlConnection(connectionString)
                    sqlCon.Open()
                    Try
                        Using da As New SqlDataAdapter(sql文, sqlCon)
                            oDst = New DataSet
                            da.Fill(oDst, "K_TBL")
                        End Using
                    Catch myex As Exception
                        MsgBox(myex.Message & vbCr & vbCr & sql文, MsgBoxStyle.Critical)
                        ' A failed Fill discards the partly built DataSet so callers get Nothing.
                        oDst = Nothing
                    End Try
                End Using
            Catch ex As Exception
                MsgBox(ex.Message & vbCr & vbCr & fDB_errConString(connectionString), MsgBoxStyle.Critical)
            Finally
                mIsDB更新不可 = False
            End Try
        End Using
        Return oDst
    End Function

    ''' <summary>
    ''' Selects which statement fDB_MakeSQL文 builds.
    ''' </summary>
    Private Enum enSQL文_タイプ
        Select文
        Update文
        Delete文
        SelectCount文
        SelectMax文
        SelectMin文
    End Enum
    ''' <summary>
    ''' Builds text for the table in cmbテーブル名 from view検索条件, where column 0 of each row holds a
    ''' column name and later cells hold conditions; conditions in one row are joined with Or and
    ''' rows with And.
    ''' </summary>
    Private Function fDB_MakeSQL文(ByVal sql文_タイプ As enSQL文_タイプ,
                                   Optional ByVal iLimitレコード数 As Integer = -1,
                                   Optional ByVal isレコード更新情報を降順で読込む As Boolean = True) As String

        Dim sql_From As String = " From "
        ' Update takes the table name directly, so the From keyword is dropped.
        If sql文_タイプ = enSQL文_タイプ.Update文 Then
            sql_From = " "
        End If

        Dim テーブル名 As String = cmbテーブル名.SelectedItem
        sql_From &= "[" & テーブル名 & "]"

        Dim sqlOrderBy As String = ""
        ' Sorting applies to Select only: K_log, compared case-insensitively, sorts by [日時], and
        ' every other table by [レコード更新情報], newest first.
        If sql文_タイプ = enSQL文_タイプ.Select文 Then
            If isレコード更新情報を降順で読込む Then
                'サーバー日付優先
                If UCase(テーブル名) = UCase("K_log") Then
                    sqlOrderBy = " Order by [日時] desc"
                Else
                    sqlOrderBy = " Order by [レコード更新情報] desc"
                End If
            End If
        End If

        '1つでも検索条件があれば、該当項目を1列目にセットする。
        Dim sqld行列目 As String = ""
        Dim sqlWhere As String = ""
        For Each rO As DataGridViewRow In view検索条件.Rows
            Dim sqlCol As String = ""
            Dim 該当Tag項目 = False
            Dim sql項目 As String = ""
            For Each Ocl As System.Windows.Forms.DataGridViewCell In rO.Cells
                ' Column 0 is skipped here because it supplies the bracketed name each condition
                ' is attached to.
                If 1 <= Ocl.ColumnIndex Then
                    'value
                    sqlCol = CStr(Ocl.Value)
                    If "" <> sqlCol Then
                        '1列分の条件項目を作成
                        If "" <> sql項目 Then
                            sql項目 &= " Or "
                        End If
                        Dim sql比較演算子 As String = ""

                        For Each 演算子 As String In {"IS NULL", "IS NOT NULL",
                                                       "=", "<>", "!=", "<", ">", "<=", ">=", "=<", "=>",
                                                       "BETWEEN ", "LIKE ", "IN "}
                            ' The value's prefix is matched case-insensitively against the list in
                            ' order and the first match wins; a matched operator stays in the
                            ' value text itself, so sql比較演算子 is cleared afterwards.
                            If 演算子 = UCase(Mid(sqlCol, 1, Len(演算子))) Then
                                sql比較演算子 = 演算子
                                Exit For
                            End If
                        Next

                        ' With no operator the value becomes an equality, quoted unless it already
                        ' starts with a quote; e.g. name 店コード with cells 10 and >20 gives ([店コード]
                        ' = '10' Or [店コード]>20).
                        If "" = sql比較演算子 Then
                            'つまり。""';""@"','ある’等が入力された場合を考慮
                            sql比較演算子 = " = "
                            If "'" <> Mid(sqlCol, 1, 1) Then
                                sqlCol = "'" & sqlCol & "'"
                            End If
                        Else
                            sql比較演算子 = ""
                        End If

                        sqlCol = sql比較演算子 & sqlCol
                        sql項目 &= "[" & CStr(rO.Cells(0).Value) & "]" & sqlCol

                        ' sqld行列目 keeps the first column name that carries any condition, for use
                        ' by the Count, Max and Min forms.
                        If "" = sqld行列目 Then
                            '一番目の項目名
                            sqld行列目 = rO.Cells(0).Value
                        End If
                    End If
                End If
            Next

            If "" <> sql項目 Then
                '1行分の条件項目を作成
                If "" <> sqlWhere Then
                    sqlWhere &= " And "
                End If
                sqlWhere &= "(" & sql項目 & ")"
            End If
        Next

        If "" <> sqlWhere Then
            sqlWhere = " Where " & sqlWhere
        End If


        Dim sqlTop As String = ""
        ' Top(n) is added only for a positive limit and only used by the Select form; the default
        ' -1 leaves it out.
        If 0 < iLimitレコード数 Then
            sqlTop = "Top(" & iLimitレコード数 & ")"
        End If

        Dim sql As String = ""
        If sql文_タイプ = enSQL文_タイプ.Select文 Then
            Dim sql列 As String = ""
            For Each rO As DataGridViewRow In Me.view検索条件.Rows
                ' A Select lists only the condition rows whose name cell text color matches black
                ' by RGB; when none match, all columns are taken with *.
                If rO.Cells(0).Style.ForeColor.R = System.Drawing.Color.Black.R AndAlso
                        rO.Cells(0).Style.ForeColor.G = System.Drawing.Color.Black.G AndAlso
                        rO.Cells(0).Style.ForeColor.B = System.Drawing.Color.Black.B Then
                    If "" <> sql列 Then
                        sql列 &= ","
                    End If
                    sql列 &= "[" & CStr(rO.Cells(0).Value) & "]"
                End If
            Next

            If "" = sql列 Then
                sql列 = "*"
            End If

            ' E.g. limit 10 with columns a and b on table t gives Select Top(10) [a],[b]  From [t]
            ' followed by any Where.
            sql = "Select " & sqlTop & " " & sql列 & " " & sql_From & " " & sqlWhere

        ElseIf sql文_タイプ = enSQL文_タイプ.SelectCount文 Then
            'select count(*), count(更新キー), count(all 店コード) from K_品名
            sql = "Select Count(" & CStr(IIf("" = sqld行列目, "*", sqld行列目)) & ") As [Count値] " & sql_From & " " & sqlWhere
        ElseIf sql文_タイプ = enSQL文_タイプ.SelectMax文 Then
            ' Count, on the line above, uses sqld行列目 or * when no condition exists; Max and Min
            ' aggregate sqld行列目 in brackets and name the result Max値 or Min値.
            sql = "Select Max([" & sqld行列目 & "]) As [Max値] " & sql_From & " " & sqlWhere
        ElseIf sql文_タイプ = enSQL文_タイプ.SelectMin文 Then
            sql = "Select Min([" & sqld行列目 & "]) As [Min値] " & sql_From & " " & sqlWhere
        ElseIf sql文_タイプ = enSQL文_タイプ.Delete文 Then
            sql = "Delete " & sql_From & " " & sqlWhere
            ' With no conditions the Delete text still gets a Where clause holding the placeholder
            ' [] = '', as Update always gets Set [] = ''.
            If "" = sqlWhere Then
                sql &= "Where [] = ''"
            End If
        ElseIf sql文_タイプ = enSQL文_タイプ.Update文 Then
            sql = "Update " & sql_From & " Set [] = '' " & sqlWhere
        End If

        ' sqlOrderBy is empty for every type except Select, so appending it here only changes
        ' Select text.
        sql &= sqlOrderBy

        Return sql
    End Function

    ''' <summary>
    ''' DBへの接続文字列を生成する。
    ''' </summary>
    ''' <param name="ds">サーバー名。省略可。</param>
    ''' <param name="db">データベース名。省略可。</param>
    Private Function fDB_GetConnectionString(Optional ByVal ds As String = "",
                                             Optional db As String = "",
                                             Optional ByVal isDB名を含めない As Boolean = False) As String
        Dim section As String = "MSEE"

        ' The server falls back from the given name to the logged-in computer name, then to the
        ' local computer name, and the instance name is always appended after a backslash.
        If "" = ds Then ds = Me.ログイン_コンピュータ名
        'DBの接続先
        If "" = ds Then
            ds = FCLib.fc.nネットワーク関係.コンピュータ名()
        End If
        'DB接続インスタンス経由対応
        ds &= "\" & instance

        ' An empty db is taken from cmbデータベース名 when an entry past index 0 is chosen, otherwise
        ' from the db key of section MSEE in the ini file.
        If "" = db Then
            If 0 < Me.cmbデータベース名.SelectedIndex Then
                db = DirectCast(Me.cmbデータベース名.SelectedItem, String)
            Else
                '本番のDB名を接続
                db = FCLib.PropIni.GetString(section, "db", "firstCare.ini")
            End If
        End If

        Dim sqlInitial As String = ""
        ' Initial Catalog is left out when isDB名を含めない is True, so the connection opens the login's
        ' default database; the database list is read this way.
        If Not isDB名を含めない Then
            sqlInitial = String.Format("Initial Catalog={0};", db)
        End If

        Dim connectionString As String = ""
        ' The data source is uppercased, and the login is sa with the password constant from
        ' FCLib.xConst.
        connectionString &= String.Format("Data Source={0};{1}user id=sa;password={2};",
                                     UCase(ds), sqlInitial, FCLib.xConst.DB_PASSWORD)
        Return connectionString
    End Function

    ''' <summary>
    ''' Connects without a catalog, reads each database name from master.dbo.sysdatabases in lower
    ''' case, skips master, model, tempdb and msdb, and returns the rest sorted.
    ''' </summary>
    Private Function fDB_GetDatabaseList() As List(Of String)
        Dim dbList As New List(Of String)
        'DB接続文字列
        Dim connectionString As String = fDB_GetConnectionString(, , True)
        Try
            Using sqcon As New SqlConnection(connectionString)
                sqcon.Open()
                Dim COL_NAME As String = "Name"
                Using sqcmd As New SqlCommand("Select " & COL_NAME & " From master.dbo.sysdatabases", sqcon)
                    Using dr As SqlDataReader = sqcmd.ExecuteReader()
                        If dr.HasRows Then
                            While dr.Read()
                                Dim db名 As String = LCase(dr(COL_NAME).ToString())
                                'msdn.microsoft.com/ja-jp/library/ms178020(SQL.90).aspx
                                'sysdatabases を使用するのは下位の互換性の目的のためだけです。 システム データベースの カタログ ビュー または Databases から情報を取得します。
                                If LCase("master") = db名 OrElse
                                        LCase("model") = db名 OrElse
                                        LCase("tempdb") = db名 OrElse
                                        LCase("msdb") = db名 Then
                                    'nop
                                Else
                                    dbList.Add(db名)
                                End If
                            End While
                        End If
                    End Using
                End Using
            End Using

            ' Array.Sort uses the default culture-based string comparison; on an error the message
            ' is shown and any names read before it are returned unsorted.
            If 0 < dbList.Count Then
                Dim array = dbList.ToArray()
                System.Array.Sort(array)
                dbList = New List(Of String)(array)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & vbCr & fDB_errConString(connectionString), MsgBoxStyle.Critical)
        End Try

        Return dbList
    End Function

End Class
