' Builds the pages of the monthly service-record list. It reads the month's plan rows that are
' joined to undeleted individual monthly records for the base month, for one resident or for all,
' and keeps each row with a nonzero actual count. When chosen, it also adds one row per extra
' service code used, with its count and amount. Both entry points share exec印刷, which filters by
' Is対象種類 only for facilities. The filter and the sort read shared flags that the dialog sets
' before the call.
Imports FCLib

''' <summary>
''' 実績一覧の印刷: 基準年月（mFirstCare_共通情報.Selected基準年月）の実績の月間データを、選んだ利用者（空なら全員）
''' について一サービス一行で並べる（利用者名、被保険者番号、サービス種類、サービス名称、実績回数）。保険外サービスを
''' 選べば付帯サービスの行（回数と金額）も加える。施設系はダイアログの種類の選択で絞る。30 行で改頁。
''' 頁は m印刷処理.PrintDataListOfList に足す（プレビューは呼び出し元）。
''' </summary>
Partial Public Class c印刷_実績一覧印刷

    Public Sub Exec実績一覧印刷_施設系(ByVal formx As d印刷中, ByVal lblMsg As Label, ByVal pBar As ProgressBar)
        exec印刷(True, formx, pBar)
    End Sub

    Public Sub Exec実績一覧印刷(ByVal formx As d印刷中, ByVal lblMsg As Label, ByVal pBar As ProgressBar)
        exec印刷(False, formx, pBar)
    End Sub

    ''' <summary>chk32_51_52（Is32_51_52・Is55）は入所系、chk33_24_25（Is33_22_23・Is2A）は特定施設と短期系、chk15_16 は通所</summary>
    Private Shared Function Is対象種類(ByVal s As String) As Boolean
        ' With every flag off, nothing passes, so the facility print has no rows.
        Return ((Is32_51_52 OrElse Is55) AndAlso Array.IndexOf({"32", "37", "51", "52", "53", "54", "55"}, s) >= 0) OrElse
            ((Is33_22_23 OrElse Is2A) AndAlso (Array.IndexOf({"33", "35", "36"}, s) >= 0 OrElse cV4_請求_基本.Is短期系サービス種類(s))) OrElse
            (Is15_16 AndAlso (s = "15" OrElse s = "16"))
    End Function

    Private Sub exec印刷(ByVal is施設系 As Boolean, ByVal formx As d印刷中, ByVal pBar As ProgressBar)
        Dim iYM As Integer = mFirstCare_共通情報.Selected基準年月
        Dim ado As New cAdo(False)
        ' @p1 = '' matches every resident, so a Nothing key (turned into "" by & "") lists
        ' everyone; rows arrive ordered by resident.
        ado.GetRs("Select P.* From [T_予定管理_提供票_月間] P Inner Join [T_実績管理_月間個人実績_月単位] M On M.[PK_メイン] = P.[FK_メイン] And M.[レコード削除情報] Is Null " &
                  "Where P.[レコード削除情報] Is Null And M.[対象年月] = @p0 And (@p1 = '' Or M.[FK_利用者] = @p1) Order By M.[FK_利用者]", iYM, 選択利用者Key & "")
        ado.Close()
        pBar.Maximum = ado.RecordCount : pBar.Value = 0
        Dim rows As New List(Of i利用者_一覧データ)
        Do Until ado.EOF
            ' Cancelling returns before the sort and the layout, so no page is added.
            If formx.Isキャンセル Then Return
            Dim md As New cV4_提供票_月間DB_データ
            ado.Load_1レコード(md, Nothing)
            ' MoveNext comes before the skip checks, so Continue Do cannot revisit a record.
            ado.MoveNext()
            pBar.Value += 1
            If (is施設系 AndAlso Not Is対象種類(md.strサービス種類)) OrElse 0 = md.実績_実回数 Then Continue Do
            Dim cr As cCashRiyosya = mCashManager.Get利用者情報(md.FK_利用者)
            Dim hi As cCashHokensyo = cr.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(iYM), False, "")
            Dim r As New i利用者_一覧データ With {.FK_利用者 = md.FK_利用者, .利用者名 = cr.simei, .保険者番号 = hi.HokensyaNo, .被保険者番号 = hi.HihoNo,
                .サービス種類 = md.strサービス種類, .サービスコード = md.サービスコード, .サービス名称 = md.サービスコード名称, .状態 = md.実績_実回数 & " 回", .商品コード = ""}
            rows.Add(r)
            If Not Is保険外サービス Then Continue Do
            For Each code As String In md.Get付帯_サービスコード_リスト
                ' The count sums days 1 to 31 of the actual record for this code.
                Dim n As Integer = Enumerable.Range(1, 31).Sum(Function(d) md.Get日付_付帯サービス(en.プランまたは実績.実績, d, code))
                If 0 = n Then Continue For
                Dim s As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(code)
                ' Type "99" marks an extra-service row, and its amount is unit price times count
                ' in Long, e.g. 500 × 3 gives 1500.
                rows.Add(New i利用者_一覧データ With {.FK_利用者 = r.FK_利用者, .利用者名 = r.利用者名, .保険者番号 = r.保険者番号, .被保険者番号 = r.被保険者番号,
                    .サービス種類 = "99", .サービス名称 = s.課金名称, .商品コード = code, .商品種類 = s.課金名称, .商品価格 = CLng(s.金額) * n, .状態 = n & " 回"})
            Next
        Loop
        ' With mソート種類 0, the query's order by resident is kept.
        If 0 <> mソート種類 Then rows.Sort()

        Dim w As Integer = m印刷処理.PrintableSize.Width, y As Integer = 0
        Dim page As List(Of c印刷_Cell) = Nothing
        Dim x() As Integer = {0, 300, 550, 850, w - 400, w - 200, w}
        For i As Integer = 0 To rows.Count - 1
            ' Every 30th row opens a page with the title, the print date, the page number (row 30
            ' gives page 2) and the column headings.
            If 0 = i Mod 30 Then
                page = New List(Of c印刷_Cell)
                m印刷処理.PrintDataListOfList.Add(page)
                セル(page, 0, 0, w, "月間実績一覧表（" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(iYM)) & "）").FontBold = True
                セル(page, 0, 45, w, "印刷：" & fc.d日付関係.和暦YMD(印刷日付, False) & "　" & (i \ 30 + 1) & "ページ").TextAlignH = en.印刷セル_テキスト印刷位置.右
                Dim 見出し() As String = {"利用者名", "被保険者番号", "サービス種類", "サービス名称", "回数", "金額"}
                For c As Integer = 0 To 5
                    セル(page, x(c), 100, x(c + 1) - x(c), 見出し(c))
                Next
                ' Data starts at 145, 45 apart, so row 30 of a page ends at 1495.
                y = 145
            End If
            Dim r As i利用者_一覧データ = rows(i)
            ' The amount column is filled only on "99" rows.
            Dim 値() As String = {r.利用者名, r.被保険者番号, If("99" = r.サービス種類, "保険外サービス", c請求_基本.Getサービス種類名称(r.サービス種類, en.Getサービス種類名称_オプション.短縮名)),
                                 r.サービス名称, r.状態, If("99" = r.サービス種類, "\" & Format(r.商品価格, "#,##0"), "")}
            For c As Integer = 0 To 5
                セル(page, x(c), y, x(c + 1) - x(c), 値(c))
            Next
            y += 45
        Next
    End Sub

    Private Shared Function セル(ByVal page As List(Of c印刷_Cell), ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal s As String) As c印刷_Cell
        ' Every cell is 45 high, the same step as y, with a white background.
        Return New c印刷_Cell(page, x, y, w, 45, Color.White, s)
    End Function
End Class
