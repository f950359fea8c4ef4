' Wires the service grid and its buttons to shared extension routines. Load and closing hand the
' form to form-level helpers, and grid events hand off to grid extension methods for row
' numbering, commit, key filtering and error display. A checkbox or price edit is committed on the
' dirty-state event, which raises the value-changed handler. That handler ticks the row,
' recalculates the tax-inclusive price and then re-evaluates the save button. Buttons that touch
' many rows end with the same save-button check, so its state follows every bulk change.
Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.保険外サービス

Public Class 保険外サービス_一括登録_単独付帯サービス
#Region "フォームイベント"
    '++++++++++++++++++++フォームが読み込まれた時に初期表示させる内容を記載する(主に表示データの取得)
    Private Sub 保険外サービス_一括登録ツール画面_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        一括登録ツール.保険外サービス.form保険外サービスExtension.フォーム初期処理(Me)
    End Sub

    'フォームのチェック処理
    Private Sub 保険外サービス_一括登録ツール画面_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        一括登録ツール.保険外サービス.form保険外サービスExtension.フォーム終了時処理(Me, e)
    End Sub

#End Region

#Region "DataGridViewEx内のオリジナルイベント"

    Private Sub grid保険外サービス_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles grid保険外サービス.CellPainting
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        'Extensionsで定義されているプロシージャを呼び出す
        e.DisplayRowNumbers()
    End Sub

    ''' <summary>
    ''' Committing here makes a checkbox click raise CellValueChanged at once, instead of waiting
    ''' for the cell to lose focus.
    ''' </summary>
    Private Sub grid保険外サービス_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles grid保険外サービス.CurrentCellDirtyStateChanged
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        'セル更新処理
        grid.CommitCell()
    End Sub

    ''' <summary>
    ''' Runs after each committed edit. The save button is re-evaluated last so that it sees the
    ''' check mark and price set by the calls before it.
    ''' </summary>
    Private Sub grid保険外サービス_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grid保険外サービス.CellValueChanged
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        'チェックボックスのチェックを即時反映（ソートできるようになったため）
        grid.RefreshGrid(e, 0)
        '新価格が入力された場合、対象行にチェックをつける
        grid.新価格入力でチェックをつける(e)
        '新価格が入力された場合、税込み価格を自動計算する
        grid.新価格入力で税込み価格を自動計算する(e)

        'フォーム連動処理  ※保険外サービスそのものを編集するわけではないので、インタフェースを分けます
        '保存ボタン活性制御(変更有り、チェック有りの時のみ有効)
        保存ボタン有効無効切り替え()
    End Sub

    Private Sub grid保険外サービス_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles grid保険外サービス.EditingControlShowing
        'フォームロード時のイベント設定、および列毎のKeyPressイベントの設定
        grid保険外サービス_KeyPress_イベントハンドラ制御(e)
    End Sub

    Protected Friend Sub grid保険外サービス_KeyPress(sender As Object, e As KeyPressEventArgs) Handles grid保険外サービス.KeyPress
        '数値+「-」のみを入力可能とする
        e.AllowNumbersMinusOnly()
    End Sub

    Private Sub grid保険外サービス_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grid保険外サービス.DataError
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        '不正データが入力された場合
        grid.NotifyDataError(e)
    End Sub

    Private Sub grid保険外サービス_RowErrorTextNeeded(sender As Object, e As DataGridViewRowErrorTextNeededEventArgs) Handles grid保険外サービス.RowErrorTextNeeded
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        'データグリッドビュー内にエラーの行情報があれば、行へのエラー設定を行う
        grid.DisplayErrorOnRow(e)
    End Sub

    ''' <summary>
    ''' Error text is produced on demand for each cell, so it always reflects current values without
    ''' stored state. The required and numeric column lists come from the grid extension.
    ''' </summary>
    Private Sub grid保険外サービス_CellErrorTextNeeded(sender As Object, e As DataGridViewCellErrorTextNeededEventArgs) Handles grid保険外サービス.CellErrorTextNeeded
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        'データグリッドビュー内にエラーの行情報があれば、行へのエラー設定を行う（グリッドオリジナルイベント）
        grid.CheckedRow_CellErrorCheck_CellTextIsEmptyNotReadOnly(e, _grid保険外サービスExtension.grid保険外サービスExtension.必須入力項目(), 0)
        'データグリッドビュー内にエラーの行情報があれば、行へのエラー設定を行う（グリッドオリジナルイベント）
        grid.CheckedRow_CellErrorCheck_IsNotNumericArrowMinus(e, _grid保険外サービスExtension.grid保険外サービスExtension.数値項目(), 0)
    End Sub
#End Region

#Region "ソートのイベント群"
    ''' <summary>
    ''' These handlers do not test Checked, so a radio button being cleared also triggers its own
    ''' sort.
    ''' </summary>
    Private Sub radio課金コード_CheckedChanged(sender As Object, e As EventArgs) Handles radio課金コード.CheckedChanged
        grid保険外サービス.課金コードでソート()
    End Sub

    Private Sub radioカナ名称_CheckedChanged(sender As Object, e As EventArgs) Handles radio名称カナ.CheckedChanged, radio名称カナ.CheckedChanged
        grid保険外サービス.カナ名称でソート()
    End Sub

    Private Sub radio分類_CheckedChanged(sender As Object, e As EventArgs) Handles radio分類.CheckedChanged
        grid保険外サービス.分類でソート()
    End Sub

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' Recomputed after saving so the button follows whatever changed or checked rows remain.
    ''' </summary>
    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        '保存処理
        変更内容保存()
        '保存処理後、保存ボタン無効チェック
        保存ボタン有効無効切り替え()
    End Sub

    Private Sub btnチェック切り替え_Click(sender As Object, e As EventArgs) Handles btnチェック切り替え.Click
        '全行ONもしくはOFFの切り替え引数のfalseは表示内容が反映されているか否かを判断するもの(nullか否かを判断する)
        全行チェック切り替え(False)

        '保存ボタン有効無効切り替え
        保存ボタン有効無効切り替え()
    End Sub

    ''' <summary>
    ''' Prices are copied first. True then forces every row on regardless of its contents, so all
    ''' copied rows take part in the save.
    ''' </summary>
    Private Sub 価格の一括複写_Click(sender As Object, e As EventArgs) Handles 価格の一括複写.Click
        grid保険外サービス.価格の一括複写()
        ' 全行ONもしくはOFFの切り替え引数のtrueはnullか否を取得せずすべてONに切り替えする
        全行チェック切り替え(True)
        '保存ボタン有効無効切り替え
        保存ボタン有効無効切り替え()
    End Sub

    Private Sub 税区分の一括設定_Click(sender As Object, e As EventArgs) Handles 税区分の一括設定.Click
        grid保険外サービス.税区分一括設定()
    End Sub

    ''' <summary>
    ''' Only shows the usage guide for bulk price registration and leaves grid state untouched.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 一括登録の使い方.Click
        新価格一括登録の使い方_表示()
    End Sub


#End Region

End Class
