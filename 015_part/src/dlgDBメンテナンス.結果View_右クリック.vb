' A database maintenance dialog uses this code to handle its result grid's context menu and two
' buttons. The right-click handler takes the currently selected menu item and acts on it by
' matching its text. It either copies the current cell, hands off to btn削除_Click, or turns the
' cell value into a SQL condition in the search-condition grid and reruns btn検索_Click. The
' column-maintenance button drops the table's live columns that are absent from the schema
' definitions. Another button opens Explorer on the executable's path.
Option Explicit On

Imports FCLib.fc.aファイルアクセス
Imports FCLib.mSchema

Imports FCLib.fc.dDataGridView

Partial Public Class dlgDBメンテナンス
    Inherits System.Windows.Forms.Form

#Region "イベント"
    Private Sub 結果View_右クリック(ByVal sender As Object, ByVal e As EventArgs)
        ' Nothing is done when there is no current cell or when its row or column index is
        ' negative.
        If view結果表示.CurrentCell Is Nothing Then Return
        If 0 > view結果表示.CurrentCell.ColumnIndex OrElse 0 > view結果表示.CurrentCell.RowIndex Then Return
        ' The action comes from whichever menu item is Selected, matched by substring, so an item
        ' whose text contains "コピー" is always treated as a copy, whatever else it says.
        For Each item As ToolStripItem In menu結果Viewでの右クリックメニュー.Items
            If (item.Selected) Then
                If 0 < InStr(item.Text, "コピー") Then
                    Try
                        If Not view結果表示.CurrentCell Is Nothing Then
                            My.Computer.Clipboard.Clear()
                            ' A cell whose Value is Nothing makes ToString throw, which lands in
                            ' the Catch and shows the message box.
                            Dim text As String = view結果表示.CurrentCell.Value.ToString
                            My.Computer.Clipboard.SetText(text)
                        End If

                    Catch ex As Exception
                        MsgBox("クリップボードに保存失敗 - " & ex.Message, MsgBoxStyle.Exclamation)
                    End Try

                ElseIf 0 < InStr(item.Text, "行を削除") Then
                    Me.btn削除_Click(sender, e)

                ElseIf 0 < InStr(item.Text, "検索条件に") Then
                    Dim sel値 As String = Convert.ToString(view結果表示.CurrentCell.Value)
                    ' Convert.ToString gives "" for Nothing and DBNull, so an empty cell becomes
                    ' an IS NULL style condition below.
                    If sel値 = "" Then sel値 = "NULL"
                    Dim selカラム序数 As Integer = view結果表示.CurrentCell.ColumnIndex
                    Dim sel検索条件序数 As Integer = 0
                    Dim i As Integer
                    For i = 0 To view検索条件.RowCount - 1
                        ' Rows whose first cell is not black are skipped without being counted, so
                        ' result column N matches the Nth black row. For example, with column
                        ' index 2 and rows black, gray, black, black, row 3 is chosen.
                        If view検索条件.Rows(i).Cells(0).Style.ForeColor.R <> Color.Black.R OrElse _
                            view検索条件.Rows(i).Cells(0).Style.ForeColor.G <> Color.Black.G OrElse _
                            view検索条件.Rows(i).Cells(0).Style.ForeColor.B <> Color.Black.B Then
                            Continue For
                        End If
                        If sel検索条件序数 = selカラム序数 Then
                            Dim sel追加条件 = ""
                            ' "否定" wins over "あいまい" when the text holds both.
                            If 0 < InStr(item.Text, "否定") Then sel追加条件 = "【否定】" Else If 0 < InStr(item.Text, "あいまい") Then sel追加条件 = "【あいまい】"
                            Dim selセット追加区分 As String = "セット"
                            ' Holding Shift switches from replacing the first condition cell to
                            ' appending into the next free one.
                            If My.Computer.Keyboard.ShiftKeyDown Then selセット追加区分 = "追加"
                            If MsgBox(String.Format("検索値 '{0}'{2}を、フィールド「{1}」に{3}しますか？", sel値, view検索条件.Rows(i).Cells(0).Value, sel追加条件, selセット追加区分), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Return
                            ' UCase makes a literal "null" in any case also produce an IS NULL
                            ' test.
                            If "NULL" = UCase(sel値) Then
                                If 0 < InStr(item.Text, "否定") Then sel値 = "Is Not NULL" Else sel値 = "Is NULL"
                            Else
                                If 0 < InStr(item.Text, "否定") Then
                                    ' Single quotes are doubled for the SQL literal, so O'Neil
                                    ' becomes <> 'O''Neil'.
                                    sel値 = "<> '" & sel値.Replace("'", "''") & "'"
                                ElseIf 0 < InStr(item.Text, "あいまい") Then
                                    sel値 = "Like '%" & sel値.Replace("'", "''") & "%'"
                                Else
                                    sel値 = "= '" & sel値.Replace("'", "''") & "'"
                                End If
                            End If
                            If selセット追加区分 = "追加" Then
                                Dim k As Integer
                                For k = 1 To 4
                                    ' Cells 1 to 3 take the value only if still Nothing, and an
                                    ' empty string counts as filled. When all three are used, cell
                                    ' 4 is overwritten.
                                    If k = 4 OrElse view検索条件.Rows(i).Cells(k).Value Is Nothing Then
                                        view検索条件.Rows(i).Cells(k).Value = sel値
                                        Exit For
                                    End If

                                Next
                            Else
                                view検索条件.Rows(i).Cells(1).Value = sel値
                            End If

                            ' The search reruns immediately with the new condition.
                            btn検索_Click(sender, EventArgs.Empty)

                            ' Only the first matching row is updated.
                            Exit For
                        Else
                            sel検索条件序数 += 1

                        End If
                    Next i

                Else

                End If
            End If
        Next item
    End Sub

#End Region

#Region "■メソッド"

    ''' <summary>
    ''' 主キーのカラム名を対応する外部キーのカラム名に変換します
    ''' </summary>
    Private Function f_convertDBカラム名(ByVal i元のカラム名 As String) As String
        ' Each rule tests the running value, so the result is the last rule that fires; any name
        ' containing "自己_PK_事業所" becomes "FK_事業所".
        Dim iカラム名 = i元のカラム名
        If "PK_プラン_メイン" = iカラム名 Then iカラム名 = "FK_プラン_メイン"
        If "PK_実績_メイン" = iカラム名 Then iカラム名 = "FK_実績_メイン"
        If "PK_計画_基準" = iカラム名 Then iカラム名 = "FK_計画_基準"
        If "PK_利用者" = i元のカラム名 Then iカラム名 = "FK_利用者"
        If "PK_サービス事業者" = iカラム名 OrElse _
            "FK_サービス事業所" = iカラム名 OrElse _
            "FK_サービス事業者" = iカラム名 OrElse _
            "FK_サービス事業所番号" = iカラム名 OrElse _
            "FK_サービス提供事業所番号" = iカラム名 OrElse _
            "地域包括支援センター事業者番号" = iカラム名 OrElse _
            0 < InStr(iカラム名, "自己_PK_事業所") Then
            iカラム名 = "FK_事業所"
        End If
        If "PK_機能訓練計画書_基本" = iカラム名 Then iカラム名 = "FK_機能訓練計画書_基本"
        If "PK_機能訓練記録_基本" = iカラム名 Then iカラム名 = "FK_機能訓練記録_基本"
        Return iカラム名
    End Function

#End Region

#Region "■DBカラムメンテナンス"
    Private Sub btnDBカラムメンテナンス_Click(sender As Object, e As EventArgs) Handles btnDBカラムメンテナンス.Click
        Dim sテーブル名 As String = "" : If Not cmbテーブル名.SelectedItem Is Nothing Then sテーブル名 = DirectCast(cmbテーブル名.SelectedItem, String)

        If "" = sテーブル名 Then MsgBox("テーブルを選択してください。") : Return

        ' These are the actual columns of the table in the database chosen in cmbデータベース名.
        Dim listTMGカラムリスト As List(Of String) = fDB_GetColumnList(DirectCast(Me.cmbデータベース名.SelectedItem, String), sテーブル名)

        Dim listFC2カラムリスト As New List(Of String)
        ' Columns are gathered from every schema entry whose TableName equals the selected table.
        For Each c As SCHEMA_TBLS In SchemaAllTables
            If c.TableName = sテーブル名 Then
                For Each col As SCHEMA_COLS In c.cols
                    listFC2カラムリスト.Add(col.colName)
                Next
            End If
        Next c

        ' Stopping here means a table missing from the schema never has all its columns marked for
        ' dropping.
        If 0 = listFC2カラムリスト.Count Then MsgBox("SQL定義体中に、『" & sテーブル名 & "』が見つかりませんでした。") : Return

        Dim listTMGにあってFC2にないカラム As New List(Of String)
        For Each TMGカラム名 As String In listTMGカラムリスト
            Dim isFound As Boolean = False
            For Each FC2カラム名 As String In listFC2カラムリスト
                ' Names are compared ignoring case; a column whose name differs only in case
                ' counts as present and is kept.
                If String.Equals(FC2カラム名, TMGカラム名, StringComparison.OrdinalIgnoreCase) Then
                    isFound = True
                    Exit For
                End If
            Next
            If isFound = False Then listTMGにあってFC2にないカラム.Add(TMGカラム名)
        Next
        If 0 = listTMGにあってFC2にないカラム.Count Then MsgBox("削除するカラムは存在しません。") : Return

        If MsgBox("カラムを削除しますか？ <" & listTMGにあってFC2にないカラム.Count & " 件>", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return

        For Each sカラム名 As String In listTMGにあってFC2にないカラム
            ' The table and column names are concatenated unquoted into one ALTER TABLE statement
            ' per column.
            fDB_ExecCmd_トランザクションなし("ALTER TABLE " & sテーブル名 & " DROP COLUMN " & sカラム名)
        Next
        MsgBox("カラムを削除しました。")
        Return
    End Sub

    Private Sub showエクスプローラー()
        Dim s実行パス As String = FCLib.fc.aシステム関係.実行時のEXEパス()
        ' Explorer gets the executable path as its argument.
        FCLib.fc.aシステム関係.プログラムの起動("explorer.exe " & s実行パス, False, AppWinStyle.NormalFocus)
    End Sub

#End Region

    ''' <summary>
    ''' This handler is wired to Button11's Click event.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button11.Click
        showエクスプローラー()
    End Sub
End Class
