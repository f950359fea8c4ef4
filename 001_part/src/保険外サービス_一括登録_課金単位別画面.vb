Imports 一括登録ツール.CommonExtension
Imports 一括登録ツール.有料サービス

''' <summary>
''' The screen shared by the paid and residence services (有料, 居住, 居住 without the meal-related
''' reduced rate): the services of M_登録情報_居住サービス by charge unit, with their new prices per
''' 28–31 days. Each service's form adds what its own extension module does.
''' </summary>
Public Class 保険外サービス_一括登録_課金単位別画面

    ''' <summary>
    ''' Sets the service and edition the grid's query and hidden columns follow.
    ''' </summary>
    Protected Sub New(ByVal iサービス区分 As Utility.サービス区分, ByVal is住宅版 As Boolean)
        InitializeComponent()
        _grid有料サービスExtension.grid有料サービスExtension._サービス区分 = iサービス区分
        _grid有料サービスExtension.grid有料サービスExtension._is住宅版 = is住宅版
    End Sub

    Private Sub grid保険外サービス_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles grid保険外サービス.CellPainting
        e.DisplayRowNumbers()
    End Sub

    Private Sub grid保険外サービス_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles grid保険外サービス.CurrentCellDirtyStateChanged
        grid保険外サービス.CommitCell()
    End Sub

    Protected Friend Sub grid保険外サービス_KeyPress(sender As Object, e As KeyPressEventArgs) Handles grid保険外サービス.KeyPress
        e.AllowNumbersMinusOnly()
    End Sub

    Private Sub grid保険外サービス_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grid保険外サービス.DataError
        grid保険外サービス.NotifyDataError(e)
    End Sub

    Private Sub grid保険外サービス_RowErrorTextNeeded(sender As Object, e As DataGridViewRowErrorTextNeededEventArgs) Handles grid保険外サービス.RowErrorTextNeeded
        grid保険外サービス.DisplayErrorOnRow(e)
    End Sub

    ''' <summary>
    ''' Only ticked rows are checked, as only they are saved.
    ''' </summary>
    Private Sub grid保険外サービス_CellErrorTextNeeded(sender As Object, e As DataGridViewCellErrorTextNeededEventArgs) Handles grid保険外サービス.CellErrorTextNeeded
        grid保険外サービス.CheckedRow_CellErrorCheck_CellTextIsEmptyNotReadOnly(e, _grid有料サービスExtension.grid有料サービスExtension.必須入力項目(), 0)
        grid保険外サービス.CheckedRow_CellErrorCheck_IsNotNumericArrowMinus(e, _grid有料サービスExtension.grid有料サービスExtension.数値項目(), 0)
    End Sub

    Private Sub radio課金コード_CheckedChanged(sender As Object, e As EventArgs) Handles radio課金コード.CheckedChanged
        If radio課金コード.Checked Then grid保険外サービス.課金コードでソート()
    End Sub

    Private Sub radio名称カナ_CheckedChanged(sender As Object, e As EventArgs) Handles radio名称カナ.CheckedChanged
        If radio名称カナ.Checked Then grid保険外サービス.カナ名称でソート()
    End Sub

    Private Sub radio表示順_CheckedChanged(sender As Object, e As EventArgs) Handles radio表示順.CheckedChanged
        If radio表示順.Checked Then grid保険外サービス.表示順でソート()
    End Sub

    Private Sub 税区分の一括設定_Click(sender As Object, e As EventArgs) Handles 税区分の一括設定.Click
        grid保険外サービス.税区分一括設定(_grid有料サービスExtension.grid有料サービスExtension.税区分index.非課税)
    End Sub

End Class
