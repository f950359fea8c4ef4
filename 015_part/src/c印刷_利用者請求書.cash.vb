Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class c印刷_利用者請求書

    ''' <summary>
    ''' The invoice calculation of the month: for each resident of the job, loads the actual results,
    ''' runs calc請求計算 and, when the resident has billable rows of a service type with an invoice
    ''' office (i事業所), turns its billed 別表 rows into invoice lines (header, each detail row, each type's
    ''' total row; a type's only row is both), adds the type's totals to the dcサービス種類別_ dictionaries and
    ''' sets 医療費控除額 where the month holds a 医療系 service. A cancel on frm stops
    ''' the run with Is処理中断 set.
    ''' </summary>
    Private Shared Sub Calc請求計算_V4(ByVal i対象年月_Int As Integer, ByVal i請求_利用者List() As cデータ_請求手順_利用者別, ByVal i事業所 As Dictionary(Of String, String),
                                     ByRef o請求書データ_リスト As List(Of cデータ_請求_利用者請求書), ByRef o請求計算結果_利用者リスト As List(Of cV4_請求_利用者情報),
                                     ByVal frm As d請求計算_進行状況, ByVal is居住サービスを請求計算する As Boolean)
        o請求書データ_リスト = New List(Of cデータ_請求_利用者請求書)
        o請求計算結果_利用者リスト = New List(Of cV4_請求_利用者情報)
        Dim 月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月_Int)
        cデータ_請求_利用者請求書.請求対象年月 = 月初
        If frm IsNot Nothing Then frm.pbar進行状況.Maximum = i請求_利用者List.Length
        Dim n As Integer = 0
        For Each job As cデータ_請求手順_利用者別 In i請求_利用者List
            If frm IsNot Nothing Then
                fc._DoEvents()
                If frm.Is強制終了 Then Is処理中断 = True : Exit For
                n += 1
                frm.lblMsg.Text = job.氏名 & " さんを計算中です... (" & n & "/" & i請求_利用者List.Length & ")"
                frm.pbar進行状況.Value = Math.Min(n, frm.pbar進行状況.Maximum)
                frm.Refresh()
            End If
            Dim rd As New cV4_請求_利用者情報
            rd.請求_入所または短期または通所_指定 = job.請求_スケジュール読込み指定
            rd.請求年月_月初 = 月初
            rd.InitLoad(en.プランまたは実績.実績, job.FK_利用者, 月初, en.請求_初期DB読込み_オプション.全サービス, False, Nothing, False, Nothing, Nothing, job.請求_スケジュール読込み指定, is居住サービスを請求計算する)
            rd.Make公費情報(rd.請求年月_月末)
            rd.Make負担額減額(rd.請求年月_月末)
            s_TMS_アップロード_生保単独で公費なしを通常に調整(rd)
            Dim 国保連 As List(Of cデータ_請求_国保連) = Nothing
            If Not calc請求計算(job, rd, 国保連) Then Continue For

            o請求計算結果_利用者リスト.Add(rd)
            Dim s As New cデータ_請求_利用者請求書 With {.FK_利用者 = rd.FK_利用者, .氏名 = rd.氏名, .氏名_カナ = rd.氏名_フリガナ, .請求_入所または短期または通所_指定 = rd.請求_入所または短期または通所_指定,
                .保険者番号 = rd._保険者番号, .被保険者番号 = rd._被保険者番号, .介護度 = rd.保険証情報.月末の要介護度, .支援事業者_事業所番号 = rd.保険証情報.月末の居宅サービス計画_事業所番号, .支援事業者_事業所名称 = rd.保険証情報.月末の居宅サービス計画_事業所名,
                .請求_お支払い方法 = rd.利用者請求書_お支払い方法}
            Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(rd.FK_利用者)
            Dim 送付先 As String() = 利用者.Get請求書送付先(fc.ToInt(利用者.請求書_送付先, False))
            s.請求書送付先_郵便番号 = 送付先(0) : s.請求書送付先_住所1 = 送付先(1) : s.請求書送付先_住所2 = 送付先(2) : s.請求書送付先_宛名 = 送付先(3)
            s.行ごとの請求データ_リスト.Add(New cデータ_請求_利用者請求書.c請求_1行分_データ With {.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス})
            Dim 種類済み As New List(Of String)
            Dim 医療系あり As Boolean = False, 医療費控除対象額 As Integer = 0
            For Each r As cV4_請求_基本 In rd.利用者請求書用_実績別表リスト
                ' A row the month did not bill (no count, no units, nothing to pay) is no line of the invoice.
                If 0 = r.公費含む回数(en.保険分と公費分.保険給付分) AndAlso 0 = r.公費含むサービス単位数_金額(en.保険分と公費分.保険給付分) AndAlso 0 = r.利用者負担額_保険対象分 + r.利用者負担額_全額自費分 Then Continue For
                If is医療系サービス種類(r.strサービス種類) Then 医療系あり = True ' also another office's
                If Not i事業所.ContainsKey(r.strサービス種類) OrElse "" = i事業所(r.strサービス種類) Then Continue For
                Dim line As New cデータ_請求_利用者請求書.c請求_1行分_データ With {.TMS_介護保険_別表_合計行 = r, .単位 = r.サービス単位数, .回数 = r.公費含む回数(en.保険分と公費分.保険給付分),
                    .請求単位数 = r.公費含むサービス単位数_金額(en.保険分と公費分.保険給付分), .単位数単価 = r.単位数単価 / 100D, .保険請求額 = r.保険給付額,
                    .利用者負担額_保険対象分 = r.利用者負担額_保険対象分, .利用者負担額 = r.利用者負担額_保険対象分 + r.利用者負担額_全額自費分,
                    .見出し明細情報区分 = If(r.Is保険外サービス, en.利用者請求書_見出し明細情報区分.明細_保険外サービス, en.利用者請求書_見出し明細情報区分.明細_介護サービス),
                    .明細または合計 = If(r.Is合計行, en.利用者請求書_行区分.合計行, en.利用者請求書_行区分.明細行), .サービス名称 = If(r.Is合計行 AndAlso Not r.Is明細行, r.サービス種類名称, r.サービスコード名称)}
                line.DB共有用_orgサービス名称 = line.サービス名称
                s.行ごとの請求データ_リスト.Add(line)
                If r.Is明細行 Then
                    For d As Integer = 1 To Date.DaysInMonth(月初.Year, 月初.Month)
                        If 0 < r.Get日付(en.プランまたは実績.実績, d, "") Then
                            If s.Isサービス種類_短期系 Then
                                s.短期系_サービス利用日リスト(d) += 1
                            ElseIf s.Isサービス種類_通所系 Then
                                s.通所系_サービス利用日リスト(d) += 1
                            Else
                                s.入所系_サービス利用日リスト(d) += 1
                            End If
                        End If
                    Next
                End If
                If Not r.Is合計行 Then Continue For
                Dim 種類 As String = r.strサービス種類
                Dim 公費 As Integer = r.公費請求額(0) + r.公費請求額(1) + r.公費請求額(2)
                Dim 本人 As Integer = r.公費本人負担額(0) + r.公費本人負担額(1) + r.公費本人負担額(2)
                s.合計_請求額 += line.利用者負担額
                s.合計_利用者負担額_保険請求分 += r.利用者負担額_保険対象分
                s.合計_利用者負担額_全額自費分 += r.利用者負担額_全額自費分
                s.公費請求額 += 公費
                s.公費本人負担額 += 本人
                If is医療費控除対象_サービス種類(種類) Then 医療費控除対象額 += line.利用者負担額
                If Not dcサービス種類別_利用者負担額合計.ContainsKey(種類) Then Continue For
                dcサービス種類別_利用者負担額合計(種類) += line.利用者負担額
                dcサービス種類別_公費請求額合計(種類) += 公費
                dcサービス種類別_公費本人負担額合計(種類) += 本人
                If r.Is30日超スケジュール Then dcサービス種類別_30日超スケジュールのみ利用者負担額合計(種類) += line.利用者負担額
                If Not 種類済み.Contains(種類) Then 種類済み.Add(種類) : dcサービス種類別_人数(種類) += 1
            Next
            ' The types 医療費控除 covers count only with a 医療系 service in the month, as the receipt's note says.
            If 医療系あり Then s.医療費控除額 = 医療費控除対象額
            ' What the resident pays in full (over a limit, 30 days over, 償還) is its own row, as the layouts print it.
            If 0 < s.合計_利用者負担額_全額自費分 Then s.行ごとの請求データ_リスト.Add(New cデータ_請求_利用者請求書.c請求_1行分_データ With {.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分,
                .サービス名称 = "支給限度基準超過分等（全額自己負担）", .利用者負担額 = s.合計_利用者負担額_全額自費分})
            s.施設専用フォーマット明細行リスト.AddRange(s.行ごとの請求データ_リスト)
            s.施設専用フォーマット明細行リスト中の介護保険合計行Idx = s.施設専用フォーマット明細行リスト.FindLastIndex(Function(l) l.明細または合計 = en.利用者請求書_行区分.合計行 AndAlso l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス)
            o請求書データ_リスト.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' The facility layout's header: the generic invoice header, then the column titles of the detail
    ''' (項目, 数量, 単位, 単価, 請求額, 備考) kept in mCell_ for the detail rows. endOfTop goes out below the titles.
    ''' </summary>
    Private Sub print_特養老健用_請求書または領収書_Header(ByVal pdList As List(Of c印刷_Cell), ByVal seikyusyoData As cデータ_請求_利用者請求書, ByVal printWidth As Integer, ByRef endOfTop As Integer,
                                                  ByVal caption As String, ByVal is請求書発行 As Boolean, ByVal is法人別の表示用行数の変更 As Boolean)
        print_請求書または領収書_Header(pdList, seikyusyoData, printWidth, endOfTop, caption)
        m項目欄_項目_Left = 50 : m項目欄_項目_Height = 60
        m項目欄_数量_Width = 150 : m項目欄_単位_Width = 100 : m項目欄_単価_Width = 200 : m項目欄_請求額_Width = 250 : m項目欄_備考_Width = 250
        m項目欄_項目_Width = printWidth - m項目欄_数量_Width - m項目欄_単位_Width - m項目欄_単価_Width - m項目欄_請求額_Width - m項目欄_備考_Width
        Dim x As Integer = m項目欄_項目_Left
        Dim cells As New List(Of c印刷_Cell)
        For Each t In {"項目", "数量", "単位", "単価", "請求額", "備考"}
            Dim w As Integer = {m項目欄_項目_Width, m項目欄_数量_Width, m項目欄_単位_Width, m項目欄_単価_Width, m項目欄_請求額_Width, m項目欄_備考_Width}(cells.Count)
            Dim c As New c印刷_Cell(pdList, x, endOfTop + 50, w, m項目欄_項目_Height, Color.FromArgb(230, 230, 230), t, "ＭＳ ゴシック", 10)
            c.TextAlignH = en.印刷セル_テキスト印刷位置.中央
            cells.Add(c) : x += w
        Next
        mCell_項目 = cells(0) : mCell_数量 = cells(1) : mCell_単位 = cells(2) : mCell_単価 = cells(3) : mCell_請求額 = cells(4) : mCell_備考 = cells(5)
        endOfTop = mCell_項目.top + mCell_項目.height
    End Sub

    ''' <summary>
    ''' The facility layout's rows: mページ内行数 rows of 施設専用フォーマット明細行リスト from i印刷開始_行インデックス,
    ''' i行の高さ high in a font of iフォントサイズ, under the header's columns. Each total row's amount is added to
    ''' Debug検証用リスト(0) (and listed after it) for the footer's check; the last page (is請求書発行) ends with the total.
    ''' </summary>
    Private Sub print_特養老健用_請求書または領収書_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal seikyusyoData As cデータ_請求_利用者請求書, ByVal printWidth As Integer,
                                                  ByVal i印刷開始_行インデックス As Integer, ByRef endOfTop As Integer, ByVal iフォントサイズ As Integer, ByVal i行の高さ As Integer, ByVal is請求書発行 As Boolean)
        Dim top As Integer = mCell_項目.top + mCell_項目.height
        Dim lines As List(Of cデータ_請求_利用者請求書.c請求_1行分_データ) = seikyusyoData.施設専用フォーマット明細行リスト
        For r As Integer = i印刷開始_行インデックス To Math.Min(lines.Count, i印刷開始_行インデックス + mページ内行数) - 1
            With lines(r)
                Dim 見出し As Boolean = .見出し明細情報区分 < en.利用者請求書_見出し明細情報区分.明細_介護サービス
                Dim 名称 As String = If(見出し, "＜" & If(.サービス名称 = "", "介護保険サービス", .サービス名称) & "＞", If(.明細または合計 = en.利用者請求書_行区分.合計行, "【" & .サービス名称 & "】", .サービス名称))
                Dim texts() As String = {名称, If(見出し OrElse .回数 = 0, "", Format(.回数, "#,##0")), If(見出し OrElse .単位 = 0, "", Format(.単位, "#,##0")),
                                         If(見出し OrElse .単位数単価 = 0, "", Format(.単位数単価, "#,##0.00")), If(見出し, "", Format(.利用者負担額, "#,##0")), .補足情報}
                Dim cols() As c印刷_Cell = {mCell_項目, mCell_数量, mCell_単位, mCell_単価, mCell_請求額, mCell_備考}
                For i As Integer = 0 To cols.Length - 1
                    Dim c As New c印刷_Cell(pdList, cols(i).left, top, cols(i).width, i行の高さ, Color.White, texts(i), "ＭＳ ゴシック", iフォントサイズ)
                    c.TextAlignH = If(i = 0 OrElse i = 5, en.印刷セル_テキスト印刷位置.左, en.印刷セル_テキスト印刷位置.右寄)
                Next
                If .明細または合計 = en.利用者請求書_行区分.合計行 Then
                    Debug検証用リスト(0) += .利用者負担額 : Debug検証用リスト.Add(.利用者負担額)
                End If
            End With
            top += i行の高さ
        Next
        If is請求書発行 Then
            Dim c As New c印刷_Cell(pdList, mCell_項目.left, top, printWidth - mCell_項目.left, i行の高さ, Color.White, "合計請求額　" & Format(seikyusyoData.合計_請求額, "#,##0") & "円", "ＭＳ ゴシック", iフォントサイズ)
            c.TextAlignH = en.印刷セル_テキスト印刷位置.右寄
            top += i行の高さ
        End If
        endOfTop = top
    End Sub
End Class
