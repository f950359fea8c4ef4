' Drives the welfare-equipment rental item bulk-registration screen: startup checks, the close
' guard, the filter dialog, the check-all toggle and saving of checked grid rows. Startup opens
' the help dialog first, then queries the database to confirm the price upper-limit list was
' imported, and closes the screen when no product still lacks a new price. Saving writes every
' checked row in one transaction with a per-row optimistic lock, then removes successfully saved
' rows from the grid. A closed screen is marked by Opacity = 0 (set by フォームを閉じる), which callers
' test after a save. The help window is held in one module-level field.
Option Strict On

Imports FCLib
Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.CommonExtension.DataGridViewExtension
Imports System.Windows.Forms.DataGridViewCell
Imports 一括登録ツール.CommonExtension.ListOfStringExtension
Namespace 福祉用具貸与品情報
Public Module form福祉用具Extension

    ''' <summary>
    ''' Shared by all calls to 新価格一括登録の使い方_表示, which reuses this instance until it is Nothing or
    ''' disposed. The startup dialog uses its own separate instance.
    ''' </summary>
    Private 福祉用具一括登録の使い方 As 新価格一括登録の使い方

    ''' <summary>
    ''' フォームの初期処理
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub フォーム初期処理(frm As 福祉用具貸与品情報画面)
        ' 使い方
        新価格一括登録の使い方_初回表示(frm)

        ' 上限一覧が取込済みか否か
        If Not 上限取込されている(frm) Then
            ' 画面を閉じる
            フォームを閉じる(frm)
            ' Returning here skips all grid setup on a form that is already closing.
            Return
        End If

        '== フォームプロパティの設定
        frm.Text = "福祉用具貸与品情報 一括登録ツール"
        ' This text doubles as the toggle state read by 全行チェック切り替え, so it must match the literals
        ' compared there exactly.
        frm.btnチェック切り替え.Text = "全てにチェックをつける"
        ' These "all" texts are compared in 新価格は全て登録済み to decide whether the grid holds the
        ' unfiltered list.
        frm.lbl提供事業所.Text = "全ての事業所"
        frm.lbl貸与品の種類.Text = "全ての種類"

        '== Gridプロパティの設定
        ' RowHeaderに行番号を表示
        frm.grid福祉用具.RowHeaderCellを変更()
        ' DoubleBufferedの値をTrueに設定（チラつきを抑える）
        frm.grid福祉用具.DoubleBuffered有効化()

        '== データソースの設定
        frm.grid福祉用具.データソース設定("", "")

        'ラジオボタンのデフォルト設定
        frm.radio商品コード.Checked = True

        '全ての新価格が登録済みならフォームを閉じる
        If 新価格は全て登録済み(frm) Then
            フォームを閉じる(frm)
            Return
        End If

    End Sub

    ''' <summary>
    ''' フォームをクローズする前の処理
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub フォーム終了時処理(frm As 福祉用具貸与品情報画面, e As FormClosingEventArgs)

        ' 未保存のレコードがあった場合
        If Not 変更内容保存確認(frm) Then
            ' クローズキャンセル（保存画面にフォーカス）の設定
            e.Cancel = True
            ' The close is cancelled when the user picks Cancel in the save prompt, or when the
            ' save returns False.
            Return
        End If

        'open formがあればフォームを閉じる
        Dim c1 As 新価格一括登録の使い方 = Enumerable.FirstOrDefault(Enumerable.OfType(Of 新価格一括登録の使い方)(Application.OpenForms))
        ' Only the first open help window found in OpenForms is closed and disposed, so it does
        ' not outlive this screen.
        If c1 IsNot Nothing Then
            c1.Close()
            c1.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' 表示条件変更ボタン押下時の処理
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub 表示条件の変更ウィンドウへ遷移(frm As 福祉用具貸与品情報画面)

        ' 未保存のレコードがあった場合
        If Not 変更内容保存確認(frm) Then Return
        ' 保存後に画面が閉じられた場合は、表示条件の変更画面を開かない。
        If frm.IsDisposed OrElse frm.Opacity = 0 Then Return

        ' At this point the screen is still open. A save that registered every price closes it and
        ' sets Opacity to 0, and the check just above returns in that case.
        Dim p As 条件変更画面.Params
        p = New 条件変更画面.Params()
        ' The Tags hold the current filter keys and are handed to the dialog. Convert.ToString
        ' turns a Nothing Tag into an empty string.
        p.貸与品フルテキスト = Convert.ToString(frm.lbl貸与品の種類.Tag)
        p.PK事業者 = Convert.ToString(frm.lbl提供事業所.Tag)

        Dim c1 As 条件変更画面 = New 条件変更画面(p)
        c1.StartPosition = FormStartPosition.CenterParent
        ' ShowDialog blocks until the dialog closes, and the chosen filter is read back from p
        ' afterwards.
        c1.ShowDialog()
        c1.Dispose()

        ' フォームの方でOKが押されたなら変更を適用
        If p.表示条件の変更を適用 Then
            ' The grid reloads with the new keys, the labels show the names, and the Tags keep the
            ' keys for the next call. The toggle returns to its "check all" state.
            frm.grid福祉用具.データソース設定(p.PK事業者, p.貸与品の種類コード)
            frm.lbl貸与品の種類.Text = p.貸与品の種類名称
            frm.lbl提供事業所.Text = p.事業所名
            frm.lbl貸与品の種類.Tag = p.貸与品フルテキスト
            frm.lbl提供事業所.Tag = p.PK事業者
            frm.btnチェック切り替え.Text = "全てにチェックをつける"
        End If
    End Sub

    ''' <summary>
    ''' 全レコードのチェックボックスを切り替え
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub 全行チェック切り替え(frm As 福祉用具貸与品情報画面, Optional チェックを付ける As Boolean = False)
        ' Column 0 is the checkbox column. Passing チェックを付ける = True forces checking regardless of
        ' the text. If the text matches neither literal and the flag is False, nothing changes.
        If frm.btnチェック切り替え.Text = "全てにチェックをつける" OrElse チェックを付ける Then
            frm.grid福祉用具.SwitchCheckBox_AllRows(0, True)
            frm.btnチェック切り替え.Text = "全てのチェックを外す"
        ElseIf frm.btnチェック切り替え.Text = "全てのチェックを外す" Then
            frm.grid福祉用具.SwitchCheckBox_AllRows(0, False)
            frm.btnチェック切り替え.Text = "全てにチェックをつける"
        End If
    End Sub

    ''' <summary>
    ''' チェックボックスの状態によって保存ボタンの挙動を切り変える
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub 保存ボタン有効無効切り替え(frm As 福祉用具貸与品情報画面)
        ' Save is enabled only while at least one row has column 0 checked.
        If frm.grid福祉用具.HasCheckedRows(0) Then
            frm.btn保存.Enabled = True
        Else
            frm.btn保存.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' 未保存のレコードの存在の確認
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Function 変更内容保存確認(frm As 福祉用具貸与品情報画面) As Boolean
        ' True lets the caller go on. That happens when no row is checked or the user answers No,
        ' while Yes returns the save result and Cancel returns False.
        If frm.grid福祉用具.HasCheckedRows(0) Then
            Select Case MessageBox.Show("変更されています。保存しますか？", "FirstCareV7", MessageBoxButtons.YesNoCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    Return 変更内容保存(frm)
                Case DialogResult.No
                    Return True
                Case DialogResult.Cancel
                    Return False
            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' 変更内容の保存
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 変更内容保存(frm As 福祉用具貸与品情報画面) As Boolean
        ' With nothing checked the save reports failure, so a close or filter change that called
        ' this also stops.
        If Not frm.grid福祉用具.HasCheckedRows(0) Then
            MessageBox.Show("保存対象がありません。", "FirstCareV7")
            Return False
        End If
        '== 最初にフォーカスをセルに移す（セル→値へのコミット時に例外発生するため）
        frm.grid福祉用具.Focus()
        Dim b As Boolean
        ' The update deletes successfully saved rows from the grid.
        b = DB更新_グリッド更新_処理(frm)
        '=== Gridから入力チェックをやり直す
        Dim y As String
        ' Any row still checked after the update makes the result False, even if the update itself
        ' returned True.
        If frm.grid福祉用具.HasCheckedRows(0) Then
            b = False
        End If
        ' The grid is validated again after the update. A non-empty message is shown and the
        ' erroneous rows are marked.
        y = エラー項目を洗い出しエラーメッセージを生成(frm.grid福祉用具)
        If Not String.IsNullOrWhiteSpace(y) Then
            MessageBox.Show(y, "FirstCareV7")
            frm.grid福祉用具.DetectErrorOnRows()
        End If

        ' When no unregistered product remains, the screen closes itself, and callers detect this
        ' through IsDisposed or Opacity.
        If 新価格は全て登録済み(frm) Then フォームを閉じる(frm)

        ' 戻り値
        Return b
    End Function


    ''' <summary>
    ''' KeyPressイベントの外し等
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub grid福祉用具_KeyPress_イベントハンドラ制御(frm As 福祉用具貸与品情報画面, e As DataGridViewEditingControlShowingEventArgs)
        Dim dataGridViewTextBox As DataGridViewTextBoxEditingControl
        dataGridViewTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        If dataGridViewTextBox IsNot Nothing Then
            RemoveHandler dataGridViewTextBox.KeyPress, AddressOf frm.grid福祉用具_KeyPress
            ' Only the 新価格 column gets the KeyPress handler. It is removed first so that the reused
            ' editing control never holds it twice, and other columns lose it.
            If frm.grid福祉用具.CurrentCell.ColumnIndex = grid福祉用具Extension.ColumnIndex.新価格 Then
                AddHandler dataGridViewTextBox.KeyPress, AddressOf frm.grid福祉用具_KeyPress
            End If
        End If
    End Sub

    ''' <summary>
    ''' 福祉用具一括登録_使い方の表示
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Public Sub 新価格一括登録の使い方_表示(frm As 福祉用具貸与品情報画面)
        ' A new window is created only when none exists or the old one was disposed. Otherwise the
        ' existing one is restored and raised.
        If 福祉用具一括登録の使い方 Is Nothing OrElse 福祉用具一括登録の使い方.IsDisposed Then
            福祉用具一括登録の使い方 = New 新価格一括登録の使い方
            福祉用具一括登録の使い方.StartPosition = FormStartPosition.Manual

            ' The window is docked to the right edge of the screen and kept within the virtual
            ' screen width. For example, with a virtual width of 1920 and the right edge at 1800,
            ' 1800 + 330 > 1920, so X becomes 1590.
            Dim X As Integer = frm.Location.X + frm.Width
            If X + 330 > SystemMetrics.VirtualScreenWidth Then
                X = SystemMetrics.VirtualScreenWidth - 330
            End If

            福祉用具一括登録の使い方.Location = New Point(X, frm.Location.Y)
            福祉用具一括登録の使い方.Size = New Size(330, frm.Height)
            福祉用具一括登録の使い方.Label1.Text = 福祉用具一括登録の使い方.Label1.Text.Replace("　", "")
            福祉用具一括登録の使い方.Show()
        Else
            If 福祉用具一括登録の使い方.WindowState = FormWindowState.Minimized Then
                福祉用具一括登録の使い方.WindowState = FormWindowState.Normal
            End If
            福祉用具一括登録の使い方.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' フォームを閉じる
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Private Sub フォームを閉じる(frm As 福祉用具貸与品情報画面)
        ' Opacity 0 hides the form at once and serves as the closed marker tested in
        ' 表示条件の変更ウィンドウへ遷移.
        frm.Opacity = 0
        frm.Close()
    End Sub

    ''' <summary>
    ''' 新価格一括登録の使い方の表示
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <remarks></remarks>
    Private Sub 新価格一括登録の使い方_初回表示(frm As 福祉用具貸与品情報画面)
        ' If the 起動時に表示しない box is already checked when the dialog is created, it is never shown,
        ' only disposed.
        Dim c1 As 新価格一括登録の使い方 = New 新価格一括登録の使い方()
        If Not c1.起動時に表示しない.Checked Then
            c1.FormBorderStyle = FormBorderStyle.FixedSingle
            c1.StartPosition = FormStartPosition.CenterParent
            c1.ShowDialog()
        End If
        c1.Dispose()
    End Sub

    ''' <summary>
    ''' 厚労省より取得した上限一覧を令和元年10月1日以降で取り込んだレコードがDBに状態を確認
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    Private Function 上限取込されている(frm As 福祉用具貸与品情報画面) As Boolean

        ' DB処理
        Dim ds As DataTableCollection
        ' The query is expected to return two tables.
        ds = DBConnection.SafelyExecuteCollectionQuery(Query_M_登録情報_福祉用具_厚労省.Select_for上限取込Check())

        ' クエリが発行されていない場合
        If ds Is Nothing OrElse ds.Count < 2 Then
            ' A missing result, or fewer than two tables, is treated as already imported, so the
            ' screen still opens.
            Return True
        End If

        ' 上限一覧が登録されていない
        If ds(0).Rows.Count > 0 AndAlso ds(1).Rows.Count = 0 Then
            MessageBox.Show("令和元年10月以降の上限一覧の取り込みが行われていません。あらかじめ「上限一覧取り込み」ボタンより「全国平均貸与価格及び貸与価格の上限一覧」の取り込みを行なってください。", "FirstCareV7")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' 品目毎に1件は登録されている事を確認
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function 新価格は全て登録済み(frm As 福祉用具貸与品情報画面) As Boolean

        ' flag is True when both filter labels are blank or both show "all", meaning the grid
        ' already holds the unfiltered list and its row count answers the question.
        Dim flag As Boolean = False
        If String.IsNullOrWhiteSpace(frm.lbl貸与品の種類.Text) AndAlso String.IsNullOrWhiteSpace(frm.lbl提供事業所.Text) Then
            flag = True
        Else
            If frm.lbl貸与品の種類.Text = "全ての種類" AndAlso frm.lbl提供事業所.Text = "全ての事業所" Then
                flag = True
            End If
        End If

        If flag Then
            If frm.grid福祉用具.Rows.Count = 0 Then
                MessageBox.Show("すべての商品について、令和元年10月以降の新価格を登録済みです。", "FirstCareV7")
                Return True
            End If
        Else
            ' With a filter active, the unfiltered grid query is run instead. A Nothing result or
            ' any returned row means prices are still missing.
            Dim dt As DataTable = DBConnection.SafelyExecuteQuery(Query_M_登録情報_福祉用具.selectForGrid("", ""))
            If dt Is Nothing OrElse dt.Rows.Count <> 0 Then
                Return False
            End If
            MessageBox.Show("すべての商品について、令和元年10月以降の新価格を登録済みです。", "FirstCareV7")
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    '''更新処理（福祉用具一括登録フォーム)
    ''' </summary>
    ''' <param name="frm">福祉用具貸与品情報画面 FORM</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DB更新_グリッド更新_処理(frm As 福祉用具貸与品情報画面) As Boolean
        ' 戻り値
        Dim ret As Boolean = True

        ' 例外が発生した時にその内容が格納される
        Dim CatchErr As String = String.Empty

        'チェックされているレコードのリストを取り出す
        Dim targetRows As List(Of Update_M_登録情報_福祉用具.Fields) = frm.grid福祉用具.更新用のインスタンスリストを作成()

        ' These grid row indices are later passed to DeleteTargetRows.
        Dim 更新成功した行のリスト As List(Of Integer) = New List(Of Integer)

        '更新時に他のユーザによって更新されていたレコード一覧
        Dim 操作開始後に別のユーザーによって更新されていた行 = New List(Of String)

        '更新失敗した行の一覧
        Dim 更新に失敗した行の一覧 As List(Of String) = New List(Of String)

        '更新した行数
        Dim 処理行数 As Integer = 0

        'メッセージ表示用
        Dim b As Boolean = False

        ' DBとのコネクションを開く
        Try
            ' All rows share one transaction. Per-row SQL errors are caught inside the loop, so
            ' later rows still run and the commit still happens. Errors from opening, beginning or
            ' committing go to the outer Catch.
            DBConnection.OpenConnection()

            DBConnection.BeginTransaction()

            ' すべての行を探索
            For Each rowDef As Update_M_登録情報_福祉用具.Fields In targetRows

                ' 楽観ロック
                If Utility.楽観ロック判定("M_登録情報_福祉用具", rowDef.更新キー, rowDef.旧レコード更新情報,
                                rowDef.旧更新ユーザー情報, True) Then
                    ' 更新をスキップ
                    操作開始後に別のユーザーによって更新されていた行.Add(String.Format("{0}行目 商品名「{1}」",
                                                                                  rowDef.グリッド行インデックス + 1 - 処理行数, rowDef.商品名))
                    ' A row changed by another user since it was loaded is skipped without
                    ' writing. The displayed number subtracts rows already saved, because those
                    ' will be deleted from the grid. For example, index 4 with 2 rows saved before
                    ' it shows "3行目".
                    Continue For
                End If

                ' 更新用SQL文追加、実行
                ' Errorの場合は処理を抜ける
                Try
                    Dim strSQL As String = Update_M_登録情報_福祉用具.Update(rowDef)
                    DBConnection.ExecuteNonQuery(strSQL)
                    処理行数 += 1
                    更新成功した行のリスト.Add(rowDef.グリッド行インデックス)
                Catch ex As Exception
                    '更新失敗のエラーメッセージ表示用に溜め込む
                    更新に失敗した行の一覧.Add(String.Format("{0}行目 商品名「{1}」",
                                                           rowDef.グリッド行インデックス + 1 - 処理行数, rowDef.商品名))
                    ' The failure label uses the same row-number formula as a skipped row.
                    ret = False
                End Try
            Next

            ' b gates the saved-count message and the row deletion, so both happen only if at
            ' least one row was written.
            If 処理行数 > 0 Then b = True

            ' The commit runs even when some rows failed, so the rows that succeeded stay written.
            DBConnection.Commit()
        Catch expt As Exception
            ' エラー時の処理
            CatchErr = expt.Message
            ret = False
        Finally
            ' The connection is closed on every path, including after an exception.
            DBConnection.CloseConnection()
        End Try

        '***** 通知 *****
        ' エラーの場合
        If Not String.IsNullOrWhiteSpace(CatchErr) Then
            MessageBox.Show(CatchErr, "FirstCareV7")
        End If

        '保存件数の表示
        If b Then
            MessageBox.Show(String.Format("{0}件保存しました。", 処理行数), "FirstCareV7")

            ' Only successfully updated rows leave the grid. Skipped and failed rows stay checked
            ' for another attempt.
            frm.grid福祉用具.DeleteTargetRows(更新成功した行のリスト)
        End If

        ' 更新作業中に他のユーザーによって更新されたレコードが存在する場合はその旨を通知
        If Not (操作開始後に別のユーザーによって更新されていた行.Count = 0) Then

            ' 最大10件まで表示（通知メッセージの生成）
            Dim msg_Other As String = 操作開始後に別のユーザーによって更新されていた行.generateCollectionMessage(
                                "操作中に他のユーザーによって更新されたため、更新をスキップしました。",
                                            "...　以下{0}件の更新をスキップしました。", 10)

            MessageBox.Show(msg_Other, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        '保存失敗した行が存在する場合
        If Not (更新に失敗した行の一覧.Count = 0) Then

            ' 最大10件まで表示（通知メッセージの生成）
            Dim msg_Other As String = 更新に失敗した行の一覧.generateCollectionMessage(
                                "保存に失敗しました。",
                                            "...　以下{0}件の保存に失敗しました。", 10)

            ' Failures get their own Error dialog, shown after the skipped-row warning. ret is
            ' already False at this point.
            MessageBox.Show(msg_Other, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' 戻り値
        Return ret
    End Function


End Module
End Namespace
