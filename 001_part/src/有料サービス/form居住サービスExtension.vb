' Extension methods that run the residential-service bulk price registration form. They set up the
' grid and title, track a check/uncheck toggle through the button's caption, confirm and save the
' marked rows, reload the grid for another billing unit and manage one help window. 変更内容保存確認 and
' 変更内容保存 both lead into DB更新_グリッド更新_処理, which writes each row inside one transaction and then
' deletes the saved rows from the grid. After setup and after each save, 新価格は全て登録済み decides
' whether anything is left to register. If nothing is, フォームを閉じる sets Opacity to 0 before closing
' the form, and 表示条件の変更ウィンドウへ遷移 checks for that afterwards.
Imports 一括登録ツール.CommonExtension
Imports System.Runtime.CompilerServices
Imports System.Text

Namespace 有料サービス

    ''' <summary>
    ''' 保険外サービス_一括登録_居住サービスフォームの拡張機能クラス
    ''' </summary>
    Public Module form居住サービスExtension

        ''' <summary>
        ''' Holds the one help window this module opens; 新価格一括登録の使い方_表示 reuses it while it is alive
        ''' and creates a new one once it is Nothing or disposed.
        ''' </summary>
        Private 新金額一括登録の使い方_保険外サービス As 新金額一括登録の使い方_保険外サービス

        ''' <summary>
        ''' フォームの初期処理を行う
        ''' </summary>
        ''' <param name="frm">対象フォーム</param>
        <Extension>
        Sub フォーム初期処理(frm As 保険外サービス_一括登録_居住サービス)

            'フォームタイトル設定
            frm.Text = String.Format("保険外サービス 新金額一括登録ツール（{0}）", _grid有料サービスExtension.grid有料サービスExtension._サービス区分.ToString)

            'チェック切り替えボタン初期文言設定
            frm.btnチェック切り替え.Text = "全てにチェックをつける"

            '日割単価表示切替チェックボックス初期設定(true:表示,false:非表示)
            frm.chk日割単価表示切替.Text = "日割単価を表示する"
            日割単価列の表示切り替え(frm)

            'データグリッドダブルバッファ有効化
            _grid有料サービスExtension.DoubleBuffered有効化(frm.grid保険外サービス)

            '課金単位未指定時、全件をグリッド表示
            _grid有料サービスExtension.データソース設定(frm.grid保険外サービス, String.Empty)
            ' Runs after データソース設定 so it acts on the rows that call has just loaded.
            _grid有料サービスExtension.RowHeaderCellを変更(frm.grid保険外サービス)

            Utility.消費税_端数処理設定(False)

            ' Must come after the data source is set, because for a blank or all-units label the
            ' check counts the grid rows just loaded; when it returns True the form closes during
            ' setup.
            If 新価格は全て登録済み(frm) Then
                フォームを閉じる(frm)
                Exit Sub
            End If


        End Sub

        ''' <summary>
        ''' フォーム終了時の処理を行う
        ''' </summary>
        ''' <param name="frm">対象フォーム</param>
        ''' <param name="e"></param>
        <Extension>
        Sub フォーム終了時処理(frm As 保険外サービス_一括登録_居住サービス, e As FormClosingEventArgs)

            ' Cancelling the close keeps the form open both when the user picks Cancel and when a
            ' chosen save returns False.
            If Not 変更内容保存確認(frm) Then
                e.Cancel = True
            Else
                '使い方ウインドウを閉じる
                Dim f = Application.OpenForms.OfType(Of 新金額一括登録の使い方_保険外サービス).FirstOrDefault
                ' The window is looked up through Application.OpenForms rather than the module
                ' field, so the first open help window is closed whichever code created it.
                If Not f Is Nothing Then
                    f.Close()
                    f.Dispose()
                End If
            End If

        End Sub


        ''' <summary>
        ''' 表示条件の変更ウィンドウへ遷移する
        ''' </summary>
        ''' <param name="frm">対象のフォーム</param>
        <Extension()>
        Sub 表示条件の変更ウィンドウへ遷移(frm As 保険外サービス_一括登録_居住サービス)

            ' Marked rows are offered for saving first; Cancel or a failed save leaves the current
            ' unit and grid unchanged.
            If Not 変更内容保存確認(frm) Then
                Exit Sub
            End If

            ' 保存後に画面が閉じられた場合は、表示条件の変更画面を開かない。
            If frm.IsDisposed OrElse frm.Opacity = 0 Then
                ' フォームを閉じる sets Opacity to 0 before Close, so zero opacity marks a form that the
                ' save has just closed even if it is not yet disposed.
                Exit Sub
            End If

            'パラメータに画面の課金単位を設定
            Dim p As New 課金単位_条件変更画面.Params
            ' Tag carries the unit code while Text carries its display name; Convert.ToString
            ' turns an unset (Nothing) Tag into an empty string, the same value used for the
            ' initial all-units load.
            p.課金単位 = Convert.ToString(frm.lbl課金単位.Tag)

            Dim f As New 課金単位_条件変更画面(p)
            f.StartPosition = FormStartPosition.CenterParent
            ' The dialog writes its result back into p, so p is read only after ShowDialog
            ' returns.
            f.ShowDialog()
            ' Nothing is reloaded unless the dialog set 表示条件の変更を適用; resetting the caption keeps
            ' the toggle state, which lives in that caption, in step with the reloaded grid.
            If p.表示条件の変更を適用 Then
                _grid有料サービスExtension.データソース設定(frm.grid保険外サービス, p.課金単位)
                frm.lbl課金単位.Text = p.課金単位の名称
                'Tagに選択した課金単位をセットする
                frm.lbl課金単位.Tag = p.課金単位
                'チェックボックス文言を初期化
                frm.btnチェック切り替え.Text = "全てにチェックをつける"
            End If

        End Sub

        ''' <summary>
        ''' 全選択or開放
        ''' </summary>
        ''' <param name="frm"></param>
        ''' <param name="チェックを付ける"></param>
        <Extension()>
        Sub 全行チェック切り替え(frm As 保険外サービス_一括登録_居住サービス, Optional チェックを付ける As Boolean = False)

            ' The caption is the toggle state: passing True checks every row whatever the caption
            ' says, and a caption matching neither literal changes nothing. Only column 0 is
            ' switched, never column 13.
            If frm.btnチェック切り替え.Text = "全てにチェックをつける" OrElse チェックを付ける Then
                frm.grid保険外サービス.SwitchCheckBox_AllRows(0, True)
                frm.btnチェック切り替え.Text = "全てのチェックを外す"
            ElseIf frm.btnチェック切り替え.Text = "全てのチェックを外す" Then
                frm.grid保険外サービス.SwitchCheckBox_AllRows(0, False)
                frm.btnチェック切り替え.Text = "全てにチェックをつける"
            End If

        End Sub

        ''' <summary>
        ''' 日割単価は金額の表示・非表示を設定(true:表示,false:非表示)
        ''' </summary>
        ''' <param name="frm"></param>
        <Extension()>
        Sub 日割単価列の表示切り替え(frm As 保険外サービス_一括登録_居住サービス)
            _grid有料サービスExtension.日割単価列の表示切替(frm.grid保険外サービス, frm.chk日割単価表示切替.Checked)
        End Sub

        ''' <summary>
        ''' チェックボックスのチェック状態により保存ボタンの有効無効設定を行う
        ''' </summary>
        ''' <param name="frm"></param>
        <Extension()>
        Sub 保存ボタン有効無効切り替え(frm As 保険外サービス_一括登録_居住サービス)

            ' Enabled when at least one row has a checked cell in column 0 or column 13, the same
            ' test used by the save confirmation and by the save guard.
            If frm.grid保険外サービス.HasCheckedRows(0) OrElse
               frm.grid保険外サービス.HasCheckedRows(13) Then
                frm.btn保存.Enabled = True
            Else
                frm.btn保存.Enabled = False
            End If

        End Sub


        ''' <summary>
        ''' 変更内容を保存するかの確認を行う
        ''' </summary>
        ''' <param name="frm">対象フォーム</param>
        ''' <returns>キャンセル時のみFalseを返す</returns>
        <Extension()>
        Function 変更内容保存確認(frm As 保険外サービス_一括登録_居住サービス) As Boolean

            If frm.grid保険外サービス.HasCheckedRows(0) OrElse
                frm.grid保険外サービス.HasCheckedRows(13) Then

                ' Button1 makes Yes the default; there is no Case Else, so any other result falls
                ' through to Return True.
                Select Case MessageBox.Show("変更されています。保存しますか？", "FirstCareV7", MessageBoxButtons.YesNoCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

                    ' Passing the save result on means a failed save keeps the caller where it is,
                    ' just as Cancel does.
                    Case DialogResult.Yes
                        '処理継続
                        Return 変更内容保存(frm)

                    Case DialogResult.No
                        '処理継続
                        Return True

                    Case DialogResult.Cancel
                        '処理中断
                        Return False

                End Select

            End If

            Return True

        End Function


        ''' <summary>
        ''' 変更内容保存
        ''' </summary>
        ''' <param name="frm">対象フォーム</param>
        ''' <returns></returns>
        <Extension()>
        Function 変更内容保存(frm As 保険外サービス_一括登録_居住サービス) As Boolean

            ' Returns False with a message when nothing is marked; 変更内容保存確認 then treats this like
            ' a cancelled save.
            If Not frm.grid保険外サービス.HasCheckedRows(0) AndAlso
                Not frm.grid保険外サービス.HasCheckedRows(13) Then
                'チェックされた行はなかった
                MessageBox.Show("保存対象がありません。", "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
                Return False
            End If

            frm.grid保険外サービス.Focus()

            Dim resultAll = DB更新_グリッド更新_処理(frm)

            ' Runs after the saved rows were deleted, so the error scan covers only rows that
            ' stayed in the grid.
            Dim result = _grid有料サービスExtension.エラー項目を洗い出しエラーメッセージを生成(frm.grid保険外サービス)
            If Not String.IsNullOrWhiteSpace(result) Then
                MessageBox.Show(result, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
                frm.grid保険外サービス.DetectErrorOnRows()
            End If


            ' Checked after every save, because deleting saved rows can leave nothing to register;
            ' the form may then close while resultAll is still returned.
            If 新価格は全て登録済み(frm) Then
                フォームを閉じる(frm)
            End If

            Return resultAll

        End Function

        ''' <summary>
        ''' 保険外サービス_一括登録_居住サービスフォームのgrid有料サービス_KeyPressイベントハンドラを制御する
        ''' </summary>
        ''' <param name="frm">対象フォーム</param>
        ''' <param name="e"></param>
        <Extension()>
        Sub grid保険外サービス_KeyPress_イベントハンドラ制御(frm As 保険外サービス_一括登録_居住サービス, e As DataGridViewEditingControlShowingEventArgs)

            ' Only text-box editors are handled; other editor types are left as they are.
            If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then

                ' The DataGridView reuses its editing control across cells, so removing before
                ' adding keeps one KeyPress subscription per control instead of one more on every
                ' edit.
                Dim textBox = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                'EnterKeyダウン処理重複実行を制御するためいったんKeyPressイベントハンドラを解除する
                RemoveHandler textBox.KeyPress, AddressOf frm.grid保険外サービス_KeyPress
                ' The handler stays attached only while the 新価格_本体 column is being edited.
                If frm.grid保険外サービス.CurrentCell.ColumnIndex = grid有料サービスExtension.ColumnIndex.新価格_本体 Then
                    'フォーカスのある列が「単位数・金額」列の場合、KeyPressイベントハンドラを追加する
                    AddHandler textBox.KeyPress, AddressOf frm.grid保険外サービス_KeyPress
                End If

            End If

        End Sub

        ''' <summary>
        ''' フォームを閉じる
        ''' </summary>
        ''' <param name="frm">閉じる対象フォーム</param>
        Private Sub フォームを閉じる(frm As 保険外サービス_一括登録_居住サービス)
            '非表示に設定
            frm.Opacity = 0
            '自身のフォームを閉じる
            frm.Close()
        End Sub


        ''' <summary>
        ''' 新金額一括登録の使い方ウィンドウを表示する
        ''' </summary>
        ''' <param name="frm">対象のフォーム</param>
        <Extension()>
        Sub 新価格一括登録の使い方_表示(frm As 保険外サービス_一括登録_居住サービス)

            'フォームインスタンスを生成
            If (新金額一括登録の使い方_保険外サービス Is Nothing) OrElse (新金額一括登録の使い方_保険外サービス.IsDisposed) Then

                新金額一括登録の使い方_保険外サービス = New 新金額一括登録の使い方_保険外サービス
                新金額一括登録の使い方_保険外サービス.StartPosition = FormStartPosition.Manual
                ' Places the window at the form's right edge and pulls it left when its 330-pixel
                ' width would pass the virtual screen width; a form at X 1200 that is 600 wide
                ' gives 1800, and on a 1920 screen 1800 + 330 exceeds it, so X becomes 1590.
                Dim X = frm.Location.X + frm.Width
                If X + 330 > SystemMetrics.VirtualScreenWidth Then
                    X = SystemMetrics.VirtualScreenWidth - 330
                End If
                新金額一括登録の使い方_保険外サービス.Location = New System.Drawing.Point(X, frm.Location.Y)
                新金額一括登録の使い方_保険外サービス.Size = New System.Drawing.Size(330, frm.Height)
                新金額一括登録の使い方_保険外サービス.Label1.Text = 新金額一括登録の使い方_保険外サービス.Label1.Text.Replace("　", "")
                新金額一括登録の使い方_保険外サービス.Show()

            Else

                ' An existing window is restored from minimized and brought forward rather than a
                ' second one being opened.
                If 新金額一括登録の使い方_保険外サービス.WindowState = FormWindowState.Minimized Then
                    新金額一括登録の使い方_保険外サービス.WindowState = FormWindowState.Normal
                End If
                新金額一括登録の使い方_保険外サービス.BringToFront()

            End If

        End Sub

        ''' <summary>
        ''' 対象の課金単位において、すべての課金項目に新単価が登録済みであればTrueを返却する
        ''' </summary>
        ''' <returns></returns>
        Private Function 新価格は全て登録済み(frm As 保険外サービス_一括登録_居住サービス) As Boolean

            Dim result = False

            ' With a blank or all-units label the grid was loaded for every unit, so an empty grid
            ' means nothing is left; a specific unit leads to a database query instead.
            If String.IsNullOrWhiteSpace(frm.lbl課金単位.Text) OrElse frm.lbl課金単位.Text = "全ての課金単位" Then
                If frm.grid保険外サービス.Rows.Count = 0 Then result = True
            Else
                ' The query gets the service category, the 住宅版 flag and an empty string as its
                ' third argument; a Nothing result leaves result False.
                Dim dt = DBConnection.SafelyExecuteQuery(Query_M_登録情報_有料サービス.selectForGrid(_grid有料サービスExtension.grid有料サービスExtension._サービス区分, _grid有料サービスExtension.grid有料サービスExtension._is住宅版, ""))
                If dt IsNot Nothing AndAlso dt.Rows.Count = 0 Then result = True
            End If

            If result Then
                MessageBox.Show(String.Format("「{0}」はすべて令和元年10月以降の新しい金額を登録済みです。{1}画面を終了します。",
                                              _grid有料サービスExtension.grid有料サービスExtension._サービス区分.ToString, vbCrLf), "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
                ' Cleared whenever the form is about to close because nothing is left to register.
                FCLibValues.is複写データあり_居住サービス = False
            End If

            Return result

        End Function

        ''' <summary>
        ''' データグリッドビューの情報に基づいて更新処理する
        ''' </summary>
        Private Function DB更新_グリッド更新_処理(frm As 保険外サービス_一括登録_居住サービス) As Boolean

            ' Stays True unless a row update throws or the connection or transaction fails;
            ' skipped rows do not make it False.
            Dim is正常終了 As Boolean = True
            Dim errorMessage As String = String.Empty

            'スキップタイトル
            Dim ListOfSkip As New List(Of String)
            Dim is保存成功 As Boolean = False

            'エラータイトル
            Dim ListOfError As New List(Of String)
            Dim sb As New StringBuilder
            Dim successCount As Integer = 0

            ' Each instance keeps its grid row index, which is used both for messages and for
            ' deleting saved rows.
            Dim ListOfModel = _grid有料サービスExtension.更新用のインスタンスリストを作成(frm.grid保険外サービス)

            '更新完了行インデックスリスト
            Dim listOfUpdatedRowIndex As New List(Of Integer)

            Try

                DBConnection.OpenConnection()
                DBConnection.BeginTransaction()

                For Each updateInstance In ListOfModel

                    'データ重複の確認
                    If Utility.保険外サービス_データ追加済み("M_登録情報_居住サービス_201910", "課金コード", updateInstance.課金コード, True) Then
                        ' The row number subtracts the rows already saved in this loop, since
                        ' those rows are later deleted from the grid; index 4 after two successes
                        ' shows 4 + 1 - 2 = 3.
                        ListOfSkip.Add(String.Format("{0}行目 課金名称「{1}」", updateInstance.グリッド行インデックス + 1 - successCount, updateInstance.課金名称))
                        Continue For
                    End If

                    Try

                        Dim sql = Update_M_登録情報_有料サービス.Update(updateInstance, False)
                        DBConnection.ExecuteNonQuery(sql)
                        successCount += 1
                        listOfUpdatedRowIndex.Add(updateInstance.グリッド行インデックス)

                    Catch ex As Exception
                        ' A failing row is recorded and the loop continues, so later rows are
                        ' still written within the same transaction.
                        ListOfError.Add(String.Format("{0}行目 課金名称「{1}」", updateInstance.グリッド行インデックス + 1 - successCount, updateInstance.課金名称))
                        is正常終了 = False
                    End Try

                Next

                ' Commit runs even when some rows failed; only an exception from opening,
                ' beginning or committing reaches the outer Catch.
                DBConnection.Commit()

                ' Set only after Commit returns, so a failed commit shows no success count and
                ' deletes no grid rows.
                is保存成功 = successCount > 0

            Catch ex As Exception
                errorMessage = ex.Message
                is正常終了 = False
            Finally
                DBConnection.CloseConnection()
            End Try

            If Not String.IsNullOrWhiteSpace(errorMessage) Then
                MessageBox.Show(errorMessage, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If

            If is保存成功 Then
                MessageBox.Show(String.Format("{0}件保存しました。", successCount), "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
                ' Only rows whose update ran without an exception are removed; skipped and failed
                ' rows remain in the grid.
                frm.grid保険外サービス.DeleteTargetRows(listOfUpdatedRowIndex)
            End If

            If ListOfSkip.Count <> 0 Then
                Dim msg = ListOfSkip.generateCollectionMessage(
                    "操作中に他のユーザーによって更新されたため、更新をスキップしました。",
                    "...　以下{0}件の更新をスキップしました。",
                    10)
                ' Skipped rows are reported apart from failures, with an exclamation icon, after
                ' the success message.
                MessageBox.Show(msg, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            If ListOfError.Count <> 0 Then
                Dim msg = ListOfError.generateCollectionMessage(
                    "保存に失敗しました。",
                    "...　以下{0}件の保存に失敗しました。",
                    10)
                MessageBox.Show(msg, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If

            Return is正常終了

        End Function

    End Module

End Namespace
