' この帳票のデザイナのコード（InitializeComponent）はないため、宣言した部品から作る
Partial Public Class rpt事業収入推移表
    Private Sub InitializeComponent()
        年次報告集計資料共通.NJ部品作成(Me, AddressOf 年次報告集計資料共通.NJ事業収入推移表の配置)
    End Sub
End Class
