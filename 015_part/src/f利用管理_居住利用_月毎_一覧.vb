''' <summary>
''' f利用管理_居住利用_月毎_一覧 の画面（居住利用の月別・日付毎一覧）：コントローラのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f利用管理_居住利用_月毎_一覧
    Inherits Form

    Friend WithEvents MyGridHeader As New MyDataGridView
    Friend WithEvents MyGridDet As New MyDataGridView
    Friend WithEvents MyGridSum As New MyDataGridView
    Friend WithEvents My施設_サービス種類ボタン1 As New My施設_サービス種類ボタン
    Friend WithEvents My日付表示パネル1 As New My日付表示パネル
    Friend WithEvents btnデータCSV出力 As New Button
    Friend WithEvents btn明細CSV出力 As New Button
    Friend WithEvents cmb基準年月 As New ComboBox
    Friend WithEvents lblタイトル全利用者 As New Label
    Friend WithEvents pnlSort As New Panel
    Friend WithEvents sfdCSV出力用 As New SaveFileDialog

    Public Sub New()
        ClientSize = New Size(1020, 667)
        mフォーム配置.Place(Me, MyGridHeader, MyGridDet, MyGridSum, My施設_サービス種類ボタン1, My日付表示パネル1, btnデータCSV出力, btn明細CSV出力, cmb基準年月, lblタイトル全利用者, pnlSort)
        ' mフォーム配置.Place gets the form and its controls first. The three grids then get fixed
        ' bounds, stacked with no gap at x 8 and 1000 wide: header at 250–290, details at 290–590
        ' and totals at 590–650.
        MyGridHeader.SetBounds(8, 250, 1000, 40)
        MyGridDet.SetBounds(8, 290, 1000, 300)
        MyGridSum.SetBounds(8, 590, 1000, 60)
    End Sub
End Class
