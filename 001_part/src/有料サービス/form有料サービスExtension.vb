' Helper routines for the paid-service bulk new-price registration form: startup, close
' confirmation, the check-all toggle, save-button state, saving and the usage guide window. A grid
' row counts as a pending change when its checkbox in column 0 or column 13 is checked. 変更内容保存確認
' asks the user about pending changes and may call 変更内容保存. That runs DB更新_グリッド更新_処理, which commits
' every update that succeeded and removes those rows from the grid. 新価格は全て登録済み then decides
' whether anything is left, and if not, フォームを閉じる closes the form after setting Opacity to 0, which
' 表示条件の変更ウィンドウへ遷移 reads as a "closed after saving" marker.
Imports System.Windows.Forms.DataGridViewCellStyle

Namespace 有料サービス
Module form有料サービスExtension
#Region "Form 初期処理/終了時処理"
  ''' <summary>
  ''' The grid is loaded with an empty display condition before 新価格は全て登録済み runs, because when the
  ''' 課金単位 label is empty or says 全ての課金単位 that check counts grid rows.
  ''' </summary>
  Public Sub フォーム初期処理(ByVal frm As 保険外サービス_一括登録_有料サービス)
    ' 画面タイトル、及び、TOOLTIP TEXTの設定
    frm.Text = String.Format("保険外サービス 新金額一括登録ツール（{0}）", _grid有料サービスExtension.grid有料サービスExtension._サービス区分.ToString)
    frm.btnチェック切り替え.Text = "全てにチェックをつける"

    'DataGridViewのDoubleBufferを有効にしておく。
    _grid有料サービスExtension.DoubleBuffered有効化(frm.grid保険外サービス)
    ' 画面起動時には,grid有料サービスの表示条件を一度クリアしておく。
    _grid有料サービスExtension.データソース設定(frm.grid保険外サービス, "")
    _grid有料サービスExtension.RowHeaderCellを変更(frm.grid保険外サービス)

    ' 消費税の端数処理を設定する
    Call Utility.消費税_端数処理設定(False)

    ' DB上に更新対象がなければ、画面を閉じる
    If 新価格は全て登録済み(frm) Then
      Call フォームを閉じる(frm)
      Exit Sub
    End If

  End Sub

  Public Sub フォーム終了時処理(ByVal frm As 保険外サービス_一括登録_有料サービス, ByVal e As FormClosingEventArgs)

    ' Closing is cancelled when the user picks Cancel, and also when they pick Yes but 変更内容保存
    ' returns False.
    If Not 変更内容保存確認(frm) Then
      e.Cancel = True
      Exit Sub
    End If

    ' 新金額一括登録の使い方画面が起動している場合、画面を閉じる。
    Dim frmGuideForm = Application.OpenForms.OfType(Of 新金額一括登録の使い方_保険外サービス).FirstOrDefault
    If Not frmGuideForm Is Nothing Then
      frmGuideForm.Close()
      frmGuideForm.Dispose()
    End If

  End Sub
#End Region

#Region "ユーザーが操作するコントロールのイベントハンドラー。処理の内容を記載してください"
#Region "課金単位の一覧で「copyボタンをクリックした」時"
  ''' <summary>
  ''' Pending changes are resolved first, then a modal condition dialog opens with the current 課金単位
  ''' from the label's Tag; the dialog writes its answer back into the same Params object.
  ''' </summary>
  Public Sub 表示条件の変更ウィンドウへ遷移(ByVal frm As 保険外サービス_一括登録_有料サービス)
    If 変更内容保存確認(frm) = False Then
      Exit Sub
    End If

    ' 保存後に画面が閉じられた場合は、表示条件の変更画面を開かない。
    If frm.IsDisposed OrElse frm.Opacity = 0 Then
      Exit Sub
    End If

    ' 表示条件の変更画面を開く
    Dim param As New 課金単位_条件変更画面.Params
    param.課金単位 = Convert.ToString(frm.lbl課金単位.Tag)

    Dim changeCondition As New 課金単位_条件変更画面(param)
    changeCondition.StartPosition = FormStartPosition.CenterParent
    changeCondition.ShowDialog()

    ' Reloading the grid drops every checkbox, so the toggle button text is reset to the "check
    ' all" state to match.
    If param.表示条件の変更を適用 = True Then
      ' 変更された表示条件で、一覧の再描画を行う。
      Call _grid有料サービスExtension.データソース設定(frm.grid保険外サービス, param.課金単位)
      ' 課金単位、及び、OnOffフラグを設定し直す
      frm.lbl課金単位.Text = param.課金単位の名称
      frm.lbl課金単位.Tag = param.課金単位
      frm.btnチェック切り替え.Text = "全てにチェックをつける"

    End If

  End Sub
#End Region
#Region "「全てにチェックをつける」ボタンのクリックイベント"

  ''' <summary>
  ''' The button text doubles as the toggle state. With チェックを付ける True, every column-0 box is checked
  ''' whatever the text says; with it False and the text "全てのチェックを外す", every box is unchecked.
  ''' </summary>
  Public Sub 全行チェック切り替え(ByVal frm As 保険外サービス_一括登録_有料サービス, Optional ByVal チェックを付ける As Boolean = False)
    If frm.btnチェック切り替え.Text = "全てにチェックをつける" OrElse チェックを付ける Then
      Call CommonExtension.DataGridViewExtension.SwitchCheckBox_AllRows(frm.grid保険外サービス, 0, True)
      frm.btnチェック切り替え.Text = "全てのチェックを外す"
    ElseIf frm.btnチェック切り替え.Text = "全てのチェックを外す" Then
      Call CommonExtension.DataGridViewExtension.SwitchCheckBox_AllRows(frm.grid保険外サービス, 0, False)
      frm.btnチェック切り替え.Text = "全てにチェックをつける"
    End If

  End Sub
#End Region

#Region "保存ボタンの有効/無効切り替え処理"
  Public Sub 保存ボタン有効無効切り替え(ByVal frm As 保険外サービス_一括登録_有料サービス)
    ' This uses the same column 0 or column 13 test as 変更内容保存確認 and 変更内容保存, so Save is enabled
    ' exactly when those would find something to save.
    If CommonExtension.DataGridViewExtension.HasCheckedRows(frm.grid保険外サービス, 0) OrElse CommonExtension.DataGridViewExtension.HasCheckedRows(frm.grid保険外サービス, 13) Then
      frm.btn保存.Enabled = True
    Else
      frm.btn保存.Enabled = False
    End If

  End Sub
#End Region
#Region "画面を閉じる時 or 課金単位を切り替える時の「変更内容が保存されていない場合」確認ダイアログ表示処理"
  ''' <summary>
  ''' Returns True when the caller may go on: nothing is checked, the user chose No, or they chose
  ''' Yes and the save succeeded. Returns False for Cancel (including the dialog's close box) or a
  ''' failed save.
  ''' </summary>
  Public Function 変更内容保存確認(ByVal frm As 保険外サービス_一括登録_有料サービス) As Boolean
    If CommonExtension.DataGridViewExtension.HasCheckedRows(frm.grid保険外サービス, 0) OrElse CommonExtension.DataGridViewExtension.HasCheckedRows(frm.grid保険外サービス, 13) Then

      Dim result As DialogResult = MessageBox.Show("変更されています。保存しますか？", "FirstCareV7", MessageBoxButtons.YesNoCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

      Select Case result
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
#End Region

#End Region

#Region "変更内容を保存する処理（明細、及び、明細内訳を一括してDelete＆Insertを行う処理）"
  Public Function 変更内容保存(ByVal frm As 保険外サービス_一括登録_有料サービス) As Boolean
    If Not CommonExtension.DataGridViewExtension.HasCheckedRows(frm.grid保険外サービス, 0) AndAlso Not CommonExtension.DataGridViewExtension.HasCheckedRows(frm.grid保険外サービス, 13) Then
      MessageBox.Show("保存対象がありません。", "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
      Return False
    End If

    frm.grid保険外サービス.Focus()

    ' Grid validation errors are shown after the DB pass whether or not it succeeded, and the rows
    ' in error are then marked in the grid.
    Dim result = DB更新_グリッド更新_処理(frm)

    Dim errors As String = _grid有料サービスExtension.エラー項目を洗い出しエラーメッセージを生成(frm.grid保険外サービス)
    If Not String.IsNullOrWhiteSpace(errors) Then
      MessageBox.Show(errors, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
      CommonExtension.DataGridViewExtension.DetectErrorOnRows(frm.grid保険外サービス)
    End If

    ' DB上に更新対象がなくなった時は、画面を閉じる
    If 新価格は全て登録済み(frm) Then
      Call フォームを閉じる(frm)
    End If

    Return result

  End Function

#End Region

#Region "KeyPress_イベントハンドラの登録/解除制御"
  ''' <summary>
  ''' 登録単価入力欄のKeyPressイベントの登録/解除制御
  ''' </summary>
  ''' <param name="frm">画面オブジェクト</param>
  ''' <param name="e">DataGridViewEditingControlShowing引数オブジェクト</param>
  ''' <remarks></remarks>
  Public Sub grid保険外サービス_KeyPress_イベントハンドラ制御(ByVal frm As 保険外サービス_一括登録_有料サービス, ByVal e As DataGridViewEditingControlShowingEventArgs)
    Dim tb As DataGridViewTextBoxEditingControl

    If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then

      tb = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
      ' Editing controls are reused across cells, so the handler is always removed first;
      ' otherwise it would stack up or remain active in other columns.
      RemoveHandler tb.KeyPress, AddressOf frm.grid保険外サービス_KeyPress

      ' Only the 新価格_本体 column gets the KeyPress filter.
      If frm.grid保険外サービス.CurrentCell.ColumnIndex = grid有料サービスExtension.ColumnIndex.新価格_本体 Then
        AddHandler tb.KeyPress, AddressOf frm.grid保険外サービス_KeyPress
      End If

    End If

  End Sub
#End Region

#Region "フォームを閉じる"
  Private Sub フォームを閉じる(ByVal frm As 保険外サービス_一括登録_有料サービス)
    frm.Opacity = 0
    frm.Close()
  End Sub
#End Region
#Region "新価格一括登録の使い方"
#Region "新価格一括登録の使い方ガイド別画面 表示"
  ''' <summary>
  ''' Holds the single non-modal guide window between calls; it is recreated only after it has been
  ''' disposed.
  ''' </summary>
  Private gForm As 新金額一括登録の使い方_保険外サービス
  Public Sub 新価格一括登録の使い方_表示(ByVal frm As 保険外サービス_一括登録_有料サービス)
    ' 別画面が未表示の場合、新規で作成、画面が既に表示されている場合、既存の画面をアクティブにする。
    If gForm Is Nothing OrElse gForm.IsDisposed Then
      gForm = New 新金額一括登録の使い方_保険外サービス()
      gForm.StartPosition = FormStartPosition.Manual

      ' Places the 330-pixel-wide guide just right of the form, clamped to the virtual screen.
      ' Example: form X 1500 and width 600 give 2100; with screen width 1920, 2100+330 exceeds it,
      ' so X becomes 1590.
      Dim intX As Integer = frm.Location.X + frm.Width    ' 他のウィンドウに被らないよう、移動
      If intX + 330 > SystemMetrics.VirtualScreenWidth Then
        intX = SystemMetrics.VirtualScreenWidth - 330
      End If

      gForm.Location = New Point(intX, frm.Location.Y)      ' 横幅固定、高さは可変
      gForm.Size = New Size(330, frm.Height)
      ' Strips full-width spaces from the guide's label text.
      gForm.Label1.Text = gForm.Label1.Text.Replace("　", "")
      gForm.Show()

    Else
      ' 最小化されていた場合、標準に戻してアクティブ
      If gForm.WindowState = FormWindowState.Minimized Then
        gForm.WindowState = FormWindowState.Normal
      End If

      gForm.BringToFront()
    End If

  End Sub
#End Region

#Region "新価格一括登録の使い方ガイド 表示"
  Private Sub 新価格一括登録の使い方_初回表示(ByVal frm As 保険外サービス_一括登録_有料サービス)
    Dim frmNewPriceGuide As New 新金額一括登録の使い方_保険外サービス

    ' A newly created guide whose 起動時に表示しない box is already checked is not shown; otherwise it is
    ' shown modally and disposed afterwards.
    If frmNewPriceGuide.起動時に表示しない.Checked Then
      Return
    End If

    frmNewPriceGuide.FormBorderStyle = FormBorderStyle.FixedSingle
    frmNewPriceGuide.StartPosition = FormStartPosition.CenterParent
    frmNewPriceGuide.ShowDialog()
    frmNewPriceGuide.Dispose()

  End Sub
#End Region
#End Region

#Region "DB上に新価格対象のデータが残っているかどうかを調べる処理"
  Private Function 新価格は全て登録済み(ByVal frm As 保険外サービス_一括登録_有料サービス) As Boolean
    Dim is全件登録済み As Boolean = False

    ' With no specific 課金単位 filter, an empty grid means nothing is left. With a filter, the grid
    ' may be empty only because of the filter, so the DB is queried with an empty condition
    ' instead.
    If String.IsNullOrWhiteSpace(frm.lbl課金単位.Text) OrElse frm.lbl課金単位.Text = "全ての課金単位" Then
      ' grid有料サービスの表示条件なしで、DB上のデータが全てなくなったかどうかを調べる。
      '  一時的にしろ、grid有料サービスに表示されるデータが一件もない場合、全て登録済みだと判断。
      If frm.grid保険外サービス.Rows.Count = 0 Then
        is全件登録済み = True
      End If
    Else
      ' DB上に新価格対象のデータが一件もない時は、全て登録済みと判断する。
      Dim dt之前の登録情報 As DataTable = DBConnection.SafelyExecuteQuery(Query_M_登録情報_有料サービス.selectForGrid(_grid有料サービスExtension.grid有料サービスExtension._サービス区分, _grid有料サービスExtension.grid有料サービスExtension._is住宅版, ""))
      ' A Nothing result, such as from a failed query, is treated as "not all registered", so the
      ' form stays open.
      If Not dt之前の登録情報 Is Nothing AndAlso dt之前の登録情報.Rows.Count = 0 Then
        is全件登録済み = True
      End If
    End If

    If is全件登録済み = True Then
      MessageBox.Show(String.Format("「{0}」はすべて令和元年10月以降の新しい金額を登録済みです。{1}画面を終了します。", _grid有料サービスExtension.grid有料サービスExtension._サービス区分.ToString(), vbNewLine), "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
      FCLibValues.is複写データあり_有料サービス = False
    End If

    Return is全件登録済み
  End Function
#End Region

  ''' <summary>
  ''' Builds update records from the grid and runs them in one transaction. A record already added
  ''' by automatic copying is skipped. A record whose update throws is logged and the loop
  ''' continues. A single Commit keeps every update that succeeded, even when others failed.
  ''' </summary>
  Private Function DB更新_グリッド更新_処理(ByVal frm As 保険外サービス_一括登録_有料サービス) As Boolean

    Dim intSuccessCount As Integer = 0
    Dim blnIsSuccess As Boolean = True      '複数の処理の成否を管理
    Dim blnIsCommit As Boolean = False
    Dim strAbnormalErrMessage As String = String.Empty    '予想外の例外が発生した場合に格納するエラーメッセージ
    Dim lstSkipped As New List(Of String)     ' 排他エラー発生時にスキップされた更新内容を格納するリスト
    Dim lstFallback As New List(Of String)     ' エラーになった場合にスキップされた更新内容を格納するリスト

    Dim canDeleteRowsGridIdx As New List(Of Integer)

    Dim lstUpds As List(Of Update_M_登録情報_有料サービス.Fields) = _grid有料サービスExtension.更新用のインスタンスリストを作成(frm.grid保険外サービス)
    Try
      DBConnection.OpenConnection()
      DBConnection.BeginTransaction()

      For Each aUpd As Update_M_登録情報_有料サービス.Fields In lstUpds


        If Utility.保険外サービス_データ追加済み("M_登録情報_居住サービス_201910" _
                                          , "課金コード" _
                                          , aUpd.課金コード _
                                          , True) Then
          ' 更新作業中に同じレコードに対して自動複写による更新が行われている状態なので更新をlistに追加して後ほどメッセージで通知
          lstSkipped.Add(String.Format("{0}行目 課金名称「{1}」", aUpd.グリッド行インデックス + 1 - intSuccessCount, aUpd.課金名称))
        Else
          Try
            Dim strSql As String = Update_M_登録情報_有料サービス.Update(aUpd, False)
            DBConnection.ExecuteNonQuery(strSql)
            intSuccessCount += 1
            canDeleteRowsGridIdx.Add(aUpd.グリッド行インデックス)      ' 削除しても良いrowsを追加

          Catch ex As Exception
            ' 更新処理でエラーが発生する場合、該当のレコードが既に表示条件を満たさなくなっている可能性がある。
            ' その場合、表示条件を満たさなくなったレコードをリストに追加した上で以降の処理を継続する。
            lstFallback.Add(String.Format("{0}行目 課金名称「{1}」", aUpd.グリッド行インデックス + 1 - intSuccessCount, aUpd.課金名称))
            blnIsSuccess = False
            Continue For

          End Try


        End If

      Next

      ' 成功した更新を確定する
      DBConnection.Commit()

      ' Stays False if an exception occurs before the commit, which suppresses both the success
      ' message and the row removal.
      blnIsCommit = (intSuccessCount > 0)


    Catch ex As Exception
      ' 予想外の例外(DB切断など)
      strAbnormalErrMessage = ex.Message
      ' Any unexpected exception makes the method return False; the connection is still closed in
      ' Finally.
      blnIsSuccess = False

    Finally
      DBConnection.CloseConnection()

    End Try

    If Not String.IsNullOrWhiteSpace(strAbnormalErrMessage) Then
      MessageBox.Show(strAbnormalErrMessage, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)
    End If

    If blnIsCommit Then
      MessageBox.Show(String.Format("{0}件保存しました。", intSuccessCount), "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.None)

      '' チェックが入っていた行をgridから削除(無事に更新に成功した行のみを選択的に削除)
      CommonExtension.DataGridViewExtension.DeleteTargetRows(frm.grid保険外サービス, canDeleteRowsGridIdx)

    End If

    ' Skipped and failed records are reported in separate messages, each listing up to the limit
    ' of 10 given to generateCollectionMessage.
    If lstSkipped.Count <> 0 Then
      Dim strMsg As String
      strMsg = CommonExtension.ListOfStringExtension.generateCollectionMessage(lstSkipped, "操作中に他のユーザーによって更新されたため、更新をスキップしました。", "...　以下{0}件の更新をスキップしました。", 10)
      MessageBox.Show(strMsg, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End If

    If lstFallback.Count <> 0 Then
      Dim strMsg As String
      strMsg = CommonExtension.ListOfStringExtension.generateCollectionMessage(lstFallback, "保存に失敗しました。", "...　以下{0}件の保存に失敗しました。", 10)
      MessageBox.Show(strMsg, "FirstCareV7", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If

    ' False if any record failed or an unexpected error occurred, even when other records were
    ' committed; skipped records alone do not make it False.
    Return blnIsSuccess
  End Function

End Module
End Namespace
