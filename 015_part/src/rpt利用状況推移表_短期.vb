' Fills the detail section of a GrapeCity ActiveReports section report with a month-by-month usage
' trend and a summary column. One handler runs on each Detail.Format event. It reads data fields
' that carry a month suffix from 1 to 月数 and writes formatted text into Detail controls with the
' same suffix. It then fills the average, per-day, occupancy and composition cells from the fields
' ending in _合計. The class members 月数, 定員, 期間開始 and 期間終了 are read at format time, so they must
' hold their values before the report runs.
Partial Public Class rpt利用状況推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Control names are built at run time by joining a prefix with the month index, so every name
    ''' here must match a control in the Detail section. Each value is written as preformatted text,
    ''' so the designer does not apply any number format.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' DayCnt changes meaning partway through. Inside the loop it holds the length of one
        ' calendar month. From the period calculation onward it holds the inclusive day count of
        ' the whole reporting period.
        Dim Cnt_L, DayCnt As Integer

        'テキストボックスへの値設定（普通）
        For Cnt_L = 1 To 月数

            ' Column headers come from the same numbered 請求年月 field that the loop later uses to
            ' find that month's length.
            CType(Me.Detail.Controls("Lbl月" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = NJGetM月(Me.Fields, "請求年月" & Cnt_L.ToString, True)

            ' Weighted average of care level. Each care level 1 to 5 counts as its own number, and
            ' both support levels count as 0.375. The weighted sum is divided by the actual user
            ' count. Example: two 要支援１ users and one 要介護３ user give (2×0.375 + 3) / 3 = 1.25,
            ' shown as "1.25". The guard keeps a month with no users from dividing by zero.
            If NJGetInt(Me.Fields, "利用実人数" & Cnt_L.ToString) > 0 Then
                CType(Me.Detail.Controls("Txt平均要介護度" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                    (((NJGetInt(Me.Fields, "利用実人数_要支援１_" & Cnt_L.ToString) + NJGetInt(Me.Fields, "利用実人数_要支援２_" & Cnt_L.ToString)) * 0.375 + _
                    NJGetInt(Me.Fields, "利用実人数_要介護１_" & Cnt_L.ToString) + _
                    NJGetInt(Me.Fields, "利用実人数_要介護２_" & Cnt_L.ToString) * 2 + _
                    NJGetInt(Me.Fields, "利用実人数_要介護３_" & Cnt_L.ToString) * 3 + _
                    NJGetInt(Me.Fields, "利用実人数_要介護４_" & Cnt_L.ToString) * 4 + _
                    NJGetInt(Me.Fields, "利用実人数_要介護５_" & Cnt_L.ToString) * 5 _
                    ) / _
                    NJGetInt(Me.Fields, "利用実人数" & Cnt_L.ToString)).ToString("0.00")
            Else
                ' With no actual users that month, the cell is blanked instead of showing a zero
                ' that would read like a real average.
                CType(Me.Detail.Controls("Txt平均要介護度" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            End If

            ' Year-on-year ratio of total user-days. The "0.0%" format multiplies by 100, so 110
            ' this year over 100 last year shows "110.0%". A month with no prior-year figure is
            ' left blank.
            If NJGetInt(Me.Fields, "前年利用延べ人数" & Cnt_L.ToString) > 0 Then
                CType(Me.Detail.Controls("Txt対前年比" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                 (NJGetInt(Me.Fields, "利用延べ人数" & Cnt_L.ToString) / _
                 NJGetInt(Me.Fields, "前年利用延べ人数" & Cnt_L.ToString)).ToString("0.0%")
            Else
                CType(Me.Detail.Controls("Txt対前年比" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            End If

            ' Month length is found by adding one month and then going back one day. This gives
            ' the last day only if the stored billing date is the first of its month. For example,
            ' 2024-02-01 becomes 2024-03-01, then 2024-02-29, which gives 29. DayCnt is therefore
            ' always at least 28, so the per-day divisions below need no zero guard.
            DayCnt = DateAdd(DateInterval.Day, -1, _
                DateAdd(DateInterval.Month, 1, NJGetDate(Me.Fields, "請求年月" & Cnt_L.ToString))).Day

            ' VB's / operator works in Double, so the integer user-days are not truncated. For
            ' example, 310 user-days in a 31-day month shows "10.0". The breakdowns below use two
            ' decimals because their values are smaller.
            CType(Me.Detail.Controls("Txt1日当りの利用人数" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数" & Cnt_L.ToString) / DayCnt).ToString("0.0")
            ' Per-day usage for each care-need grade, one cell per grade. Each uses the same month
            ' length as the overall figure.
            CType(Me.Detail.Controls("Txt1日当りの利用人数要支援１_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_要支援１_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数要支援２_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_要支援２_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数要介護１_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_要介護１_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数要介護２_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_要介護２_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数要介護３_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_要介護３_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数要介護４_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_要介護４_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数要介護５_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_要介護５_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            ' The 負担 controls take their values from the 第一段階 to 第四段階 fields, so the control names
            ' and field names do not match word for word.
            CType(Me.Detail.Controls("Txt1日当りの利用人数負担１_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_第一段階_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数負担２_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_第二段階_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数負担３_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_第三段階_" & Cnt_L.ToString) / DayCnt).ToString("0.00")
            CType(Me.Detail.Controls("Txt1日当りの利用人数負担４_" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (NJGetInt(Me.Fields, "利用延べ人数_第四段階_" & Cnt_L.ToString) / DayCnt).ToString("0.00")

            ' Occupancy is user-days divided by the total capacity-days in the month. For example,
            ' capacity 20 in a 31-day month with 465 user-days gives 465 / 620, shown as "75.0%".
            ' With no capacity set, the cell is blanked rather than showing an infinite or
            ' undefined ratio.
            If 定員 > 0 Then
                CType(Me.Detail.Controls("Txt稼働率" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                    (NJGetInt(Me.Fields, "利用延べ人数" & Cnt_L.ToString) / (定員 * DayCnt)).ToString("0.0%")
            Else
                CType(Me.Detail.Controls("Txt稼働率" & Cnt_L.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            End If
        Next

        '平均　実人数-----------------------------------------------------------------------------------------
        CType(Me.Detail.Controls("Txt利用実人数平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用実人数_合計") / 月数).ToString("0.0")

        ' Same weighting as the monthly average care level, but applied to the period totals. It
        ' therefore gives a user-weighted figure for the whole period, not an average of the
        ' monthly averages.
        If NJGetInt(Me.Fields, "利用実人数_合計") > 0 Then
            CType(Me.Detail.Controls("Txt平均要介護度平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
                (((NJGetInt(Me.Fields, "利用実人数_要支援１_合計") + NJGetInt(Me.Fields, "利用実人数_要支援２_合計")) * 0.375 + _
                NJGetInt(Me.Fields, "利用実人数_要介護１_合計") + _
                NJGetInt(Me.Fields, "利用実人数_要介護２_合計") * 2 + _
                NJGetInt(Me.Fields, "利用実人数_要介護３_合計") * 3 + _
                NJGetInt(Me.Fields, "利用実人数_要介護４_合計") * 4 + _
                NJGetInt(Me.Fields, "利用実人数_要介護５_合計") * 5 _
                ) / _
                NJGetInt(Me.Fields, "利用実人数_合計")).ToString("0.00")
        Else
            CType(Me.Detail.Controls("Txt平均要介護度平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
        End If

        '平均　延べ人数(短期)----------------------------------------------------------------------------------------

        CType(Me.Detail.Controls("Txt利用延べ人数平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_合計") / 月数).ToString("0.0")
        ' The prior-year monthly average uses the same 月数 divisor as the current-year average.
        ' This keeps the two figures comparable even when some prior-year months are zero.
        CType(Me.Detail.Controls("Txt利用延べ人数前年平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "前年利用延べ人数_合計") / 月数).ToString("0.0")
        If NJGetInt(Me.Fields, "前年利用延べ人数_合計") > 0 Then
            CType(Me.Detail.Controls("Txt対前年比平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = _
             (NJGetInt(Me.Fields, "利用延べ人数_合計") / _
             NJGetInt(Me.Fields, "前年利用延べ人数_合計")).ToString("0.0%")
        Else
            CType(Me.Detail.Controls("Txt対前年比平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
        End If

        ' The whole period is counted inclusively, so the start and end dates both count. For
        ' example, 1 April to 30 September gives a difference of 182 days, plus 1, which is 183.
        ' This overwrites the last month's length, so every per-day and occupancy average after
        ' this point must stay below this line.
        DayCnt = CInt(DateDiff(DateInterval.Day, 期間開始, 期間終了)) + 1
        ' Dividing by the period's day count, not by 月数, keeps this average per day. It is not an
        ' average of the monthly per-day figures, because it weights long and short months by
        ' their actual days.
        CType(Me.Detail.Controls("Txt1日当りの利用人数平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_合計") / DayCnt).ToString("0.0")
        ' Period occupancy is total user-days over capacity times period days. Like the monthly
        ' cells, it is blanked when no capacity is set.
        If 定員 > 0 Then
            CType(Me.Detail.Controls("Txt稼働率平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_合計") / (定員 * DayCnt)).ToString("0.0%")
        Else
            CType(Me.Detail.Controls("Txt稼働率平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
        End If

        ' Per-grade monthly averages divide each period total by 月数, matching the overall 延べ人数
        ' average above. By contrast, the per-day averages at the end divide by the period's day
        ' count.
        CType(Me.Detail.Controls("Txt利用延べ人数要支援１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援１_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要支援２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援２_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護１_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護２_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護３_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護３_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護４_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護４_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護５_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護５_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数負担１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第一段階_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数負担２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第二段階_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数負担３_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第三段階_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数負担４_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第四段階_合計") / 月数).ToString("0.0")

        ' Each grade's share is its total user-days divided by the overall total, formatted as a
        ' percentage. The care-need grades and the 第一段階 to 第四段階 stages are separate breakdowns of
        ' the same denominator. All shares depend on one guard on the overall total.
        If NJGetInt(Me.Fields, "利用延べ人数_合計") > 0 Then
            CType(Me.Detail.Controls("Txt利用延べ人数要支援１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援１_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要支援２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援２_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護１_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護２_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護３_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護３_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護４_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護４_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護５_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護５_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数負担１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第一段階_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数負担２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第二段階_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数負担３_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第三段階_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数負担４_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第四段階_合計") / _
                NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
        Else
            ' When the period has no user-days, every composition cell is blanked together. This
            ' keeps the shares from showing as zero or undefined.
            CType(Me.Detail.Controls("Txt利用延べ人数要支援１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数要支援２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護３_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護４_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護５_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数負担１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数負担２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数負担３_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
            CType(Me.Detail.Controls("Txt利用延べ人数負担４_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ("")
        End If

        ' Uses DayCnt as reset to the full period's day count, so each figure is that grade's
        ' average users per calendar day across the period. For example, 366 user-days over 183
        ' days shows "2.00".
        CType(Me.Detail.Controls("Txt1日当りの利用人数要支援１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援１_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数要支援２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援２_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数要介護１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護１_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数要介護２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護２_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数要介護３_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護３_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数要介護４_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護４_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数要介護５_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護５_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数負担１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第一段階_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数負担２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第二段階_合計") / DayCnt).ToString("0.00")
        CType(Me.Detail.Controls("Txt1日当りの利用人数負担３_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第三段階_合計") / DayCnt).ToString("0.00")
        ' The last cell in the summary column is filled here. Any new control in the summary
        ' column also needs an assignment in this handler.
        CType(Me.Detail.Controls("Txt1日当りの利用人数負担４_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_第四段階_合計") / DayCnt).ToString("0.00")
    End Sub

End Class
