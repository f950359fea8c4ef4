' Builds the separate-table (別表) rows of a claim from the provision-sheet rows. Each input row
' either starts a new work row as a clone or is summed into the first work row that matches it,
' and the per-type limit is then applied to every slot of the fund-inclusive arrays. In detail
' mode the merged rows are returned unpriced. In the other modes unit-management data is updated,
' the office's limit or the monthly area limit is applied, surcharge rows are filled from their
' base row, and calc別表_金額計算 prices each row. Pricing uses up the 計算用_本人負担額 of the shared i公費リスト,
' so the order of rows in workList decides which row takes each fund's self-pay.
Imports FCLib

Partial Public Class cV4_請求_基本

    ''' <summary>
    ''' The V4 form of c請求_基本.Make別表: groups the rows by the total type, applies the per-type and
    ''' per-office limits, prices the total rows and works out the regional surcharge (特地) rows.
    ''' With is提供票作成時に特地加算行を分離する False the surcharge and improvement rows merge into their
    ''' type's total and the surcharge units are written to the detail rows (i提供票リスト); with True they
    ''' stay separate totals. is特地加算計算あり False leaves the surcharge units as they are. The
    ''' benefit-unit split per office (Calc給付単位数や自費単位数や利用者負担額など) is left to the caller.
    ''' </summary>
    Public Shared Sub Make別表(ByVal i別表_集計タイプ As en.別表_集計タイプ, ByVal i提供票リスト As List(Of cV4_請求_基本), ByVal o別表リスト As List(Of cV4_請求_基本),
                              ByVal is自社利用者による制限給付値自動計算あり As Boolean, ByVal i保険給付率 As Double, ByVal i月内_最高区分支給限度額 As Integer,
                              ByVal i公費リスト As List(Of c請求_公費情報), ByVal i種類別制限給付リスト As Dictionary(Of String, Integer),
                              ByVal i単位数管理DB_リスト As List(Of cV4_単位数管理DB_データ), ByVal is被保険者番号_H As Boolean,
                              ByVal is特地加算計算あり As Boolean, ByVal is提供票作成時に特地加算行を分離する As Boolean)
        Dim workList As New List(Of cV4_請求_基本)
        Dim syurui As String
        Dim is明細 As Boolean = (i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別)

        For Each teikyo As cV4_請求_基本 In i提供票リスト
            ' Matching is a linear scan with Equals_別表, so the first matching work row wins.
            Dim betsu As cV4_請求_基本 = workList.FirstOrDefault(Function(w) teikyo.Equals_別表(i別表_集計タイプ, w, is提供票作成時に特地加算行を分離する))
            If betsu Is Nothing Then
                ' syurui, the first two characters of the service type, is the key for the
                ' per-type limit dictionary and for the unit-management lookup.
                syurui = Left(teikyo.strサービス種類, 2)
                betsu = Clone完全(teikyo)
                ' In total modes even a one-row group is flagged as a total row, but its code and
                ' units are blanked only when a second row merges into it.
                If Not is明細 Then betsu.Is合計行 = True
                workList.Add(betsu)
            Else
                syurui = Left(betsu.strサービス種類, 2)
                ' In detail mode a later row is dropped entirely when the group's slot-0 count is
                ' zero, and the limit pass below is skipped for it as well.
                If is明細 AndAlso betsu.公費含む回数(0) = 0 Then Continue For
                With betsu
                    If is明細 Then
                        For i As Integer = 0 To .公費含む回数.Length - 1
                            .公費含む回数(i) += teikyo.公費含む回数(i)
                        Next
                    Else
                        .Is明細行 = False
                        .サービス種類名称 = .Convertサービス名称(Get合計サービス種類名称(syurui, .種類23or26_施設区分))
                        .サービスコード = ""
                        .サービス単位数 = 0
                        .割引後単位数 = 0
                        .事業所_割引率 = 0
                        .利用提供票用集計キー = ""
                        ' Only 合計行_事業所サービス種類別 keeps a key, made of the office number and the
                        ' service type joined by a dot; other total modes leave it empty.
                        If i別表_集計タイプ = en.別表_集計タイプ.合計行_事業所サービス種類別 Then .利用提供票用集計キー = .事業所番号 & "." & .strサービス種類
                        For j As Integer = 0 To .公費含む回数.Length - 1
                            .公費含む回数(j) = 0
                        Next
                    End If
                    For k As Integer = 0 To .公費含むサービス単位数_金額.Length - 1
                        .公費含むサービス単位数_金額(k) += teikyo.公費含むサービス単位数_金額(k)
                        ' The within-limit units are set to the raw sum here and are capped again
                        ' in the limit pass below.
                        .公費含む種類支給限度基準内単位数(k) = .公費含むサービス単位数_金額(k)
                    Next
                    For l As Integer = 0 To .公費含む区分支給限度対象外_単位数.Length - 1
                        .公費含む区分支給限度対象外_単位数(l) += teikyo.公費含む区分支給限度対象外_単位数(l)
                    Next
                    .利用者全額負担分単位数 += teikyo.利用者全額負担分単位数
                End With
            End If
            With betsu
                Dim i種類別制限 As Integer = Integer.MinValue
                ' A missing type leaves Integer.MinValue, which is the value passed to
                ' mAdo.isNullInt below.
                If Not i種類別制限給付リスト.TryGetValue(syurui, i種類別制限) Then i種類別制限 = Integer.MinValue
                For m As Integer = 0 To .公費含むサービス単位数_金額.Length - 1
                    ' The limit is checked against the accumulated sum on every merge. Example:
                    ' with a limit of 1000 and a slot total of 1200, within-limit is 1000 and, for
                    ' slot 0, the excess is 200.
                    If Not mAdo.isNullInt(i種類別制限) AndAlso .公費含むサービス単位数_金額(m) > i種類別制限 Then
                        If m = 0 Then .種類支給限度基準を超える単位数 = .公費含むサービス単位数_金額(0) - i種類別制限
                        .公費含む種類支給限度基準内単位数(m) = i種類別制限
                    Else
                        .公費含む種類支給限度基準内単位数(m) = .公費含むサービス単位数_金額(m)
                    End If
                    ' For rows beyond the 30-day schedule, slot 0's within-limit units move to the
                    ' full self-pay, and every slot's units are zeroed.
                    If .Is30日超スケジュール Then
                        If m = 0 Then .利用者全額負担分単位数 += .公費含む種類支給限度基準内単位数(m)
                        .公費含むサービス単位数_金額(m) = 0
                        .公費含む種類支給限度基準内単位数(m) = 0
                    ElseIf .Is保険外サービス Then
                        ' For services outside insurance, the full self-pay is the unit price
                        ' times the slot-0 count, but only in detail mode.
                        If m = 0 AndAlso is明細 Then .利用者全額負担分単位数 = .保険外_単価 * .公費含む回数(m)
                    End If
                    ' Surcharge rows, types 31 and 34, and type 13 with code 7000 move their
                    ' within-limit units to the outside-area-limit slot, so they never count
                    ' against the area limit.
                    If .Is特地加算行 OrElse 31 = .intサービス種類 OrElse 34 = .intサービス種類 OrElse (13 = .intサービス種類 AndAlso "7000" = .サービスコード) Then
                        .公費含む区分支給限度対象外_単位数(m) = .公費含む種類支給限度基準内単位数(m)
                        .公費含む種類支給限度基準内単位数(m) = 0
                    End If
                Next
            End With
        Next

        ' Detail mode ends here, with no unit-management, area-limit, surcharge or pricing step.
        If is明細 Then
            o別表リスト.AddRange(workList)
            Return
        End If

        ' Both calls run before the loop below, which reads 制限給付値 from the same i単位数管理DB_リスト
        ' entries.
        cV4_単位数管理DB_データ.Calc当月単位数(workList, i単位数管理DB_リスト)
        If is自社利用者による制限給付値自動計算あり Then
            cV4_単位数管理DB_データ.Calcサービス種類別_制限給付値(workList, i月内_最高区分支給限度額, i単位数管理DB_リスト)
        End If
        ' Visits of types 13/63 with these codes are left out of the surcharge base.
        Dim i除外単位数 As Integer = 0
        For Each houmon As cV4_請求_基本 In i提供票リスト
            ' The exclusion sum covers all input rows of any office, and the same total is
            ' subtracted from every base row's surcharge base.
            If (13 = houmon.intサービス種類 OrElse 63 = houmon.intサービス種類) AndAlso {"7000", "3100", "3200", "4000"}.Contains(houmon.サービスコード) Then
                i除外単位数 += houmon.サービス単位数
            End If
        Next
        For Each work As cV4_請求_基本 In workList
            With work
                syurui = Left(.strサービス種類, 2)
                Dim i特地超過単位数 As Integer = 0
                If Not is提供票作成時に特地加算行を分離する Then
                    ' When surcharge rows merge into totals, the excess of the input surcharge row
                    ' with the same two-character type and office is added to the base row's area
                    ' excess.
                    Dim tokuchi As cV4_請求_基本 = i提供票リスト.FirstOrDefault(Function(t) syurui = Left(t.strサービス種類, 2) AndAlso work.FK_事業所 = t.FK_事業所 AndAlso t.Is特地加算行)
                    If tokuchi IsNot Nothing Then i特地超過単位数 = tokuchi.区分支給限度基準を超える単位数
                End If
                ' Without an entry for this office and type, the area-limit and surcharge steps
                ' are skipped, but the row is still priced.
                Dim tanniKanri As cV4_単位数管理DB_データ = cV4_単位数管理DB_データ.Find(i単位数管理DB_リスト, .FK_事業所, syurui)
                Dim is区分対象 As Boolean = Not .Is特地加算行 AndAlso 31 <> .intサービス種類 AndAlso 34 <> .intサービス種類
                If tanniKanri IsNot Nothing Then
                    If Not mAdo.isNullInt(tanniKanri.制限給付値) Then
                        For v As Integer = 0 To .公費含む区分支給限度基準内単位数.Length - 1
                            Dim i区分対象単位数 As Integer = 0
                            ' Example: with 1000 within-type units and 100 outside-limit units,
                            ' the area target is 900. Surcharge rows and types 31/34 keep a target
                            ' of 0.
                            If is区分対象 Then i区分対象単位数 = .公費含む種類支給限度基準内単位数(v) - .公費含む区分支給限度対象外_単位数(v)
                            ' Example: with 制限給付値 800 and a target of 900, slot 0's excess is 100
                            ' plus i特地超過単位数, and within-area is 800. A target of 0 or less leaves
                            ' the slot unchanged.
                            If tanniKanri.制限給付値 < i区分対象単位数 Then
                                If v = 0 Then .区分支給限度基準を超える単位数 = i区分対象単位数 - tanniKanri.制限給付値 + i特地超過単位数
                                .公費含む区分支給限度基準内単位数(v) = tanniKanri.制限給付値
                            ElseIf i区分対象単位数 > 0 Then
                                .公費含む区分支給限度基準内単位数(v) = i区分対象単位数
                            End If
                        Next
                    Else
                        For y As Integer = 0 To .公費含む区分支給限度基準内単位数.Length - 1
                            If is区分対象 Then .公費含む区分支給限度基準内単位数(y) = .公費含む種類支給限度基準内単位数(y) - .公費含む区分支給限度対象外_単位数(y)
                            ' After the copy above, the within-type units are zeroed unless the
                            ' row has a per-type excess.
                            If .種類支給限度基準を超える単位数 = 0 Then .公費含む種類支給限度基準内単位数(y) = 0
                            ' Example: with a monthly maximum of 16765 and 17000 units, slot 0's
                            ' excess is 235 and the slot is capped at 16765.
                            If .公費含む区分支給限度基準内単位数(y) > i月内_最高区分支給限度額 Then
                                If y = 0 Then .区分支給限度基準を超える単位数 = .公費含む区分支給限度基準内単位数(0) - i月内_最高区分支給限度額
                                .公費含む区分支給限度基準内単位数(y) = i月内_最高区分支給限度額
                            End If
                        Next
                    End If
                    If is特地加算計算あり AndAlso Not .Is特地加算行 Then
                        ' The surcharge is 15% of the base row's units less the exclusions, no more
                        ' than its within-limit units, rounded half up.
                        Dim sanshoList As List(Of cV4_請求_基本) = If(is提供票作成時に特地加算行を分離する, workList, i提供票リスト)
                        ' The match needs the exact service type (not the two-character prefix)
                        ' and the same office, and it skips welfare-equipment surcharge rows.
                        Dim sansho As cV4_請求_基本 = sanshoList.FirstOrDefault(Function(s) s.Is特地加算行 AndAlso Not s.Is福祉用具 AndAlso s.intサービス種類 = work.intサービス種類 AndAlso s.FK_事業所 = work.FK_事業所)
                        If sansho IsNot Nothing Then
                            Dim i特地対象単位数 As Integer = .公費含むサービス単位数_金額(0) - i除外単位数
                            For cd As Integer = 0 To 8
                                ' Nine slots, 0 through 8, are filled. Example: with base 10000,
                                ' exclusions 500 and within-area 9000, min(9500, 9000) × 0.15 +
                                ' 0.5 = 1350.5, so 1350.
                                sansho.公費含む区分支給限度対象外_単位数(cd) = CInt(Fix(Math.Min(i特地対象単位数, .公費含む区分支給限度基準内単位数(cd)) * 0.15 + 0.5))
                                sansho.公費含むサービス単位数_金額(cd) = sansho.公費含む区分支給限度対象外_単位数(cd)
                            Next
                            ' The surcharge excess is the full surcharge minus the capped one.
                            ' Example: 9500 × 0.15 + 0.5 gives 1425, and 1425 − 1350 = 75.
                            If .区分支給限度基準を超える単位数 > 0 Then sansho.区分支給限度基準を超える単位数 = CInt(Fix(i特地対象単位数 * 0.15 + 0.5)) - sansho.公費含む区分支給限度対象外_単位数(0)
                        End If
                    End If
                End If
                .保険給付率 = i保険給付率
                ' The narrowed fund list sets the rates; the full list is passed so that claims
                ' can be moved to its slots and its self-pay used up.
                calc別表_金額計算(work, Adj公費リスト(syurui, i公費リスト), i公費リスト, is被保険者番号_H)
            End With
        Next
        ' Surcharge rows are written after all other rows.
        o別表リスト.AddRange(workList.Where(Function(r) Not r.Is特地加算行))
        o別表リスト.AddRange(workList.Where(Function(r) r.Is特地加算行))
    End Sub

    ''' <summary>Prices a total row: insurer, public funds (in the order of i公費リスト) and the user's share (c請求_基本.calc別表_金額計算).</summary>
    Private Shared Sub calc別表_金額計算(ByVal i別表データ As cV4_請求_基本, ByVal iサービス種類を含む公費リスト As List(Of c請求_公費情報), ByVal i公費リスト As List(Of c請求_公費情報), ByVal is被保険者番号_H As Boolean)
        With i別表データ
            If .公費計算用_データ Is Nothing Then .公費計算用_データ = New c請求_基本.c公費計算用_データ
            Dim k As c請求_基本.c公費計算用_データ = .公費計算用_データ
            ' Only slot 0, the insurer's total, is used for the overall cost.
            Dim i保険対象単位数 As Integer = .公費含む区分支給限度基準内単位数(0) + .公費含む区分支給限度対象外_単位数(0)
            ' Example: 1000 units at 単位数単価 1090 give a total of 10900; at a rate of 90, the
            ' insurer pays 9810.
            .費用総額 = CInt(Fix(CDbl(i保険対象単位数) * .単位数単価 / 100))
            .保険給付額 = CInt(Fix(.費用総額 * .保険給付率 / 100))
            .公費請求額(0) = 0
            Array.Clear(.公費含む公費別請求額, 0, .公費含む公費別請求額.Length)
            ' With no fund, the first fund's rate defaults to 100 and its insurer rate to the
            ' row's rate.
            k.第一公費給付率 = 100
            k.第一公費用保険給付率 = CInt(Fix(.保険給付率))
            If 1 <= iサービス種類を含む公費リスト.Count Then
                k.第一公費給付率 = iサービス種類を含む公費リスト(0).公費の給付率
                ' For a 制度 beginning with "12" when the insurer rate is 0, the fund carries the
                ' whole rate.
                If Mid(iサービス種類を含む公費リスト(0).制度, 1, 2) = "12" And .保険給付率 = 0 Then
                    k.第一公費用保険給付率 = 0
                    k.第一公費割合 = 100
                Else
                    ' Unless the fund applies the insurer rate, its insurer rate is forced to 90.
                    ' Example: a fund rate of 100 gives a share of 10.
                    If k.第一公費用保険給付率 <> 90 AndAlso Not iサービス種類を含む公費リスト(0).Is保険給付率適用 Then k.第一公費用保険給付率 = 90
                    k.第一公費割合 = iサービス種類を含む公費リスト(0).公費の給付率 - k.第一公費用保険給付率
                End If
                .公費本人負担額(0) = iサービス種類を含む公費リスト(0).計算用_本人負担額
            End If
            k.第二公費給付率 = 100
            k.第二公費用保険給付率 = CInt(Fix(.保険給付率))
            If 2 <= iサービス種類を含む公費リスト.Count Then
                k.第二公費給付率 = iサービス種類を含む公費リスト(1).公費の給付率
                If k.第二公費用保険給付率 <> 90 AndAlso Not iサービス種類を含む公費リスト(1).Is保険給付率適用 Then k.第二公費用保険給付率 = 90
                k.第一と第二混合公費割合 = iサービス種類を含む公費リスト(1).公費の給付率 - iサービス種類を含む公費リスト(0).公費の給付率
                k.第二公費割合 = iサービス種類を含む公費リスト(1).公費の給付率
                .公費本人負担額(1) = iサービス種類を含む公費リスト(1).計算用_本人負担額
            End If
            k.第三公費給付率 = 100
            k.第三公費用保険給付率 = CInt(Fix(.保険給付率))
            If 3 <= iサービス種類を含む公費リスト.Count Then
                k.第三公費給付率 = iサービス種類を含む公費リスト(2).公費の給付率
                If k.第三公費用保険給付率 <> 90 AndAlso Not iサービス種類を含む公費リスト(2).Is保険給付率適用 Then k.第三公費用保険給付率 = 90
                k.第三公費割合 = iサービス種類を含む公費リスト(2).公費の給付率 - iサービス種類を含む公費リスト(1).公費の給付率
                .公費本人負担額(2) = iサービス種類を含む公費リスト(2).計算用_本人負担額
            End If
            k.保険対象全体の単位数 = i保険対象単位数
            ' Slot 1 holds first-fund-only units, slots 4 and 7 units of both funds, and slot 2
            ' second-fund-only units; the rest is outside the funds.
            k.第一公費のみの対象単位数 = .公費含む区分支給限度基準内単位数(1) + .公費含む区分支給限度対象外_単位数(1)
            k.第一と第二公費の対象単位数 = .公費含む区分支給限度基準内単位数(4) + .公費含む区分支給限度基準内単位数(7) + .公費含む区分支給限度対象外_単位数(4) + .公費含む区分支給限度対象外_単位数(7)
            k.第二公費のみの対象単位数 = .公費含む区分支給限度基準内単位数(2) + .公費含む区分支給限度対象外_単位数(2)
            k.公費対象外単位数 = k.保険対象全体の単位数 - (k.第一公費のみの対象単位数 + k.第一と第二公費の対象単位数 + k.第二公費のみの対象単位数)
            k.保険分請求額 = .保険給付額
            Dim i金額 As Integer = CInt(Fix((k.第一公費のみの対象単位数 + k.第一と第二公費の対象単位数) * .単位数単価 / 100))
            ' Example: 1000 units at 単位数単価 1000 give 10000, and (100 − 90)% of that is 1000.
            k.第一公費請求額 = CInt(Fix(i金額 * (k.第一公費給付率 - k.第一公費用保険給付率) / 100))
            ' A 100% fund covering every insured unit takes the remainder, so truncation leaves nothing unpaid.
            If k.第一公費給付率 = 100 AndAlso k.第二公費のみの対象単位数 = 0 AndAlso k.公費対象外単位数 = 0 Then
                k.第一公費請求額 = CInt(Fix(k.保険対象全体の単位数 * .単位数単価 / 100)) - k.保険分請求額
            End If
            i金額 = CInt(Fix(k.第一と第二公費の対象単位数 * .単位数単価 / 100))
            k.第一と第二公費請求額_併用分 = CInt(Fix(i金額 * (k.第二公費給付率 - k.第一公費給付率) / 100))
            i金額 = CInt(Fix(k.第二公費のみの対象単位数 * .単位数単価 / 100))
            k.第二公費請求額_保険併用分 = CInt(Fix(i金額 * (k.第二公費給付率 - k.第二公費用保険給付率) / 100))
            k.第二公費請求額 = k.第一と第二公費請求額_併用分 + k.第二公費請求額_保険併用分
            ' This is the same remainder rule as for the first fund, applied when the second fund
            ' at 100% covers everything not under the first fund alone.
            If k.第二公費給付率 = 100 AndAlso k.第一公費のみの対象単位数 = 0 AndAlso k.公費対象外単位数 = 0 Then
                k.第二公費請求額 = CInt(Fix(k.保険対象全体の単位数 * .単位数単価 / 100)) - k.保険分請求額 - k.第一公費請求額
            End If
            .公費請求額(0) = k.第一公費請求額
            .公費請求額(1) = k.第二公費請求額
            .公費請求額(2) = 0
            ' Claims and self-pay move to the position of the same 制度 in the full list.
            For j As Integer = iサービス種類を含む公費リスト.Count - 1 To 0 Step -1
                For i As Integer = i公費リスト.Count - 1 To 0 Step -1
                    ' A claim moves only to a later slot. Example: if the narrowed list holds only
                    ' the full list's second 制度, its claim and self-pay move from slot 0 to slot
                    ' 1.
                    If iサービス種類を含む公費リスト(j).制度 = i公費リスト(i).制度 AndAlso j < i Then
                        .公費請求額(i) = .公費請求額(j) : .公費請求額(j) = 0
                        .公費本人負担額(i) = .公費本人負担額(j) : .公費本人負担額(j) = 0
                    End If
                Next
            Next
            ' Each fund's self-pay is capped at its claim and used up from i公費リスト row by row.
            For i As Integer = 0 To 2
                ' Example: with a self-pay of 3000 and a claim of 2000, the self-pay becomes 2000,
                ' the claim 0, and the list keeps 1000 for later rows.
                .公費本人負担額(i) = Math.Min(.公費本人負担額(i), .公費請求額(i))
                .公費請求額(i) -= .公費本人負担額(i)
                If i < i公費リスト.Count Then i公費リスト(i).計算用_本人負担額 = Math.Max(0, i公費リスト(i).計算用_本人負担額 - .公費本人負担額(i))
            Next
            .利用者負担額_保険対象分 = .費用総額 - .保険給付額
            ' At a zero insurer rate, the user's insured share is 0, except for H numbers, where
            ' it is the sum of the funds' self-pay.
            If 0 = .保険給付率 Then
                .利用者負担額_保険対象分 = 0
                If is被保険者番号_H Then .利用者負担額_保険対象分 = .公費本人負担額(0) + .公費本人負担額(1) + .公費本人負担額(2)
            End If
            Dim i全額自費単位数 As Integer = .種類支給限度基準を超える単位数 + .区分支給限度基準を超える単位数 + .利用者全額負担分単位数
            ' Services outside insurance count their units as amounts (factor 1); other rows
            ' convert units at 単位数単価 / 100.
            .利用者負担額_全額自費分 = CInt(Fix(i全額自費単位数 * If(.Is保険外サービス, 1, .単位数単価 / 100)))
            ' For non-H numbers at a zero insurer rate, the whole total cost is also charged as
            ' self-pay.
            If Not is被保険者番号_H AndAlso 0 = .保険給付率 Then .利用者負担額_全額自費分 += .費用総額
        End With
    End Sub
    ''' <summary>The key the same-month checks group rows by: the service type.</summary>
    Public ReadOnly Property Key As Integer
        Get
            Return intサービス種類
        End Get
    End Property

    ''' <summary>The first day the row was served (actual); "異なる" is not set by any code of the project.</summary>
    Public ReadOnly Property 真の開始日付 As String
        Get
            Return CStr(実績_サービスした最初の日付)
        End Get
    End Property
End Class
