' この帳票のデザイナのコード（InitializeComponent）はないため、宣言した部品から作る
Partial Public Class rpt利用状況推移表_特定
    Private Sub InitializeComponent()
        年次報告集計資料共通.NJ部品作成(Me, AddressOf 年次報告集計資料共通.NJ利用状況推移表の配置)
    End Sub
End Class
