''' <summary>
''' fケア実績_TOP画面 の画面（設定現況・統計情報・機能説明の三頁）：コントローラのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class fケア実績_TOP画面
    Inherits Form

    Friend WithEvents Label25 As New Label
    Friend WithEvents Label27 As New Label
    ''' <summary>
    ''' Six pie charts; the constructor puts three on the 設定現況 page and three on the 統計情報 page.
    ''' </summary>
    Friend WithEvents My円グラフ_世帯類型比率 As New My円グラフ
    Friend WithEvents My円グラフ_利用者実施チェック状況 As New My円グラフ
    Friend WithEvents My円グラフ_前年同月 As New My円グラフ
    Friend WithEvents My円グラフ_基準年月 As New My円グラフ
    Friend WithEvents My円グラフ_実績状態設定状況 As New My円グラフ
    Friend WithEvents My円グラフ_提供事業所実績報告確認状況 As New My円グラフ
    Friend WithEvents Panel39 As New Panel
    ''' <summary>
    ''' The three page buttons; the constructor places them inside zBase機能ボタン, not directly on the
    ''' form.
    ''' </summary>
    Friend WithEvents btn表示内容_機能説明 As New MyButton
    Friend WithEvents btn表示内容_統計情報 As New MyButton
    Friend WithEvents btn表示内容_設定現況 As New MyButton
    Friend WithEvents cmb対象年月 As New ComboBox
    Friend WithEvents grp事業所状況 As New GroupBox
    Friend WithEvents grp介護支援専門員１人当たりの平均給付管理件数 As New GroupBox
    Friend WithEvents lbl人数_その他家族と同居など As New Label
    Friend WithEvents lbl人数_ひとり暮らし As New Label
    Friend WithEvents lbl人数_チェックなし As New Label
    Friend WithEvents lbl人数_チェック状況データなし As New Label
    Friend WithEvents lbl人数_一部あり As New Label
    Friend WithEvents lbl人数_全チェック As New Label
    Friend WithEvents lbl人数_前年同月_合計 As New Label
    Friend WithEvents lbl人数_前年同月_要介護1 As New Label
    Friend WithEvents lbl人数_前年同月_要介護2 As New Label
    Friend WithEvents lbl人数_前年同月_要介護3 As New Label
    Friend WithEvents lbl人数_前年同月_要介護4 As New Label
    Friend WithEvents lbl人数_前年同月_要介護5 As New Label
    Friend WithEvents lbl人数_前年同月_要支援1 As New Label
    Friend WithEvents lbl人数_前年同月_要支援2 As New Label
    Friend WithEvents lbl人数_前年同月合計 As New Label
    Friend WithEvents lbl人数_基準年月_合計 As New Label
    Friend WithEvents lbl人数_基準年月_要介護1 As New Label
    Friend WithEvents lbl人数_基準年月_要介護2 As New Label
    Friend WithEvents lbl人数_基準年月_要介護3 As New Label
    Friend WithEvents lbl人数_基準年月_要介護4 As New Label
    Friend WithEvents lbl人数_基準年月_要介護5 As New Label
    Friend WithEvents lbl人数_基準年月_要支援1 As New Label
    Friend WithEvents lbl人数_基準年月_要支援2 As New Label
    Friend WithEvents lbl人数_基準年月合計 As New Label
    Friend WithEvents lbl人数_夫婦のみ世帯 As New Label
    Friend WithEvents lbl人数_暫定状態 As New Label
    Friend WithEvents lbl人数_未設定 As New Label
    Friend WithEvents lbl人数_確定状態 As New Label
    Friend WithEvents lbl人数_設定状況データなし As New Label
    Friend WithEvents lbl件数_一部報告 As New Label
    Friend WithEvents lbl件数_報告完了 As New Label
    Friend WithEvents lbl件数_未報告 As New Label
    Friend WithEvents lbl全事業所数 As New Label
    Friend WithEvents lbl全利用者数 As New Label
    Friend WithEvents lbl割合_その他家族と同居など As New Label
    Friend WithEvents lbl割合_ひとり暮らし As New Label
    Friend WithEvents lbl割合_チェックなし As New Label
    Friend WithEvents lbl割合_チェック状況データなし As New Label
    Friend WithEvents lbl割合_一部あり As New Label
    Friend WithEvents lbl割合_一部報告 As New Label
    Friend WithEvents lbl割合_全チェック As New Label
    Friend WithEvents lbl割合_前年同月_要介護1 As New Label
    Friend WithEvents lbl割合_前年同月_要介護2 As New Label
    Friend WithEvents lbl割合_前年同月_要介護3 As New Label
    Friend WithEvents lbl割合_前年同月_要介護4 As New Label
    Friend WithEvents lbl割合_前年同月_要介護5 As New Label
    Friend WithEvents lbl割合_前年同月_要支援1 As New Label
    Friend WithEvents lbl割合_前年同月_要支援2 As New Label
    Friend WithEvents lbl割合_基準年月_要介護1 As New Label
    Friend WithEvents lbl割合_基準年月_要介護2 As New Label
    Friend WithEvents lbl割合_基準年月_要介護3 As New Label
    Friend WithEvents lbl割合_基準年月_要介護4 As New Label
    Friend WithEvents lbl割合_基準年月_要介護5 As New Label
    Friend WithEvents lbl割合_基準年月_要支援1 As New Label
    Friend WithEvents lbl割合_基準年月_要支援2 As New Label
    Friend WithEvents lbl割合_報告完了 As New Label
    Friend WithEvents lbl割合_夫婦のみ世帯 As New Label
    Friend WithEvents lbl割合_暫定状態 As New Label
    Friend WithEvents lbl割合_未報告 As New Label
    Friend WithEvents lbl割合_未設定 As New Label
    Friend WithEvents lbl割合_比率 As New Label
    Friend WithEvents lbl割合_確定状態 As New Label
    Friend WithEvents lbl割合_設定状況データなし As New Label
    Friend WithEvents lbl勤務時間延べ時間数 As New Label
    Friend WithEvents lbl女性人数_基準年月_合計 As New Label
    Friend WithEvents lbl女性人数_基準年月_要介護1 As New Label
    Friend WithEvents lbl女性人数_基準年月_要介護2 As New Label
    Friend WithEvents lbl女性人数_基準年月_要介護3 As New Label
    Friend WithEvents lbl女性人数_基準年月_要介護4 As New Label
    Friend WithEvents lbl女性人数_基準年月_要介護5 As New Label
    Friend WithEvents lbl女性人数_基準年月_要支援1 As New Label
    Friend WithEvents lbl女性人数_基準年月_要支援2 As New Label
    Friend WithEvents lbl女性割合_基準年月_合計 As New Label
    Friend WithEvents lbl常勤換算算定員数 As New Label
    Friend WithEvents lbl平均給付管理件数 As New Label
    Friend WithEvents lbl提供事業所実績報告確認状況 As New Label
    Friend WithEvents lbl暫定状態 As New Label
    Friend WithEvents lbl男性人数_基準年月_合計 As New Label
    Friend WithEvents lbl男性人数_基準年月_要介護1 As New Label
    Friend WithEvents lbl男性人数_基準年月_要介護2 As New Label
    Friend WithEvents lbl男性人数_基準年月_要介護3 As New Label
    Friend WithEvents lbl男性人数_基準年月_要介護4 As New Label
    Friend WithEvents lbl男性人数_基準年月_要介護5 As New Label
    Friend WithEvents lbl男性人数_基準年月_要支援1 As New Label
    Friend WithEvents lbl男性人数_基準年月_要支援2 As New Label
    Friend WithEvents lbl男性割合_基準年月_合計 As New Label
    Friend WithEvents lbl確定状態 As New Label
    Friend WithEvents lbl給付管理延べ件数 As New Label
    ''' <summary>
    ''' Colour swatch panels, one per legend entry; the constructor colours them by their position
    ''' within their chart's group.
    ''' </summary>
    Friend WithEvents panel色_その他家族と同居など As New Panel
    Friend WithEvents panel色_ひとり暮らし As New Panel
    Friend WithEvents panel色_チェックなし As New Panel
    Friend WithEvents panel色_チェック状況データなし As New Panel
    Friend WithEvents panel色_一部あり As New Panel
    Friend WithEvents panel色_一部報告 As New Panel
    Friend WithEvents panel色_全チェック As New Panel
    Friend WithEvents panel色_前年同月_要介護1 As New Panel
    Friend WithEvents panel色_前年同月_要介護2 As New Panel
    Friend WithEvents panel色_前年同月_要介護3 As New Panel
    Friend WithEvents panel色_前年同月_要介護4 As New Panel
    Friend WithEvents panel色_前年同月_要介護5 As New Panel
    Friend WithEvents panel色_前年同月_要支援1 As New Panel
    Friend WithEvents panel色_前年同月_要支援2 As New Panel
    Friend WithEvents panel色_基準年月_要介護1 As New Panel
    Friend WithEvents panel色_基準年月_要介護2 As New Panel
    Friend WithEvents panel色_基準年月_要介護3 As New Panel
    Friend WithEvents panel色_基準年月_要介護4 As New Panel
    Friend WithEvents panel色_基準年月_要介護5 As New Panel
    Friend WithEvents panel色_基準年月_要支援1 As New Panel
    Friend WithEvents panel色_基準年月_要支援2 As New Panel
    Friend WithEvents panel色_報告完了 As New Panel
    Friend WithEvents panel色_夫婦のみ世帯 As New Panel
    Friend WithEvents panel色_暫定状態 As New Panel
    Friend WithEvents panel色_未報告 As New Panel
    Friend WithEvents panel色_未設定 As New Panel
    Friend WithEvents panel色_確定状態 As New Panel
    ''' <summary>
    ''' The only control placed on the 機能説明 page.
    ''' </summary>
    Friend WithEvents pic背景_機能説明 As New PictureBox
    Friend WithEvents zBaseサービス種類 As New My施設_サービス種類ボタン
    Friend WithEvents zBase事業所状況_割合 As New Panel
    Friend WithEvents zBase基準年月 As New Panel
    Friend WithEvents zBase機能ボタン As New Panel
    Friend WithEvents zBase機能説明 As New Panel
    Friend WithEvents zBase統計情報 As New Panel
    ''' <summary>
    ''' The three page panels; each is sized to the whole client area, so they overlap exactly.
    ''' </summary>
    Friend WithEvents zBase設定現況 As New Panel

    ''' <summary>
    ''' Order matters: the form-level Place comes first, the pages are sized before their own Place
    ''' calls, and the charts are moved onto the pages at the end.
    ''' </summary>
    Public Sub New()
        ClientSize = New Size(1020, 667)
        ' The six charts are passed to Place with Me here. The Controls.Add calls at the end still
        ' move each one onto its page, because a WinForms control has a single parent and adding
        ' it elsewhere removes it from the old one.
        mフォーム配置.Place(Me, My円グラフ_世帯類型比率, My円グラフ_利用者実施チェック状況, My円グラフ_前年同月, My円グラフ_基準年月, My円グラフ_実績状態設定状況, My円グラフ_提供事業所実績報告確認状況, zBaseサービス種類, zBase基準年月, zBase機能ボタン, zBase機能説明, zBase統計情報, zBase設定現況)
        For Each p As Panel In New Panel() {zBase設定現況, zBase統計情報, zBase機能説明}
            ' All three pages are 1020×667, the full ClientSize, so they cover one another
            ' exactly; which one shows is not decided in this constructor.
            p.Size = New Size(1020, 667)
        Next
        zBase基準年月.Size = New Size(216, 36)
        ' The page-button strip runs along the top from x 370 to 1010, to the right of the
        ' 216-wide month strip.
        zBase機能ボタン.SetBounds(370, 0, 640, 36)
        ' The 設定現況 page gets the totals, the status counts and percentages, and the swatches for
        ' its three charts.
        mフォーム配置.Place(zBase設定現況, lbl全利用者数, lbl全事業所数, Label25, Label27, Panel39, grp事業所状況, grp介護支援専門員１人当たりの平均給付管理件数, lbl提供事業所実績報告確認状況, lbl暫定状態, lbl確定状態, zBase事業所状況_割合, lbl人数_チェックなし, lbl人数_チェック状況データなし, lbl人数_一部あり, lbl人数_全チェック, lbl人数_暫定状態, lbl人数_確定状態, lbl人数_設定状況データなし, lbl件数_一部報告, lbl件数_報告完了, lbl件数_未報告, lbl割合_チェックなし, lbl割合_チェック状況データなし, lbl割合_一部あり, lbl割合_一部報告, lbl割合_全チェック, lbl割合_報告完了, lbl割合_暫定状態, lbl割合_未報告, lbl割合_確定状態, lbl割合_設定状況データなし, panel色_チェックなし, panel色_チェック状況データなし, panel色_一部あり, panel色_一部報告, panel色_全チェック, panel色_報告完了, panel色_暫定状態, panel色_未報告, panel色_確定状態)
        ' The 統計情報 page gets the household, care-level and gender counts and ratios, with their
        ' swatches.
        mフォーム配置.Place(zBase統計情報, lbl人数_その他家族と同居など, lbl人数_ひとり暮らし, lbl人数_前年同月_合計, lbl人数_前年同月_要介護1, lbl人数_前年同月_要介護2, lbl人数_前年同月_要介護3, lbl人数_前年同月_要介護4, lbl人数_前年同月_要介護5, lbl人数_前年同月_要支援1, lbl人数_前年同月_要支援2, lbl人数_前年同月合計, lbl人数_基準年月_合計, lbl人数_基準年月_要介護1, lbl人数_基準年月_要介護2, lbl人数_基準年月_要介護3, lbl人数_基準年月_要介護4, lbl人数_基準年月_要介護5, lbl人数_基準年月_要支援1, lbl人数_基準年月_要支援2, lbl人数_基準年月合計, lbl人数_夫婦のみ世帯, lbl人数_未設定, lbl割合_その他家族と同居など, lbl割合_ひとり暮らし, lbl割合_前年同月_要介護1, lbl割合_前年同月_要介護2, lbl割合_前年同月_要介護3, lbl割合_前年同月_要介護4, lbl割合_前年同月_要介護5, lbl割合_前年同月_要支援1, lbl割合_前年同月_要支援2, lbl割合_基準年月_要介護1, lbl割合_基準年月_要介護2, lbl割合_基準年月_要介護3, lbl割合_基準年月_要介護4, lbl割合_基準年月_要介護5, lbl割合_基準年月_要支援1, lbl割合_基準年月_要支援2, lbl割合_夫婦のみ世帯, lbl割合_未設定, lbl割合_比率, lbl勤務時間延べ時間数, lbl女性人数_基準年月_合計, lbl女性人数_基準年月_要介護1, lbl女性人数_基準年月_要介護2, lbl女性人数_基準年月_要介護3, lbl女性人数_基準年月_要介護4, lbl女性人数_基準年月_要介護5, lbl女性人数_基準年月_要支援1, lbl女性人数_基準年月_要支援2, lbl女性割合_基準年月_合計, lbl常勤換算算定員数, lbl平均給付管理件数, lbl男性人数_基準年月_合計, lbl男性人数_基準年月_要介護1, lbl男性人数_基準年月_要介護2, lbl男性人数_基準年月_要介護3, lbl男性人数_基準年月_要介護4, lbl男性人数_基準年月_要介護5, lbl男性人数_基準年月_要支援1, lbl男性人数_基準年月_要支援2, lbl男性割合_基準年月_合計, lbl給付管理延べ件数, panel色_その他家族と同居など, panel色_ひとり暮らし, panel色_前年同月_要介護1, panel色_前年同月_要介護2, panel色_前年同月_要介護3, panel色_前年同月_要介護4, panel色_前年同月_要介護5, panel色_前年同月_要支援1, panel色_前年同月_要支援2, panel色_基準年月_要介護1, panel色_基準年月_要介護2, panel色_基準年月_要介護3, panel色_基準年月_要介護4, panel色_基準年月_要介護5, panel色_基準年月_要支援1, panel色_基準年月_要支援2, panel色_夫婦のみ世帯, panel色_未設定)
        mフォーム配置.Place(zBase機能説明, pic背景_機能説明)
        ' The month chooser sits inside the 216×36 strip, and the three page buttons sit inside
        ' the button strip.
        mフォーム配置.Place(zBase基準年月, cmb対象年月)
        mフォーム配置.Place(zBase機能ボタン, btn表示内容_設定現況, btn表示内容_統計情報, btn表示内容_機能説明)
        ' 円グラフの項目の色（一つのグラフの中で別の色）
        Dim 色() As Color = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.Silver, Color.Gold, Color.IndianRed, Color.MediumPurple}
        ' Each inner array is one chart's legend, and entry i gets 色(i). Group sizes are 3, 4, 3,
        ' 4, 7 and 7, so the two care-level groups use all seven colours; a group longer than
        ' seven would throw IndexOutOfRangeException. Both care-level groups list the levels in
        ' the same order, so 要支援1 is SteelBlue on the 前年同月 chart and on the 基準年月 chart.
        ' panel色_チェック状況データなし appears in the first two groups: it is set to SeaGreen (index 2),
        ' then Silver (index 3), and Silver is what stays.
        For Each 組 As Panel() In New Panel()() {New Panel() {panel色_確定状態, panel色_暫定状態, panel色_チェック状況データなし}, New Panel() {panel色_全チェック, panel色_一部あり, panel色_チェックなし, panel色_チェック状況データなし},
                New Panel() {panel色_報告完了, panel色_一部報告, panel色_未報告}, New Panel() {panel色_ひとり暮らし, panel色_夫婦のみ世帯, panel色_その他家族と同居など, panel色_未設定},
                New Panel() {panel色_前年同月_要支援1, panel色_前年同月_要支援2, panel色_前年同月_要介護1, panel色_前年同月_要介護2, panel色_前年同月_要介護3, panel色_前年同月_要介護4, panel色_前年同月_要介護5}, New Panel() {panel色_基準年月_要支援1, panel色_基準年月_要支援2, panel色_基準年月_要介護1, panel色_基準年月_要介護2, panel色_基準年月_要介護3, panel色_基準年月_要介護4, panel色_基準年月_要介護5}}
            For i As Integer = 0 To 組.Length - 1
                組(i).BackColor = 色(i)
            Next
        Next
        ' 円グラフは頁の下段に並べる
        My円グラフ_利用者実施チェック状況.SetBounds(8, 472, 200, 190) : zBase設定現況.Controls.Add(My円グラフ_利用者実施チェック状況)
        My円グラフ_実績状態設定状況.SetBounds(218, 472, 200, 190) : zBase設定現況.Controls.Add(My円グラフ_実績状態設定状況)
        My円グラフ_提供事業所実績報告確認状況.SetBounds(428, 472, 200, 190) : zBase設定現況.Controls.Add(My円グラフ_提供事業所実績報告確認状況)
        ' The 統計情報 charts reuse the same three slots as the 設定現況 ones, which works because the
        ' pages overlap rather than sit side by side.
        My円グラフ_世帯類型比率.SetBounds(8, 472, 200, 190) : zBase統計情報.Controls.Add(My円グラフ_世帯類型比率)
        My円グラフ_前年同月.SetBounds(218, 472, 200, 190) : zBase統計情報.Controls.Add(My円グラフ_前年同月)
        My円グラフ_基準年月.SetBounds(428, 472, 200, 190) : zBase統計情報.Controls.Add(My円グラフ_基準年月)
    End Sub
End Class
