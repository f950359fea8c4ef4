' Lets the user enter new rental prices for welfare equipment in grid福祉用具 and save the ticked
' rows. The constructor prepares the connection and library values before any handler runs. The
' handlers then pass the work to form福祉用具Extension and to the grid's extension methods. Editing a
' price, copying prices or toggling ticks can change which rows are ticked, so each of these
' handlers ends by updating the save button.
Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.福祉用具貸与品情報

''' <summary>
''' The new rental prices of welfare equipment from October 2019 (M_登録情報_福祉用具.[価格_201910]),
''' held to the ceilings of the ministry's list. Like 保険外サービス選択, it makes the connection and
''' library settings itself.
''' </summary>
Public Class 福祉用具貸与品情報画面

    Public Sub New(ByVal LoginUserId As String, Optional fc_d日付関係_当日 As String = "")
        InitializeComponent()
        ' Both settings are made in the constructor, so they are in place before the Load handler
        ' runs the form's initial processing.
        DBConnection.SetParameters()
        FCLibValues.SetFCLibValues(LoginUserId, fc_d日付関係_当日)
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        form福祉用具Extension.フォーム初期処理(Me)
    End Sub

    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        form福祉用具Extension.フォーム終了時処理(Me, e)
    End Sub

    Private Sub grid福祉用具_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles grid福祉用具.CellPainting
        e.DisplayRowNumbers()
    End Sub

    Private Sub grid福祉用具_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles grid福祉用具.CurrentCellDirtyStateChanged
        ' Committing the dirty cell at once lets CellValueChanged run as soon as a cell such as a
        ' check box changes, not only when the user leaves it.
        grid福祉用具.CommitCell()
    End Sub

    ''' <summary>
    ''' The save button follows last, so it sees the tick a new price has just set.
    ''' </summary>
    Private Sub grid福祉用具_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grid福祉用具.CellValueChanged
        grid福祉用具.RefreshGrid(e, 0)
        grid福祉用具.新価格入力でチェックをつける(e)
        form福祉用具Extension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub grid福祉用具_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles grid福祉用具.EditingControlShowing
        ' grid福祉用具_KeyPress is Protected Friend, so code outside this class, such as
        ' form福祉用具Extension, can reach it.
        form福祉用具Extension.grid福祉用具_KeyPress_イベントハンドラ制御(Me, e)
    End Sub

    Protected Friend Sub grid福祉用具_KeyPress(sender As Object, e As KeyPressEventArgs) Handles grid福祉用具.KeyPress
        e.AllowNumbersOnly()
    End Sub

    Private Sub grid福祉用具_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grid福祉用具.DataError
        grid福祉用具.NotifyDataError(e)
    End Sub

    Private Sub grid福祉用具_RowErrorTextNeeded(sender As Object, e As DataGridViewRowErrorTextNeededEventArgs) Handles grid福祉用具.RowErrorTextNeeded
        grid福祉用具.DisplayErrorOnRow(e)
    End Sub

    ''' <summary>
    ''' Only ticked rows are checked, as only they are saved; the ceiling check comes last.
    ''' </summary>
    Private Sub grid福祉用具_CellErrorTextNeeded(sender As Object, e As DataGridViewCellErrorTextNeededEventArgs) Handles grid福祉用具.CellErrorTextNeeded
        grid福祉用具.CheckedRow_CellErrorCheck_CellTextIsEmptyNotReadOnly(e, grid福祉用具Extension.必須入力項目(), 0)
        grid福祉用具.CheckedRow_CellErrorCheck_IsNotNumeric(e, grid福祉用具Extension.数値項目(), 0)
        grid福祉用具.上限価格以下の価格でない場合エラー表示(e)
    End Sub

    Private Sub radio商品コード_CheckedChanged(sender As Object, e As EventArgs) Handles radio商品コード.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so this test stops a single
        ' switch from sorting twice.
        If radio商品コード.Checked Then grid福祉用具.商品コードでソート()
    End Sub

    Private Sub radio商品名カナ_CheckedChanged(sender As Object, e As EventArgs) Handles radio商品名カナ.CheckedChanged
        If radio商品名カナ.Checked Then grid福祉用具.商品名カナでソート()
    End Sub

    Private Sub radio貸与品の種類_CheckedChanged(sender As Object, e As EventArgs) Handles radio貸与品の種類.CheckedChanged
        If radio貸与品の種類.Checked Then grid福祉用具.貸与品の種類コードでソート()
    End Sub

    Private Sub btn表示条件の変更_Click(sender As Object, e As EventArgs) Handles btn表示条件の変更.Click
        form福祉用具Extension.表示条件の変更ウィンドウへ遷移(Me)
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        form福祉用具Extension.変更内容保存(Me)
        ' The save button is worked out again after each action that can change rows or ticks:
        ' saving here, and toggling ticks and bulk copying below.
        form福祉用具Extension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub btnチェック切り替え_Click(sender As Object, e As EventArgs) Handles btnチェック切り替え.Click
        form福祉用具Extension.全行チェック切り替え(Me)
        form福祉用具Extension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub 価格の一括複写_Click(sender As Object, e As EventArgs) Handles 価格の一括複写.Click
        grid福祉用具.価格の一括複写()
        ' True ticks every row instead of toggling, because the copied prices are new prices and
        ' only ticked rows are saved.
        form福祉用具Extension.全行チェック切り替え(Me, True)
        form福祉用具Extension.保存ボタン有効無効切り替え(Me)
    End Sub

    Private Sub 税区分の一括設定_Click(sender As Object, e As EventArgs) Handles 税区分の一括設定.Click
        ' Unlike the price copy, this neither ticks rows nor updates the save button.
        grid福祉用具.税区分一括設定()
    End Sub

    Private Sub 一括登録の使い方_Click(sender As Object, e As EventArgs) Handles 一括登録の使い方.Click
        form福祉用具Extension.新価格一括登録の使い方_表示(Me)
    End Sub

End Class
