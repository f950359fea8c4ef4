' Backs a database maintenance dialog: it lists the tables and columns of a SQL Server database,
' runs SQL statements with or without a transaction, and drives a search-condition grid and a
' result grid. Each data-access method opens its own connection for one call. Failures are
' reported in a message box rather than thrown, so callers get an empty list or the error code
' エラー番号_ExecCommand. Any connection string shown in an error passes through fDB_errConString
' first. The condition grid's context menu fills or clears condition cells, and hiding or showing
' fields rebuilds the result columns and reruns the search.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Resources
Imports FCLib
Imports MelviNo

Partial Public Class dlgDBメンテナンス
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SQL Server の指定された DB内の usertable 一覧を返す
    ''' </summary>
    ''' <param name="dbName">対象とするDB名</param>
    ''' <returns>usertable 一覧</returns>
    Private Function fDB_GetTableList(ByVal dbName As String) As List(Of String)
        ' The result starts empty, so a connection or schema failure returns an empty list after
        ' the message box.
        Dim rList As New List(Of String)
        Dim compName As String

        compName = ログイン_コンピュータ名

        ' Builds an OLE DB connection to the instance on the logged-in computer, with dbName as
        ' the initial catalog, because table listing uses GetOleDbSchemaTable rather than the
        ' SqlClient path used elsewhere.
        Dim connStr As String = String.Format("provider=sqloledb.1;data source={0}\{1};initial catalog={2};user id=sa;password={3};",
                                              compName, instance, dbName, xConst.DB_PASSWORD)

        Try
            Using oleCn As New OleDbConnection(connStr)
                oleCn.Open()
                ' The restriction array filters the schema rows to TABLE type only, so views and
                ' system tables are excluded. Column 2 of each row holds the table name.
                Dim dt As DataTable = oleCn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                For Each dr As DataRow In dt.Rows
                    ' The diagram support table is skipped. Names are compared and stored in upper
                    ' case, so later comparisons must also use upper-case names.
                    If dr(2).ToString.ToUpper = "SYSDIAGRAMS" Then
                        Continue For
                    End If
                    rList.Add(dr(2).ToString.ToUpper)
                Next
            End Using

            If 0 < rList.Count Then
                'ソート
                Dim arr() As String = rList.ToArray
                ' Sorting uses the default string comparer. The list is rebuilt from the sorted
                ' array before K_管理情報 is moved.
                Array.Sort(Of String)(arr)
                rList = New List(Of String)(arr)

                ' If K_管理情報 is present, it is moved to the front and the rest stay sorted; for
                ' example, B, K_管理情報, Z becomes K_管理情報, B, Z. Exit For is required because
                ' changing the list invalidates the For Each enumerator.
                For Each tName As String In rList
                    If tName = "K_管理情報" Then
                        rList.Remove(tName)
                        rList.Insert(0, tName)
                        Exit For
                    End If
                Next
            End If

        Catch exp As Exception
            ' The connection string is masked by fDB_errConString before it is shown, so the
            ' password segment does not appear in the dialog.
            MsgBox(exp.Message & vbCr & vbCr & fDB_errConString(connStr), MsgBoxStyle.Critical)

        End Try

        Return rList
    End Function

    ''' <summary>
    ''' 指定されたテーブルの Column 一覧を返す
    ''' </summary>
    Private Function fDB_GetColumnList(ByVal dbName As String, ByVal tblName As String) As List(Of String)
        ' dbName is not used; the connection comes from fDB_GetConnectionString. Only the column
        ' names of tblName are returned, in table order.
        Dim rList As New List(Of String)

        Dim connStr As String
        Using wc As New cWaitカーソル(Me, True)
            connStr = fDB_GetConnectionString("", "", False)

            Try
                Using newSqlCn As New SqlConnection(connStr)
                    newSqlCn.Open()

                    Try
                        ' The table name is bracket-quoted with any ] doubled, so a]b becomes
                        ' [a]]b]. Top(1) keeps the fetch to at most one row, because only the
                        ' column schema is needed.
                        Using sqlDa As New SqlDataAdapter("Select Top(1) * From [" & Replace(tblName, "]", "]]") & "]", newSqlCn)
                            Dim ds As New DataSet
                            sqlDa.Fill(ds, "K_TBL")

                            ' The width is 150 per column, capped at 65535 in total; for example,
                            ' 500 columns give 75000, which exceeds the cap, so ColumnWidth
                            ' becomes Fix(65535 / 500) = 131 and each grid column is set to 65.
                            Dim ColumnWidth As Integer = 150.0 * ds.Tables(0).Columns.Count
                            If &HFFFF < ColumnWidth Then
                                ColumnWidth = Fix(&HFFFF / ds.Tables(0).Columns.Count)
                                For Each col As DataGridViewColumn In view検索条件.Columns
                                    col.Width = ColumnWidth / 2
                                Next
                            End If

                            ' Whatever the branch above did, every column of the condition grid
                            ' ends at width 50.
                            For Each col As DataGridViewColumn In view検索条件.Columns
                                col.Width = 50
                            Next

                            For cnt As Integer = 0 To ds.Tables(0).Columns.Count - 1
                                rList.Add(ds.Tables(0).Columns(cnt).ColumnName)
                            Next
                        End Using

                    Catch exp As Exception
                        ' The inner catch covers query errors and shows only the message. The
                        ' outer catch covers connection errors and also shows the masked
                        ' connection string.
                        MsgBox(exp.Message, MsgBoxStyle.Critical)

                    End Try
                End Using

            Catch exp As Exception
                MsgBox(exp.Message & vbCr & vbCr & fDB_errConString(connStr), MsgBoxStyle.Critical)

            End Try

        End Using
        Return rList
    End Function

    ''' <summary>
    ''' DB にコマンドを発行する
    ''' </summary>
    ''' <param name="sqlStateMent">発行するコマンド</param>
    ''' <returns>成功 - RecordsAffected </returns>
    Private Function fDB_ExecCmd(ByVal sqlStateMent As String, Optional ByVal IsContinue As Boolean = False) As Integer
        ' This returns the rows affected, or 1 when that count is 0, or エラー番号_ExecCommand on
        ' failure. A -1 from ExecuteNonQuery, as returned for statements other than INSERT, UPDATE
        ' or DELETE, is passed through unchanged here.
        Dim rtn As Integer = 0
        Dim connStr As String
        Using wc As New cWaitカーソル(Me, True)
            connStr = fDB_GetConnectionString("", "", False)
            Try
                Using newSqlCn As New SqlConnection(connStr)
                    newSqlCn.Open()
                    Dim oleTn As SqlTransaction
                    ' The statement runs inside a transaction. It commits only after
                    ' ExecuteNonQuery succeeds and rolls back on any error, so a failed multi-row
                    ' statement leaves no partial change.
                    oleTn = newSqlCn.BeginTransaction()
                    Using sqlCm As New SqlCommand(sqlStateMent, newSqlCn, oleTn)
                        Try
                            rtn = sqlCm.ExecuteNonQuery()
                            oleTn.Commit()
                            If rtn = 0 Then
                                rtn = 1
                            End If
                        Catch ex As Exception
                            oleTn.Rollback()
                            rtn = エラー番号_ExecCommand
                            MsgBox(ex.Message & vbCr & vbCr & sqlStateMent, MsgBoxStyle.Critical)
                        End Try
                    End Using
                End Using
            Catch ex As Exception
                ' A message containing the network-connection phrase is treated as a connection
                ' problem and shows the masked connection string. Any other error shows the SQL
                ' text instead.
                If 0 < InStr(ex.Message, "ネットワーク接続") Then
                    MsgBox(ex.Message & vbCr & vbCr & fDB_errConString(connStr), MsgBoxStyle.Critical)
                Else
                    MsgBox(ex.Message & vbCr & vbCr & sqlStateMent, MsgBoxStyle.Critical)
                End If
                rtn = エラー番号_ExecCommand
            End Try
        End Using

        Return rtn
    End Function

    ''' <summary>
    ''' DBにコマンドを(トランザクションなしで)発行する
    ''' </summary>
    ''' <param name="sqlStatement">発行するコマンド</param>
    ''' <returns>成功 - RecordsAffected </returns>
    Private Function fDB_ExecCmd_トランザクションなし(ByVal sqlStatement As String) As Integer
        ' Same as fDB_ExecCmd but without a transaction, and here any result of 0 or less,
        ' including -1, is reported as 1.
        Dim rtn As Integer = 0
        Dim connStr As String
        Using wc As New cWaitカーソル(Me, True)
            connStr = fDB_GetConnectionString("", "", False)
            Try
                Using newSqlCn As New SqlConnection(connStr)
                    newSqlCn.Open()
                    Using sqlCm As New SqlCommand(sqlStatement, newSqlCn)
                        Try
                            rtn = sqlCm.ExecuteNonQuery()
                            If rtn <= 0 Then
                                rtn = 1
                            End If
                        Catch ex As Exception
                            rtn = エラー番号_ExecCommand
                            MsgBox(ex.Message & vbCr & vbCr & sqlStatement, MsgBoxStyle.Critical)
                        End Try
                    End Using
                End Using
            Catch ex As Exception
                If 0 < InStr(ex.Message, "ネットワーク接続") Then
                    MsgBox(ex.Message & vbCr & vbCr & fDB_errConString(connStr), MsgBoxStyle.Critical)
                Else
                    MsgBox(ex.Message & vbCr & vbCr & sqlStatement, MsgBoxStyle.Critical)
                End If
                rtn = エラー番号_ExecCommand
            End Try
        End Using

        Return rtn
    End Function

    ''' <summary>
    ''' DBにコマンドを(アタッチデタッチ専用)発行する
    ''' </summary>
    ''' <param name="sqlStatement">発行するコマンド</param>
    ''' <returns>成功 - RecordsAffected </returns>
    Private Function fDB_ExecCmd_アタッチデタッチ専用(ByVal sqlStatement As String) As Integer
        Dim rtn As Integer = 0
        Dim connStr As String
        Using wc As New cWaitカーソル(Me, True)
            ' This differs from fDB_ExecCmd_トランザクションなし only in passing True as the third argument
            ' of fDB_GetConnectionString.
            connStr = fDB_GetConnectionString("", "", True)
            Try
                Using newSqlCn As New SqlConnection(connStr)
                    newSqlCn.Open()
                    Using sqlCm As New SqlCommand(sqlStatement, newSqlCn)
                        Try
                            rtn = sqlCm.ExecuteNonQuery()
                            If rtn <= 0 Then
                                rtn = 1
                            End If
                        Catch ex As Exception
                            rtn = エラー番号_ExecCommand
                            MsgBox(ex.Message & vbCr & vbCr & sqlStatement, MsgBoxStyle.Critical)
                        End Try
                    End Using
                End Using
            Catch ex As Exception
                If 0 < InStr(ex.Message, "ネットワーク接続") Then
                    MsgBox(ex.Message & vbCr & vbCr & fDB_errConString(connStr), MsgBoxStyle.Critical)
                Else
                    MsgBox(ex.Message & vbCr & vbCr & sqlStatement, MsgBoxStyle.Critical)
                End If
                rtn = エラー番号_ExecCommand
            End Try
        End Using

        Return rtn
    End Function

    Private Function fDB_errConString(ByVal conStr As String) As String
        ' Removes the whole password=…; segment, including its trailing semicolon, and puts <pass>
        ' in its place, so "…user id=sa;password=X;" becomes "…user id=sa;<pass>". This works only
        ' when the string holds exactly that segment.
        Return Replace(conStr, "password=" & xConst.DB_PASSWORD & ";", "<pass>")
    End Function

    ''' <summary>
    ''' Double-clicking a row header in the condition grid scrolls the result grid, using the row
    ''' index directly as a column index: row n brings column n to the left edge. Nothing happens
    ''' when the result grid is hidden or empty.
    ''' </summary>
    Private Sub view検索条件_RowHeaderClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles view検索条件.RowHeaderMouseDoubleClick
        If view結果表示.Visible Then
            If 1 <= view結果表示.Rows.Count Then
                view結果表示.FirstDisplayedScrollingColumnIndex = e.RowIndex
            End If
        End If
    End Sub

    Private Sub view結果表示_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles view結果表示.CellToolTipTextNeeded
        ' Header cells arrive with index -1 and get no tooltip.
        If 0 > e.RowIndex OrElse 0 > e.ColumnIndex Then Return

        ' This check uses the raw grid column name, while the 事業所 check below uses the name
        ' converted by f_convertDBカラム名.
        If "FK_利用者" = view結果表示.Columns(e.ColumnIndex).Name Then
            Dim pk As String = ""
            If Not IsDBNull(view結果表示.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                pk = CStr(view結果表示.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            End If
            Dim dispName As String = "?"
            Dim delMark As String = ""
            Dim sql As String = "Select [レコード削除情報],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ] From [M_利用者_個人] Where [PK_利用者] = @PK"
            Dim connStr As String = fDB_GetConnectionString("", "", False)
            Try
                ' mIsDB更新不可 is set to True only for the lookup and reset in Finally, so it is
                ' cleared even when the connection fails.
                mIsDB更新不可 = True
                Using sqlCn As New SqlConnection(connStr)
                    sqlCn.Open()
                    Try
                        Using sqlCm As New SqlCommand(sql, sqlCn)
                            ' A NULL cell gives pk as an empty string, which is still sent as the
                            ' parameter.
                            sqlCm.Parameters.AddWithValue("@PK", pk)
                            Dim reader As SqlDataReader = sqlCm.ExecuteReader()
                            If Not reader.IsClosed AndAlso reader.HasRows Then
                                reader.Read()
                                Dim fName As String = ""
                                fName = "レコード削除情報"
                                ' The deletion mark is added when the deletion-info column is not
                                ' NULL, whatever its value.
                                If Not IsDBNull(reader(fName)) Then delMark = "【削除】"
                                dispName = ""
                                fName = "姓"
                                If Not IsDBNull(reader(fName)) Then dispName &= CStr(reader(fName))
                                dispName &= " "
                                fName = "名"
                                If Not IsDBNull(reader(fName)) Then dispName &= CStr(reader(fName))
                            End If
                            reader.Close()
                        End Using
                    Catch ex As Exception
                        MsgBox(ex.Message & vbCr & vbCr & sql, MsgBoxStyle.Critical)
                    End Try
                End Using
            Catch ex As Exception
                MsgBox(ex.Message & vbCr & vbCr & fDB_errConString(connStr), MsgBoxStyle.Critical)
            Finally
                mIsDB更新不可 = False
            End Try
            ' The tooltip is the mark, the name and the key in parentheses. For example, a deleted
            ' row with surname A, given name B and key 123 shows 【削除】A B (123); when no row is
            ' found it shows ? (123).
            e.ToolTipText = delMark & dispName & " (" & pk & ")"
        End If

        If "FK_事業所" = f_convertDBカラム名(view結果表示.Columns(e.ColumnIndex).Name) Then
            Dim pk As String = ""
            If Not IsDBNull(view結果表示.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                pk = CStr(view結果表示.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            End If
            Dim dispName As String = "?"
            Dim delMark As String = ""
            Dim sql As String = "Select [レコード削除情報],[名称],[事業所番号],[名称_ﾌﾘｶﾞﾅ] From [M_登録情報_サービス事業者] Where [PK_サービス事業者] = @PK"
            Dim connStr As String = fDB_GetConnectionString("", "", False)
            Try
                mIsDB更新不可 = True
                Using sqlCn As New SqlConnection(connStr)
                    sqlCn.Open()
                    Try
                        Using sqlCm As New SqlCommand(sql, sqlCn)
                            sqlCm.Parameters.AddWithValue("@PK", pk)
                            Dim reader As SqlDataReader = sqlCm.ExecuteReader()
                            If Not reader.IsClosed AndAlso reader.HasRows Then
                                reader.Read()
                                Dim fName As String = ""
                                fName = "レコード削除情報"
                                If Not IsDBNull(reader(fName)) Then delMark = "【削除】"
                                dispName = ""
                                fName = "事業所番号"
                                ' For a provider, the text is the office number and then the name,
                                ' separated by a space, such as 【削除】1234 X (55).
                                If Not IsDBNull(reader(fName)) Then dispName &= CStr(reader(fName))
                                dispName &= " "
                                fName = "名称"
                                If Not IsDBNull(reader(fName)) Then dispName &= CStr(reader(fName))
                            End If
                            reader.Close()
                        End Using
                    Catch ex As Exception
                        MsgBox(ex.Message & vbCr & vbCr & sql, MsgBoxStyle.Critical)
                    End Try
                End Using
            Catch ex As Exception
                MsgBox(ex.Message & vbCr & vbCr & fDB_errConString(connStr), MsgBoxStyle.Critical)
            Finally
                mIsDB更新不可 = False
            End Try
            e.ToolTipText = delMark & dispName & " (" & pk & ")"
        End If
    End Sub

    Private Sub DataGridView1_RowContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowContextMenuStripNeededEventArgs) Handles view検索条件.RowContextMenuStripNeeded
        Dim dgvSender As DataGridView = DirectCast(sender, DataGridView)

        'クリックされた行で検索View用の右クリックメニューを表示する
        e.ContextMenuStrip = Me.menu検索Viewでの右クリックメニュー
    End Sub

    Private Sub 検索View_右クリック(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the menu item currently marked Selected is acted on. The action is chosen by
        ' substrings of the item's Name, so the test order matters.
        If view検索条件.CurrentCell Is Nothing Then Return

        For Each item As ToolStripItem In menu検索Viewでの右クリックメニュー.Items
            If item.Selected Then
                If 0 < InStr(item.Name, "選択フィールドを") Then
                    If view検索条件.SelectedRows.Count = 0 Then Return

                    ' Hidden fields are shown in light gray in column 0 and visible ones in black.
                    ' The result columns are then rebuilt and the search is run again, so the
                    ' color is what marks a field as hidden.
                    If 0 < InStr(item.Name, "非表示") Then
                        For Each row As DataGridViewRow In view検索条件.SelectedRows
                            row.Cells(0).Style.ForeColor = Color.LightGray
                        Next
                    Else
                        For Each row As DataGridViewRow In view検索条件.SelectedRows
                            row.Cells(0).Style.ForeColor = Color.Black
                        Next
                    End If

                    s_makeDataGridViewColumn(Nothing)
                    btn検索_Click(sender, Nothing)

                Else

                    ' Every action other than hiding or showing fields needs a condition cell, not
                    ' the field-name column 0, to be current; otherwise the item is skipped.
                    If 1 > view検索条件.CurrentCell.ColumnIndex Then Continue For

                    If 0 < InStr(item.Name, "コピー") Then

                        Try
                            'クリップボードにデータが存在するか調べる
                            If My.Computer.Clipboard.ContainsData("Text") = True Then
                                'クリップボードにあるデータを取得する
                                Dim s = My.Computer.Clipboard.GetText()

                                ' Only the first line of clipboard text is kept, so "abc" followed
                                ' by a CR and "def" gives = 'abc'. A CR at position 1 is not
                                ' trimmed, because the test requires a position above 1.
                                If 1 < InStr(s, vbCr) Then
                                    s = Mid(s, 1, InStr(s, vbCr) - 1)
                                End If

                                view検索条件.CurrentCell.Value = "= '" & s & "'"
                            End If

                        Catch ex As Exception
                            MsgBox("クリップボードからの取得失敗 - " & ex.Message, MsgBoxStyle.Exclamation)
                        End Try

                    ElseIf 0 < InStr(item.Name, "結果") Then

                        If view結果表示.CurrentCell Is Nothing Then
                            MsgBox("結果ビューでセルまたは行が選択されていません。")
                        Else
                            ' Column 0 of the condition row holds the field name, which is used to
                            ' read the same column from the current result row. A DB NULL becomes
                            ' the literal NULL; any other value becomes ='value'.
                            Dim colName As String = view検索条件.Rows(view検索条件.CurrentCell.RowIndex).Cells(0).Value
                            If IsDBNull(view結果表示.Rows(view結果表示.CurrentCell.RowIndex).Cells(colName).Value) Then
                                view検索条件.CurrentCell.Value = "NULL"
                            Else
                                view検索条件.CurrentCell.Value = "='" & view結果表示.Rows(view結果表示.CurrentCell.RowIndex).Cells(colName).Value.ToString & "'"    'セルの文字列を取得する
                            End If
                        End If

                    ElseIf 0 < InStr(item.Name, "全てクリア") Then

                        ' 全てクリア is tested before クリア, because the latter is a substring of the
                        ' former. Clearing empties the dictionary and every condition cell from
                        ' column 1 on, but keeps the field names.
                        If MsgBox("検索条件を全てクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            mDic検索条件_フィールド対応表.Clear()

                            For Each dgvR As DataGridViewRow In view検索条件.Rows
                                For cnt As Integer = 1 To dgvR.Cells.Count - 1
                                    dgvR.Cells(cnt).Value = ""
                                Next
                            Next

                            MsgBox("全てクリアしました。")
                        End If

                    ElseIf 0 < InStr(item.Name, "クリア") Then

                        ' The dictionary lookup uses the converted DB column name, not the
                        ' displayed field name.
                        Dim fieldName As String = view検索条件.Rows(view検索条件.CurrentCell.RowIndex).Cells(0).Value
                        Dim dbField As String = f_convertDBカラム名(fieldName)
                        Dim wList As List(Of String) = Nothing
                        ' The dictionary is keyed by the converted DB column name. The cell below
                        ' is emptied unless the user answers No.
                        If mDic検索条件_フィールド対応表.TryGetValue(dbField, wList) Then
                            If MsgBox("「" & fieldName & "」の検索条件をクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                mDic検索条件_フィールド対応表.Remove(dbField)
                            Else
                                Continue For
                            End If
                        End If
                        view検索条件.CurrentCell.Value = ""

                    Else    'それ以外は同じ内容を複写

                        ' Any other item, such as a fixed operator entry, writes its own display
                        ' text into the current cell.
                        view検索条件.CurrentCell.Value = item.Text

                    End If
                End If
            End If
        Next
    End Sub

End Class
