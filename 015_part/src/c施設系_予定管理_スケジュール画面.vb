Partial Public Class c施設系_予定管理_スケジュール画面

    ''' <summary>
    ''' Keeps the annex rows of the last computation and the units within the care-level limit, which
    ''' the limit-change dialog shows.
    ''' </summary>
    Private Sub m請求計算情報_Notify合計行作成完了(sender As Object, e As cV4_請求_利用者情報.EventArgs請求計算_完了イベント) Handles m請求計算情報.Notify合計行作成完了
        Me.m別表_明細行と合計行リスト = e.別表_合計行リスト
        Dim o種類別 As Dictionary(Of String, Integer) = Nothing
        Dim o単位数管理 As List(Of cV4_単位数管理DB_データ) = Nothing
        Dim n入所, n入所処遇, n利用, n種類超, n種類内, n区分超, n対象外, n費用, n保険, n公費, n本人, n自費 As Integer
        m請求計算情報.Sum単位数_金額(Me.m別表_明細行と合計行リスト, o種類別, o単位数管理, n入所, n入所処遇, n利用, n種類超, n種類内, n区分超, Me.m単位数_区分支給限度内, n対象外, n費用, n保険, n公費, n本人, n自費)
    End Sub

End Class
