' Lets the user pick a database and a table, filter the table's rows column by column, browse the
' matching records and write edited cells straight back to the table. Choosing a database fills
' the table combo. Choosing a table builds the column list, the filter grid and a record count,
' restores filters saved earlier for matching column names, and then runs the search. The search
' binds the result grid and saves the current filter values for the next table change. The
' mIsDB更新不可 flag is shared by these steps and blocks cell edits from reaching the database while
' the grid is being loaded.
Imports FCLib

Partial Public Class dlgDBメンテナンス
    Inherits System.Windows.Forms.Form

#Region "画面状態を保持する変数群"

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The first resize, while mStartWidth is still zero, records the form size and the split
        ' container size, so their difference is the fixed margin around the view.
        If (0 = mStartWidth) Then
            mStartWidth = Me.Width
            mStartViewWidth = SplitContainer1.Width
            mStartHeight = Me.Height
            mStartViewHeight = SplitContainer1.Height
        End If

        ' Keeps the container the same margin inside the form. Example: form 800 wide and split
        ' container 760 gives a margin of 40, so resizing the form to 1000 makes the container
        ' 960.
        ToolStripContainer1.Width = Me.Width - ((mStartWidth - mStartViewWidth) + 0)
        ToolStripContainer1.Height = Me.Height - ((mStartHeight - mStartViewHeight) + 0)

    End Sub

#End Region

    Private Sub chk有効にするClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk有効にする.CheckedChanged
        Dim chk As CheckBox = sender
        If chk.Checked Then
            ' The group is enabled straight away when no login computer name is set or the names
            ' match ignoring case. Otherwise a message is shown.
            If ("" = ログイン_コンピュータ名) OrElse UCase(fc.nネットワーク関係.コンピュータ名) = UCase(ログイン_コンピュータ名) Then
                GroupBox1.Enabled = True
                Return
            Else
                MsgBox("サーバー機以外では、デタッチ・アタッチできません。" & " - SV(" & ログイン_コンピュータ名 & ") PC(" & fc.nネットワーク関係.コンピュータ名 & ")")
                ' Holding Shift while the message is dismissed still enables the group. Without
                ' Shift the box is unchecked, which fires this handler again and disables the
                ' group.
                If My.Computer.Keyboard.ShiftKeyDown Then
                    GroupBox1.Enabled = True
                    Return
                Else
                    chk.Checked = False
                End If
            End If
        End If
        GroupBox1.Enabled = False

    End Sub

    Private Sub dbComboClick(sender As Object, e As EventArgs) Handles cmbデータベース名.SelectedIndexChanged
        btn検索.Focus()

        Dim db As ComboBox = sender
        Dim i As Integer = db.SelectedIndex
        ' Index 0 is not a database choice, so nothing is loaded for it.
        If (0 < i) Then
            cmbテーブル名.Enabled = True
        Else
            Return
        End If

        Dim tbl名 As String = Nothing
        Dim Lst As List(Of String) = fDB_GetTableList((cmbデータベース名.SelectedItem))

        '先頭に Z_ を付けているテーブルは除く
        Dim tblList As New List(Of String)
        For Each one As String In Lst
            ' Names are checked by their first two characters, so "Z_Work" is skipped but
            ' "XZ_Work" is kept.
            If ("Z_" = Mid(one, 1, 2)) Then Continue For
            tblList.Add(one)
        Next

        Dim ns As ComboBox.ObjectCollection = cmbテーブル名.Items
        ns.Clear()
        ' Item 0 is a count caption, not a table, which is why the handlers treat SelectedIndex 0
        ' as no table chosen.
        ns.Add("(" & Math.Max(0, tblList.Count - 1) & "件のテーブルが存在します)")
        For Each one As String In tblList
            If ("" = one) Then Continue For
            ns.Add(one)

            ' Remembers the last table the user opened so it is selected again after switching
            ' databases.
            If ("" <> m選択済_テーブル名) Then
                If (one = m選択済_テーブル名) Then
                    tbl名 = one
                End If
            End If
        Next

        ' When no match was found tbl名 stays Nothing, and VB compares Nothing equal to "", so the
        ' caption item is selected instead.
        If ("" <> tbl名) Then
            cmbテーブル名.SelectedItem = tbl名
        Else
            cmbテーブル名.SelectedIndex = 0
        End If

        ns = Nothing

        txtSQL文.Text = ""
    End Sub

    Private Sub tblComboClick(sender As Object, e As EventArgs) Handles cmbテーブル名.SelectedIndexChanged
        btn検索.Focus()
        Dim i As Integer = cmbテーブル名.SelectedIndex
        If (0 < i) Then
            ' Only the first real table selection binds a one-column DateStr query. The cell
            ' validating handler recognises that column and skips it.
            If Not mIs最初のダミーView初期化済み Then
                ' こうしていると、初回表示時の表紙が遅くならない。
                mIsDB更新不可 = True
                Call f_ShowDataGridView("Select GetDate() As DateStr", True)
                mIsDB更新不可 = False
                mIs最初のダミーView初期化済み = True
            End If
            Is初回起動済み = True
            m選択済_テーブル名 = cmbテーブル名.SelectedItem
            Me.Text = m選択済_テーブル名
        Else
            Return
        End If

        ' The column list drives both the filter grid rows and the later filter restore.
        Dim colList = f_makeColumnList()

        Dim レコード数 As Integer = 0
        Dim ds As DataSet

        Using New cWaitカーソル(Me, True)
            ' Blocks write-back while the grids are rebuilt and the count query runs.
            mIsDB更新不可 = True

            lblMsg.Text = ""
            Try
                s_makeFindView(colList)
                s_makeDataGridViewColumn(colList)

                ds = fDB_Select2DataSet(fDB_MakeSQL文(enSQL文_タイプ.SelectCount文, -1, True), False)
                レコード数 = Val(ds.Tables(0).Rows(0).Item("Count値").ToString)
                lblMsg.Text = レコード数 & " 件のレコードが存在します。"
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

            mIsDB更新不可 = False
        End Using


        Dim [iF] As Boolean

        Dim 検索条件フィルタ As String

        For Each cells As DataGridViewRow In view検索条件.Rows

            検索条件フィルタ = f_convertDBカラム名(cells.Cells(0).Value)

            Dim フィルタ_リスト As List(Of String) = Nothing
            ' Saved values are looked up by the converted column name, the same key btn検索_Click
            ' stores them under.
            If (mDic検索条件_フィールド対応表.TryGetValue(検索条件フィルタ, フィルタ_リスト)) Then
                If (Not [iF]) Then
                    ' Asks only on the first matching row. Answering No stops restoring the
                    ' remaining rows. Holding Shift as well offers to wipe all saved filters.
                    If MsgBox("直前の検索条件を再セットしますか？" & vbCr & vbCr & "  [" & 検索条件フィルタ & "] など", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        If (My.Computer.Keyboard.ShiftKeyDown) Then
                            If (MsgBoxResult.Yes = MsgBox("検索条件を完全にクリアしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question)) Then
                                Call mDic検索条件_フィールド対応表.Clear()
                            End If

                        End If
                        Exit For
                    End If
                End If

                [iF] = True   ' 1度だけMsgBoxを出す

                For i = 0 To フィルタ_リスト.Count - 1
                    If (i <= cells.Cells.Count) Then
                        ' Saved value i goes into filter column 1+i, because column 0 holds the
                        ' column name.
                        cells.Cells(1 + i).Value = フィルタ_リスト(i)
                    End If
                Next
            End If

        Next

        ' The search also stores the restored filter values back into the dictionary.
        Call btn検索_Click(sender, e) '検索キー条件を先にセットしてから検索する

        Dim LimitCount As Integer
        LimitCount = Val(txtLimitレコード数.Text)
        If (レコード数 > LimitCount) Then
            ' The "partial" notice appears only when the table has more rows than the limit and
            ' the grid shows exactly the limit number of rows.
            If (view結果表示.Rows.Count = LimitCount) Then
                MsgBox(String.Format("一部のレコードのみ表示します。({0:N0}件中、{1:N0}件)", レコード数, LimitCount))
            End If
        End If

        txtSQL文.Text = ""

    End Sub

    Private Sub evButton1_6Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click
        If (cmbデータベース名.SelectedIndex <= 0) Then
            MsgBox("データベースを選択してください。")
            Exit Sub
        End If

        Dim strTitle As String = CType(sender, Button).Text
        Dim strSelectTable As String = ""

        ' Captions are tested in this order and the first substring match wins, so a caption
        ' containing both "利用者" and "予定管理" selects the user table.
        If (0 < InStr(strTitle, "利用者")) Then
            strSelectTable = "M_利用者_個人"
        ElseIf (0 < InStr(strTitle, "サービス計画管理")) Then
            strSelectTable = TBL_KEIKAKUSYO_1
        ElseIf (0 < InStr(strTitle, "予定管理")) Then
            strSelectTable = "T_予定管理_月間個人予定_月単位"

        ElseIf (0 < InStr(strTitle, "日常業務")) Then
            strSelectTable = "T_日常業務_バイタル"

        ElseIf (0 < InStr(strTitle, "実績管理")) Then
            strSelectTable = "T_実績管理_月間個人実績_月単位"
        ElseIf (0 < InStr(strTitle, "期間管理")) Then
            strSelectTable = "T_施設利用管理_部屋予約"

        ElseIf (0 < InStr(strTitle, "居住サービス")) Then
            strSelectTable = "T_実績管理_居住サービス割当"

        ElseIf (0 < InStr(strTitle, "売掛入金")) Then
            strSelectTable = cV4_データ_売掛入金._TBL名  '施設版では使用せず
        ElseIf (0 < InStr(strTitle, "提供票")) Then
            strSelectTable = "T_予定管理_提供票_月間"
        ElseIf (0 < InStr(strTitle, "サービス事業所")) Then
            strSelectTable = "M_登録情報_サービス事業者"
        Else

        End If

        ' Selecting the item raises SelectedIndexChanged, so tblComboClick then loads the table.
        ' Nothing happens when the table is not in the current database's list.
        If ("" <> strSelectTable) Then
            For Each tbl As String In cmbテーブル名.Items
                If (tbl = strSelectTable) Then
                    cmbテーブル名.SelectedItem = tbl
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Function f_makeColumnList() As List(Of String)
        Dim colList As New List(Of String)

        If IsNothing(cmbデータベース名.SelectedItem) Then
            ' Returns Nothing rather than an empty list when no database is selected.
            Return Nothing
        End If

        Dim s As String = ""
        If 0 <= cmbテーブル名.SelectedIndex Then
            s = cmbテーブル名.SelectedItem
        End If

        colList = fDB_GetColumnList(cmbデータベース名.SelectedItem, s)

        ' Each audit column found is moved to index 0 in turn, so the list ends up starting
        ' ログ更新情報, 更新ユーザー情報, レコード作成情報. The list changes inside For Each, and the inner loop exits
        ' at once so the enumeration does not continue.
        For Each one As String In New String() {"レコード作成情報", "更新ユーザー情報", "ログ更新情報"}
            For Each i As String In colList
                If (one = i) Then
                    colList.Remove(one)
                    colList.Insert(0, one)
                    Exit For
                End If
            Next
        Next

        If (UCase("M_登録情報_サービス事業者") = UCase(s)) Then
            For Each one As String In New String() {"*_ランク*", "詳細_老人福祉施設_*"}
                Dim [iF] As Boolean = False

                ' Removing an item ends the current enumeration, so the Do loop restarts the scan
                ' until no name matches the Like pattern. For example, "評価_ランク1" matches "*_ランク*".
                Do
                    [iF] = False
                    For Each i As String In colList
                        If (i Like one) Then
                            Call colList.Remove(i)
                            [iF] = True
                            Exit For    'For Each i
                        End If
                    Next
                Loop While [iF]
            Next
        End If

        Return colList
    End Function

#Region "検索条件View"

    Private Sub s_makeFindView(ByVal colList As List(Of String))
        ' Column 0 holds the database column name. The other four columns take alternative filter
        ' values that btn検索_Click collects from left to right.
        With view検索条件.Columns
            .Clear()
            .Add("カラム名", "カラム名")
            .Add("フィルタ", "フィルタ")
            .Add("または...", "または...")
            .Add("または...", "または...")
            .Add("または...", "または...")
        End With

        Dim s As String = ""
        If (cmbテーブル名.SelectedItem IsNot Nothing) Then
            s = cmbテーブル名.SelectedItem
        End If

        Dim iHeight As Integer = colList.Count * 100
        With view検索条件
            .Rows.Clear()
            For Each col As String In colList
                If ("" = col) Then Continue For
                Dim iF検索条件に登録する As Boolean = True
                ' For this one table, fields in M_サービス事業所情報_読込み不要フィールド名List get no filter row,
                ' matching their removal from the result data in f_ShowDataGridView.
                If (s = "M_登録情報_サービス事業者") Then
                    For Each i As String In M_サービス事業所情報_読込み不要フィールド名List
                        If (i = col) Then
                            iF検索条件に登録する = False
                            Exit For
                        End If
                    Next
                End If
                If (Not iF検索条件に登録する) Then
                    Continue For
                End If

                Dim cells As New DataGridViewRow
                Call cells.CreateCells(view検索条件)
                cells.Cells(0).Value = col

                .Rows.Add(cells)
            Next
        End With

        For Each col As DataGridViewColumn In view検索条件.Columns
            col.Width = 150
        Next

        view検索条件.Columns(0).Width = 300

        ' Moving the splitter by one pixel and back makes the split container lay out its panels
        ' again without changing their final position.
        SplitContainer1.SplitterDistance -= 1
        SplitContainer1.SplitterDistance += 1

    End Sub

    Private Sub s_makeDataGridViewColumn(ByVal colList As List(Of String))
        ' Drops the old table's columns so binding the new data source creates its own columns.
        With view結果表示.Columns
            .Clear()
        End With
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)

    End Sub

#End Region

#Region "データグリッドビュー"

#Region "データグリッドビュー"
#Region "更新"

    Private Property mIsDB更新不可 As Boolean
        Set(value As Boolean)
            ' Each change of the flag is traced to the debug output.
            Debug.Print("********" & value.ToString)
            m更新Flag = value
        End Set
        Get
            Return m更新Flag
        End Get
    End Property

#End Region
#End Region

    Private Sub DataGridView2_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)

        ' A single DateStr column means the first-load query from tblComboClick is showing, so no
        ' table update applies.
        If 1 = view結果表示.Columns.Count Then
            If LCase("DateStr") = LCase(view結果表示.Columns(0).Name) Then
                ' 初回起動時のチラつきを押さえるためのダミーデータを表示中
                Exit Sub
            End If
        End If

        Dim old As String
        Dim now As String

        now = e.FormattedValue 'おそらく、新しい値
        ' A DBNull cell counts as the text "NULL", so typing NULL into an empty cell is not
        ' treated as a change.
        old = IIf(IsDBNull(view結果表示.Rows(e.RowIndex).Cells(e.ColumnIndex).Value), "NULL", view結果表示.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString) '古い値

        If (mIsDB更新不可) Then
            ' 更新不可
        ElseIf (now <> old) Then
            If (cmbテーブル名.SelectedIndex <= 0) Then
                Exit Sub
            End If

            Dim tmpl As String = "Update [{0}] Set [{1}] = {2} Where [更新キー] = '{3}'"
            Dim sql As String
            Dim i As Integer

            Dim str(3) As String
            ' Doubling ] keeps table and column names inside their bracket quoting.
            str(0) = Replace(CStr(cmbテーブル名.SelectedItem), "]", "]]")
            str(1) = Replace(view結果表示.Columns(e.ColumnIndex).Name, "]", "]]")
            ' Empty input or "null" in any case writes SQL NULL. Other text is quoted with '
            ' doubled, so O'Neil becomes 'O''Neil'.
            str(2) = IIf(("" <> now) AndAlso ("NULL" <> UCase(now)), "'" & Replace(now, "'", "''") & "'", " NULL")
            ' The row is identified only by its 更新キー cell, so the result must contain that column.
            str(3) = Replace(view結果表示.Rows(e.RowIndex).Cells("更新キー").Value.ToString, "'", "''")

            sql = String.Format(tmpl, str)

            ' Uses the returned count to report success only when at least one row changed.
            i = fDB_ExecCmd(sql, False)

            lblMsg.Text = ""
            If (0 < i) Then
                lblMsg.Text = String.Format("列「{0}」を'{1}'に更新しました。", view結果表示.Columns(e.ColumnIndex).Name, now)
            End If
        End If

        If (mIsDB更新不可) Then
        Else


        End If
        Return

    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        With view結果表示
            If (0 <= .CurrentRow.Index) Then

            End If
        End With
    End Sub

    Private Sub dataGridView2_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If (0 <= e.RowIndex) Then
            ' Entering any data row enables delete. Binding and searching disable it again.
            btn削除.Enabled = True
        End If
    End Sub


#Region "行＃"

    Private Sub DataGridView2_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles view検索条件.CellPainting, view結果表示.CellPainting
        ' ColumnIndex below 0 is the row header. The default painting is kept, then the 1-based
        ' row number is drawn right-aligned 2 pixels inside the cell.
        If (0 > e.ColumnIndex And 0 <= e.RowIndex) Then
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)

            Dim rect As Rectangle = e.CellBounds
            rect.Inflate(-2, -2)
            Call TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(),
                e.CellStyle.Font, rect, e.CellStyle.ForeColor,
                TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)

            e.Handled = True
        ElseIf (0 <= e.RowIndex) Then
            ' 64 is the SelectionBackground flag of DataGridViewPaintParts, so only paints that
            ' include the selection background are restyled.
            If 64 = (e.PaintParts And DataGridViewPaintParts.SelectionBackground) Then

                If (sender.Equals(view結果表示)) Then
                    '結果表示ビュー
                    Dim str名 As String = "レコード削除情報"
                    Dim is見つかった As Boolean = False
                    Dim i As Integer = 0
                    ' When the column is missing, i ends past the last index, but AndAlso stops
                    ' the check before it is used as a cell index.
                    For i = 0 To view結果表示.Rows(0).Cells.Count - 1
                        If ((str名) = view結果表示.Columns(i).Name) Then
                            is見つかった = True
                            Exit For
                        End If

                    Next

                    If (is見つかった) AndAlso view結果表示.Rows(e.RowIndex).Cells(i).Value IsNot Nothing AndAlso ("" <> view結果表示.Rows(e.RowIndex).Cells(i).Value.ToString) Then


                        ' Rows whose deletion info is not empty get a grey background: 246
                        ' normally, 200 when the row is selected, 192 when only this cell is
                        ' selected.
                        Dim backcolor As Color = Color.FromArgb(246, 246, 246)

                        If (view結果表示.Rows(e.RowIndex).Selected) Then
                            backcolor = Color.FromArgb(200, 200, 200)
                        Else
                            If (view結果表示.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected) Then
                                backcolor = Color.FromArgb(192, 192, 192)
                            End If
                        End If

                        Using sb As New SolidBrush(backcolor)
                            e.Graphics.FillRectangle(sb, e.CellBounds)
                        End Using
                        ' Paints everything except the background, so text and borders draw over
                        ' the custom fill.
                        e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.Background)

                        e.Handled = True
                    End If
                End If
            End If
        End If
        Return

    End Sub

#End Region

    Private Function f_ShowDataGridView(ByVal sql文 As String, Optional ByVal is接続時にDB名を含めない As Boolean = False) As Boolean
        Dim ds As DataSet
        Dim isOK As Boolean = True
        ds = fDB_Select2DataSet(sql文, is接続時にDB名を含めない)

        ' When the query gives no data set, the grid is unbound and isOK stays True.
        If (ds Is Nothing) Then
            view結果表示.DataSource = Nothing
        Else
            Using New cWaitカーソル(Me, True)
                Try
                    Dim tbl_nm As String = cmbテーブル名.SelectedItem

                    If (UCase("M_登録情報_サービス事業者") = UCase(tbl_nm)) Then
                        Dim is見つかった As Boolean = False
                        For Each dc As DataColumn In ds.Tables(0).Columns
                            If ("詳細_老人福祉施設_施設区分" = dc.ColumnName) Then
                                is見つかった = True
                                Exit For
                            End If
                        Next

                        ' The listed fields are removed only when 詳細_老人福祉施設_施設区分 is present in the
                        ' result.
                        If (is見つかった) Then
                            For Each c As String In M_サービス事業所情報_読込み不要フィールド名List
                                ds.Tables(0).Columns.Remove(c)
                            Next
                        End If
                    End If

                    view結果表示.DataSource = ds.Tables(0)
                    Dim col As Integer
                    For col = 0 To ds.Tables(0).Columns.Count - 1

                        ' DateTime columns show seconds and are 120 wide. 更新キー is 230 wide. The
                        ' three record info columns are 120 wide. All other columns keep their
                        ' default width.
                        If (LCase(ds.Tables(0).Columns(col).DataType.Name) = "datetime") Then
                            view結果表示.Columns(col).DefaultCellStyle.Format = "yyyy/MM/dd HH:mm:ss"
                            view結果表示.Columns(col).Width = 120
                        Else
                            view結果表示.Columns(col).DefaultCellStyle.Format = ""
                            If ("更新キー" = view結果表示.Columns(col).Name) Then
                                view結果表示.Columns(col).Width = 230
                            Else
                                If ("レコード削除情報" = view結果表示.Columns(col).Name) OrElse _
                                            ("レコード更新情報" = view結果表示.Columns(col).Name) Then
                                ElseIf ("レコード作成情報" = view結果表示.Columns(col).Name) Then
                                Else
                                    Continue For
                                End If
                                view結果表示.Columns(col).Width = 120
                            End If
                        End If
                    Next
                Catch ex As Exception
                    ' Errors whose message contains 65535 are reported as too many fields. Any other
                    ' error ends the column setup with its own message.
                    isOK = False
                    ' isOK becomes False only here, so the return value reports failures in column
                    ' setup, not an empty query result.
                    If (0 < InStr(ex.Message, "65535")) Then
                        MsgBox("フィールド数が多すぎます。")
                    Else
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End If
                End Try

                lblMsg.Text = Math.Max(0, view結果表示.RowCount - 0) & "件、見つかりました。"
            End Using

            '列の更新をロック
            For Each dgvColumn As DataGridViewColumn In view結果表示.Columns
                ' Making 更新キー read-only keeps the key used by the UPDATE in the cell validating
                ' handler from being edited.
                If ("更新キー" = dgvColumn.Name) Then
                    dgvColumn.ReadOnly = True

                    For Each row As DataGridViewRow In view結果表示.Rows
                    Next
                End If
            Next

            view結果表示.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            view結果表示.ColumnHeadersHeight = 32
            view結果表示.RowHeadersWidth = 60
            view結果表示.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)

        End If

        ' Clears the write-back block in every case, including when no data came back.
        mIsDB更新不可 = False

        btn削除.Enabled = False

        Return isOK

    End Function

#Region "検索データ"
    Private Sub btn検索_Click(sender As Object, e As EventArgs) Handles btn検索.Click
        ' Index 0 is the count caption, so a real table must be chosen.
        If (cmbテーブル名.SelectedIndex <= 0) Then
            MsgBox("テーブルを選択して下さい。")
            Exit Sub
        End If

        ' Val of the limit text gives 0 when the text is blank or not numeric.
        Dim sql As String = fDB_MakeSQL文(enSQL文_タイプ.Select文, Val(txtLimitレコード数.Text), True)

        btn削除.Enabled = False

        f_ShowDataGridView(sql)

        s_remove最終行()
        For Each cells As DataGridViewRow In view検索条件.Rows
            Dim フィルタ As String
            フィルタ = f_convertDBカラム名(cells.Cells(0).Value)

            Dim lst検索 As New List(Of String)
            For i As Integer = 1 To cells.Cells.Count - 1
                Dim s検索 As String = ""
                ' DBNull cells count as blank. A cell that was never set gives Nothing, which
                ' equals "" and is also skipped.
                If Not IsDBNull(cells.Cells(i).Value) Then
                    s検索 = cells.Cells(i).Value
                End If
                If ("" <> s検索) Then
                    lst検索.Add(s検索)
                Else
                End If
            Next

            ' Rows with no values leave any previously saved entry in place, so clearing a row's
            ' filters does not forget them.
            If (0 = lst検索.Count) Then
            Else

                Dim フィルタ_リスト As List(Of String) = Nothing
                If (mDic検索条件_フィールド対応表.TryGetValue(フィルタ, フィルタ_リスト)) Then
                    mDic検索条件_フィールド対応表(フィルタ) = lst検索
                Else
                    mDic検索条件_フィールド対応表.Add(フィルタ, lst検索)
                End If
            End If
        Next


    End Sub

    Private Sub s_remove最終行()
        ' 下記コードで remove処理を行うとDataGridView内の最終行が削除操作可能になる。
        If (view結果表示.DataSource Is Nothing) Then Return
        ' Gets the binding manager for the grid's current source. Its list is cast to a DataView,
        ' which matches binding a DataTable as f_ShowDataGridView does.
        Dim bs As CurrencyManager = view結果表示.BindingContext(view結果表示.DataSource, view結果表示.DataMember)
        Dim dv As DataView = bs.List
        ' With AllowNew off, the grid no longer shows a blank new-record row at the end.
        dv.AllowNew = False
    End Sub

#End Region

#End Region

End Class
