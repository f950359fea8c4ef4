' Extension methods drive the bulk entry form for ancillary or standalone services. Initialization
' fills the grid and closes the form at once when no rows remain. The toggle and save-button
' methods follow the grid's check columns. Saving writes checked rows to the database in one
' transaction and removes the saved rows from the grid. The closing handler asks whether to save
' and cancels the close on Cancel or a failed save. Grid emptiness, checked by 新価格は全て登録済み, ends
' the form both after initialization and after each save.
Imports System.ComponentModel
Imports System.Linq
Imports System.Windows.Forms
Imports 一括登録ツール.CommonExtension

Namespace 保険外サービス
''' <summary>
''' 保険外サービス型番・金額マスター登録(「付帯・単独サービス」)フォームの拡張メソッド定義クラス
''' </summary>
Public Module form保険外サービスExtension

#Region " フォーム処理 "

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="frm"></param>
    <Runtime.CompilerServices.Extension>
    Public Sub フォーム初期処理(ByVal frm As 保険外サービス_一括登録_単独付帯サービス)

        frm.Text = String.Format("保険外サービス 新金額一括登録ツール（{0}）", Utility.サービス区分.付帯または単独サービス.ToString)

        ' The button text doubles as the toggle state read by 全行チェック切り替え, so it must start with
        ' the check-all wording.
        frm.btnチェック切り替え.Text = "全てにチェックをつける"

        'グリッド設定
        frm.grid保険外サービス.DoubleBuffered有効化()
        ' Binding must happen before the emptiness check below, which decides from Rows.Count
        ' whether any service still needs a new price.
        frm.grid保険外サービス.データソース設定()
        frm.grid保険外サービス.RowHeaderCellを変更()

        Utility.消費税_端数処理設定(False)

        '更新対象データが無ければ、警告して終了
        If frm.新価格は全て登録済み() Then

            ' The form closes during initialization, right after the all-registered message,
            ' before the user can edit anything.
            frm.フォームを閉じる()

        End If

    End Sub

    ''' <summary>
    ''' 終了時処理
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <param name="e"></param>
    <Runtime.CompilerServices.Extension>
    Public Sub フォーム終了時処理(ByVal frm As 保険外サービス_一括登録_単独付帯サービス, ByVal e As FormClosingEventArgs)

        'データの変更を保存する
        If Not frm.変更内容保存確認 Then

            ' Cancelling keeps the form open when the user chose Cancel or when the save attempted
            ' on Yes returned False.
            e.Cancel = True

            Exit Sub

        End If

        'フォームを閉じる時、本フォームを閉じる。
        Dim frm新金額一括登録の使い方_保険外サービス = Application.OpenForms.OfType(Of 新金額一括登録の使い方_保険外サービス).FirstOrDefault
        ' The helper is found by type among open forms rather than through the static variable in
        ' 新価格一括登録の使い方_表示, so whichever instance is open closes with this form.
        If Not frm新金額一括登録の使い方_保険外サービス Is Nothing Then

            frm新金額一括登録の使い方_保険外サービス.Close()
            frm新金額一括登録の使い方_保険外サービス.Dispose()

        End If

    End Sub

#End Region

#Region " ボタン "

    ''' <summary>
    ''' 全てのグリッドの行をチェック、全てのチェックをはずす
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <param name="チェックを付ける">チェックをつけるか</param>
    <Runtime.CompilerServices.Extension>
    Public Sub 全行チェック切り替え(ByVal frm As 保険外サービス_一括登録_単独付帯サービス, Optional ByVal チェックを付ける As Boolean = False)

        'チェックをつける
        If frm.btnチェック切り替え.Text = "全てにチェックをつける" OrElse チェックを付ける Then

            ' This branch runs when the label shows the check-all wording or when the caller
            ' forces checking through チェックを付ける. It sets every row's 変更行 box and flips the label to
            ' the uncheck wording.
            frm.grid保険外サービス.SwitchCheckBox_AllRows(Grid_保険外サービス_列定義.変更行, True)
            frm.btnチェック切り替え.Text = "全てのチェックを外す"

        ElseIf frm.btnチェック切り替え.Text = "全てのチェックを外す" Then

            'チェックをはずす
            frm.grid保険外サービス.SwitchCheckBox_AllRows(Grid_保険外サービス_列定義.変更行, False)
            frm.btnチェック切り替え.Text = "全てにチェックをつける"

        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' 保存ボタンの有効化、無効化を切り替える
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    <Runtime.CompilerServices.Extension>
    Public Sub 保存ボタン有効無効切り替え(ByVal frm As 保険外サービス_一括登録_単独付帯サービス)

        ' The button is enabled while any row is marked in either the 変更行 column or the エラー発生有
        ' column, so rows flagged with errors can still be saved.
        If frm.grid保険外サービス.HasCheckedRows(Grid_保険外サービス_列定義.変更行) OrElse frm.grid保険外サービス.HasCheckedRows(Grid_保険外サービス_列定義.エラー発生有) Then

            frm.btn保存.Enabled = True

        Else

            frm.btn保存.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' 終了する前にリストの変更を保存するか確認し、必要なら保存する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <returns>保存を行った場合にはTrue</returns>
    <Runtime.CompilerServices.Extension>
    Public Function 変更内容保存確認(ByVal frm As 保険外サービス_一括登録_単独付帯サービス) As Boolean

        ' With no marked rows nothing would be lost, so the method falls through to True and
        ' closing proceeds without a prompt.
        If frm.grid保険外サービス.HasCheckedRows(Grid_保険外サービス_列定義.変更行) OrElse frm.grid保険外サービス.HasCheckedRows(Grid_保険外サービス_列定義.エラー発生有) Then

            Select Case MessageBox.Show("変更されています。保存しますか？", "FirstCareV7", MessageBoxButtons.YesNoCancel)

                Case DialogResult.Yes

                    ' Yes returns the save result, so a failed save keeps the form open through
                    ' e.Cancel in the closing handler.
                    Return frm.変更内容保存()

                Case DialogResult.No

                    Return True

                Case DialogResult.Cancel

                    Return False

            End Select

        End If

        Return True

    End Function

    ''' <summary>
    ''' グリッドの内容を保存する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <returns>保存した場合にはTrue</returns>
    <Runtime.CompilerServices.Extension>
    Public Function 変更内容保存(ByVal frm As 保険外サービス_一括登録_単独付帯サービス) As Boolean

        Dim strErrors As String
        Dim blnDbTransactionResult As Boolean

        ' This uses the same condition as the save button, so it returns False here only when
        ' neither check column has a marked row.
        If Not frm.grid保険外サービス.HasCheckedRows(Grid_保険外サービス_列定義.変更行) AndAlso Not frm.grid保険外サービス.HasCheckedRows(Grid_保険外サービス_列定義.エラー発生有) Then

            MessageBox.Show("保存対象がありません。", "FirstCareV7")

            Return False

        End If

        frm.grid保険外サービス.Focus()

        ' The database step deletes saved rows from the grid, so the error scan and the emptiness
        ' check below see only the rows that remain.
        blnDbTransactionResult = DB更新_グリッド更新_処理(frm)

        'グリッドでエラーが発生していれば、メッセージを表示する。
        strErrors = frm.grid保険外サービス.エラー項目を洗い出しエラーメッセージを生成

        If Not String.IsNullOrWhiteSpace(strErrors) Then

            MessageBox.Show(strErrors, "FirstCareV7")

            frm.grid保険外サービス.DetectErrorOnRows()

        End If

        'グリッドの件数が0件ならフォームを閉じる
        If frm.新価格は全て登録済み() Then

            ' Once every row has been saved and removed, the form closes after the all-registered
            ' message.
            frm.フォームを閉じる()

        End If

        ' The result reflects only the database step; errors found in the grid afterwards do not
        ' change it.
        Return blnDbTransactionResult

    End Function

#End Region

#Region " セル編集中イベント（コントロールが表示されたタイミング）"

    ''' <summary>
    ''' 数値のみの入力を許可するイベント（Keypress）を、特定のセルの特定のタイミングだけon・offする
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <param name="e">コントロールが表示されたタイミングで発生するイベントの引数</param>
    <Runtime.CompilerServices.Extension>
    Public Sub grid保険外サービス_KeyPress_イベントハンドラ制御(ByVal frm As 保険外サービス_一括登録_単独付帯サービス, ByVal e As DataGridViewEditingControlShowingEventArgs)

        'セルに設定されているコントロールの実態がテキストボックスだったら
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then

            'keypressイベントを停止
            Dim editor As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            ' The editing control is reused between cells, so the handler is removed first.
            ' Otherwise it would attach repeatedly across 単価 cells and stay active on other
            ' columns.
            RemoveHandler editor.KeyPress, AddressOf frm.grid保険外サービス_KeyPress

            '特定の列だけ許可する場合は、列でフィルターをかける
            If frm.grid保険外サービス.CurrentCell.ColumnIndex = Grid_保険外サービス_列定義.単価 Then

                AddHandler editor.KeyPress, AddressOf frm.grid保険外サービス_KeyPress

            End If

        End If

    End Sub

#End Region

#Region " 共通関数 "

    ''' <summary>
    ''' フォームを閉じる
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    <Runtime.CompilerServices.Extension>
    Private Sub フォームを閉じる(ByVal frm As 保険外サービス_一括登録_単独付帯サービス)

        'アプリケーションは非アクティブだが、このフォームがalwaysTopなので、フォームが表示されている状態にみえる。
        frm.Opacity = 0
        frm.Close()

    End Sub

    ''' <summary>
    ''' グリッドの件数が0件なら、すべて登録済みである旨を表示する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <returns>すべて登録済みの場合にはTrue</returns>
    <Runtime.CompilerServices.Extension>
    Private Function 新価格は全て登録済み(ByVal frm As 保険外サービス_一括登録_単独付帯サービス) As Boolean

        ' Zero rows means every service in this category already has its new price; the message
        ' takes the category name from the grid module's shared field.
        If frm.grid保険外サービス.Rows.Count = 0 Then

            MessageBox.Show(String.Format("「{0}」はすべて令和元年10月以降の新しい金額を登録済みです。{1}画面を終了します。", _grid保険外サービスExtension.grid保険外サービスExtension._サービス区分, vbCrLf), "FirstCareV7")

            ' This clears the shared flag for this category, which the selection form sets during
            ' its initialization.
            FCLibValues.is複写データあり_付帯単独 = False

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' グリッドの更新対象をDBに保存する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <returns>エラーが無ければTrue</returns>
    Private Function DB更新_グリッド更新_処理(ByVal frm As 保険外サービス_一括登録_単独付帯サービス) As Boolean

        Dim blnResult As Boolean = True
        Dim strErrorMessage As String = String.Empty
        ' Collects labels of rows skipped because their billing code is already present in the
        ' target table.
        Dim lstスキップ行 As New List(Of String)
        Dim blnSaved As Boolean = False
        Dim intSavedCount As Integer = 0
        ' Collects labels of rows whose update statement threw; the other rows are still
        ' processed.
        Dim lst失敗行 As New List(Of String)
        Dim lst更新データ As List(Of Update_M_登録情報_保険外サービス.Fields) = frm.grid保険外サービス.更新用のインスタンスリストを作成()
        ' Holds the grid indexes of saved rows; they are deleted from the grid only after the loop
        ' and commit finish.
        Dim lst保存済み行インデックス As New List(Of Integer)

        Try

            ' One connection and one transaction cover all rows. Each row's failure is caught on
            ' its own, so the successful rows are still committed.
            DBConnection.OpenConnection()
            DBConnection.BeginTransaction()

            For Each fields As Update_M_登録情報_保険外サービス.Fields In lst更新データ

                '他のユーザーによって登録済みならスキップする
                If Utility.保険外サービス_データ追加済み("M_登録情報_保険外サービス_201910", "課金コード", fields.課金コード, True) Then

                    ' The shown number subtracts the rows saved so far to give the position after
                    ' saved rows are removed. For example, with indexes 0 and 1 saved, index 3 is
                    ' reported as 3+1-2 = row 2.
                    lstスキップ行.Add(String.Format("{0}行目 課金名称「{1}」", fields.グリッド行インデックス + 1 - intSavedCount, fields.課金名称))

                Else

                    Try

                        Dim strSql As String = Update_M_登録情報_保険外サービス.Update(fields)
                        DBConnection.ExecuteNonQuery(strSql)
                        intSavedCount += 1
                        lst保存済み行インデックス.Add(fields.グリッド行インデックス)

                    Catch ex As Exception

                        lst失敗行.Add(String.Format("{0}行目 課金名称「{1}」", fields.グリッド行インデックス + 1 - intSavedCount, fields.課金名称))
                        blnResult = False

                    End Try

                End If

            Next

            DBConnection.Commit()

            ' This is reached only after Commit returns, so an exception in Commit or earlier
            ' leaves blnSaved False and deletes no grid rows.
            blnSaved = intSavedCount > 0

        Catch ex As Exception

            ' Exceptions outside the per-row catch, such as in opening, beginning or committing,
            ' land here and are shown after the connection closes.
            strErrorMessage = ex.Message
            blnResult = False

        Finally

            DBConnection.CloseConnection()

        End Try

        If Not String.IsNullOrWhiteSpace(strErrorMessage) Then

            MessageBox.Show(strErrorMessage, "FirstCareV7")

        End If

        If blnSaved Then

            MessageBox.Show(String.Format("{0}件保存しました。", intSavedCount), "FirstCareV7")
            ' Rows that were skipped or failed stay in the grid for another attempt.
            frm.grid保険外サービス.DeleteTargetRows(lst保存済み行インデックス)

        End If

        If Not lstスキップ行.Count = 0 Then

            ' The limit of 10 and the overflow text with its {0} count are passed to
            ' generateCollectionMessage together with the heading.
            Dim strSkipMessage As String = lstスキップ行.generateCollectionMessage("操作中に他のユーザーによって更新されたため、更新をスキップしました。", "...　以下{0}件の更新をスキップしました。", 10)
            MessageBox.Show(strSkipMessage, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

        If Not lst失敗行.Count = 0 Then

            Dim strFailedMessage As String = lst失敗行.generateCollectionMessage("保存に失敗しました。", "...　以下{0}件の保存に失敗しました。", 10)
            MessageBox.Show(strFailedMessage, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End If

        ' Returns False if any row failed or the whole transaction raised; skipped rows alone
        ' leave it True.
        Return blnResult

    End Function

#End Region

#Region " 新金額の使い方フォーム "

    ''' <summary>
    ''' 新金額一括登録の使い方_保険外サービス（補助画面）を表示する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    ''' <remarks>this画面から参照されるため、FormExtensionに定義</remarks>
    <Runtime.CompilerServices.Extension>
    Public Sub 新価格一括登録の使い方_表示(ByVal frm As 保険外サービス_一括登録_単独付帯サービス)

        ' Static keeps one helper instance across calls, so repeated clicks reuse it until it is
        ' closed or disposed.
        Static 使い方_保険外サービス As 新金額一括登録の使い方_保険外サービス

        'MEMO:既に表示中ならインスタンスを破棄せず、既に表示中のものを表示する。

        'インスタンスが開いていない、または既に破棄されている状態であれば新インスタンスを開く
        If 使い方_保険外サービス Is Nothing OrElse 使い方_保険外サービス.IsDisposed Then

            使い方_保険外サービス = New 新金額一括登録の使い方_保険外サービス

            使い方_保険外サービス.StartPosition = FormStartPosition.Manual

            '本体画面の横に表示したい
            Dim basedisplayPosition As Point = frm.Location

            ' The helper is placed right of this form and is 330 pixels wide. For a form at X 100
            ' and 800 wide it starts at 900; on a 1100-pixel virtual screen, 900+330 exceeds 1100,
            ' so it shifts to 770.
            Dim displaysLeft As Integer = basedisplayPosition.X + frm.Width

            '右にはみ出すなら画面の右端に合わせる
            If displaysLeft + 330 > SystemMetrics.VirtualScreenWidth Then

                displaysLeft = SystemMetrics.VirtualScreenWidth - 330

            End If

            使い方_保険外サービス.Location = New Point(displaysLeft, basedisplayPosition.Y)
            使い方_保険外サービス.Size = New Size(330, frm.Height) 'この画面と高さを合わせる

            使い方_保険外サービス.Label1.Text = 使い方_保険外サービス.Label1.Text.Replace("　", "")
            使い方_保険外サービス.Show()

        Else

            '既にインスタンスなら、前面化＆アクティベート(必要なら)
            If 使い方_保険外サービス.WindowState = FormWindowState.Minimized Then

                使い方_保険外サービス.WindowState = FormWindowState.Normal

            End If

            使い方_保険外サービス.BringToFront()

        End If

    End Sub

    ''' <summary>
    ''' 新金額一括登録の使い方_保険外サービスを初回表示する
    ''' </summary>
    ''' <param name="frm">このフォームのインスタンス</param>
    Private Sub 新価格一括登録の使い方_初回表示(ByVal frm As 保険外サービス_一括登録_単独付帯サービス)

        ' A new instance is created to read its 起動時に表示しない checkbox, and it is shown modally only
        ' when that box is unchecked.
        Dim frm使い方 As New 新金額一括登録の使い方_保険外サービス

        '起動時に表示しない設定でなければ表示する
        If Not frm使い方.起動時に表示しない.Checked Then

            frm使い方.FormBorderStyle = FormBorderStyle.FixedSingle
            frm使い方.StartPosition = FormStartPosition.CenterParent
            frm使い方.ShowDialog()
            frm使い方.Dispose()

        End If

    End Sub

#End Region

End Module
End Namespace
