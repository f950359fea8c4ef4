' Fills the detail section of a section report that lays out usage month by month, then adds
' period averages and breakdowns. Detail_Format runs each time the detail section is formatted. It
' loops over months 1 to 月数, reading per-month fields through the 年次報告集計資料共通 helpers and writing
' into controls whose names end in the month number. After the loop it works out period figures
' from the _合計 fields, dividing by 月数 for monthly averages and by the inclusive day count from
' 期間開始 to 期間終了 for daily figures. Any ratio whose denominator is zero or less is shown blank.
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt利用状況推移表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Fills every display control from the current Fields row. The control names are built at run
    ''' time, so the section needs a Label or TextBox of the expected name for each month from 1 to
    ''' 月数 and for each summary cell.
    ''' </summary>
    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        ' P月日数 holds the day count of one month inside the loop. After the loop it is reused for
        ' the length of the whole period.
        Dim P月 As Integer
        Dim P月日数 As Integer

        For P月 = 1 To 月数
            DirectCast(Detail.Controls("Lbl月" & P月.ToString), Label).Text = 年次報告集計資料共通.NJGetM月(Fields, "請求年月" & P月.ToString, True)
            ' The weighted average below divides by 利用実人数n, so it runs only when that count is
            ' positive. Otherwise the cell is blanked.
            If 年次報告集計資料共通.NJGetInt(Fields, "利用実人数" & P月.ToString) > 0 Then
                ' Weights each care-level headcount by its level number, 1 to 5, and divides by
                ' the separate 利用実人数n field rather than by the sum of the five counts. Example: 2
                ' people at level 1 and 3 at level 3, with 5 in total, give (2 + 9) / 5 = 2.2,
                ' shown as "2.20". VB's / operator returns a Double, so integer counts are not
                ' truncated.
                DirectCast(Detail.Controls("Txt平均要介護度" & P月.ToString), TextBox).Value = ((年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護１_" & P月.ToString) +
                                                                                        年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護２_" & P月.ToString) * 2 +
                                                                                        年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護３_" & P月.ToString) * 3 +
                                                                                        年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護４_" & P月.ToString) * 4 +
                                                                                        年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護５_" & P月.ToString) * 5) / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数" & P月.ToString)).ToString("0.00")
            Else
                DirectCast(Detail.Controls("Txt平均要介護度" & P月.ToString), TextBox).Value = ""
            End If

            ' The year-on-year ratio is shown only when last year's person-days for the month are
            ' positive.
            If 年次報告集計資料共通.NJGetInt(Fields, "前年利用延べ人数" & P月.ToString) > 0 Then
                ' This month's person-days divided by last year's. The "0.0%" format multiplies by
                ' 100, so 1100 / 1000 gives "110.0%".
                DirectCast(Detail.Controls("Txt対前年比" & P月.ToString), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数" & P月.ToString) / 年次報告集計資料共通.NJGetInt(Fields, "前年利用延べ人数" & P月.ToString)).ToString("0.0%")
            Else
                DirectCast(Detail.Controls("Txt対前年比" & P月.ToString), TextBox).Value = ""
            End If

            ' Adds one month to the 請求年月n date and steps back one day to get the month's length.
            ' This holds only when that date is the first of its month. For example, the first of
            ' February in a leap year gives the first of March, then 29 February, so 29. A date on
            ' the 15th would give 14 instead.
            P月日数 = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, 年次報告集計資料共通.NJGetDate(Fields, "請求年月" & P月.ToString))).Day

            ' Average users per day for the month, that is, person-days divided by the month's
            ' length. For example, 900 / 30 gives "30.0".
            DirectCast(Detail.Controls("Txt1日当りの利用人数" & P月.ToString), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数" & P月.ToString) / P月日数).ToString("0.0")
            ' Occupancy divides by 定員 times the days, so a capacity of zero or less leaves the
            ' cell blank.
            If 定員 > 0 Then
                ' Person-days as a share of available places times days. With 定員 = 50 and 30 days,
                ' 1350 / 1500 = 0.9, shown as "90.0%".
                DirectCast(Detail.Controls("Txt稼働率" & P月.ToString), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数" & P月.ToString) / (定員 * P月日数)).ToString("0.0%")
            Else
                DirectCast(Detail.Controls("Txt稼働率" & P月.ToString), TextBox).Value = ""
            End If
        Next P月

        ' Yearly totals divided by 月数 give monthly averages. For example, 30 admissions over 12
        ' months give "2.5".
        DirectCast(Detail.Controls("Txt月中入所人数平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "月中入所人数_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt月中退所人数平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "月中退所人数_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計") / 月数).ToString("0.0")
        ' Repeats the weighted care-level average from the loop, using the period totals instead
        ' of one month's counts.
        If 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計") > 0 Then
            DirectCast(Detail.Controls("Txt平均要介護度平均"), TextBox).Value = ((年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護１_合計") +
                                                                                    年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護２_合計") * 2 +
                                                                                    年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護３_合計") * 3 +
                                                                                    年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護４_合計") * 4 +
                                                                                    年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護５_合計") * 5) / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.00")
        Else
            DirectCast(Detail.Controls("Txt平均要介護度平均"), TextBox).Value = ""
        End If
        ' Each care level's average headcount per month over the period.
        DirectCast(Detail.Controls("Txt利用実人数要介護１_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護１_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数要介護２_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護２_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数要介護３_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護３_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数要介護４_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護４_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数要介護５_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護５_合計") / 月数).ToString("0.0")
        ' The same monthly averages for the four 段階 groups.
        DirectCast(Detail.Controls("Txt利用実人数負担１_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第一段階_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数負担２_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第二段階_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数負担３_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第三段階_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用実人数負担４_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第四段階_合計") / 月数).ToString("0.0")

        ' Every share below divides by 利用実人数_合計. When that total is not positive, all nine share
        ' cells are blanked together.
        If 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計") > 0 Then
            ' A level's share of the total headcount. For example, 24 out of 120 gives "20.0%".
            DirectCast(Detail.Controls("Txt利用実人数要介護１_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護１_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用実人数要介護２_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護２_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用実人数要介護３_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護３_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用実人数要介護４_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護４_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用実人数要介護５_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_要介護５_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")

            ' The 段階 shares use the same denominator as the care-level shares above.
            DirectCast(Detail.Controls("Txt利用実人数負担１_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第一段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用実人数負担２_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第二段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用実人数負担３_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第三段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用実人数負担４_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用実人数_第四段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
        Else
            DirectCast(Detail.Controls("Txt利用実人数要介護１_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用実人数要介護２_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用実人数要介護３_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用実人数要介護４_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用実人数要介護５_構成比"), TextBox).Value = ""

            DirectCast(Detail.Controls("Txt利用実人数負担１_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用実人数負担２_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用実人数負担３_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用実人数負担４_構成比"), TextBox).Value = ""
        End If

        ' Average monthly person-days for this period and for the previous year, both divided by
        ' the same 月数.
        DirectCast(Detail.Controls("Txt利用延べ人数平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数前年平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "前年利用延べ人数_合計") / 月数).ToString("0.0")

        ' The period's year-on-year ratio compares the two totals directly rather than averaging
        ' the monthly ratios. This means months with more person-days count for more.
        If 年次報告集計資料共通.NJGetInt(Fields, "前年利用延べ人数_合計") > 0 Then
            DirectCast(Detail.Controls("Txt対前年比平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計") / 年次報告集計資料共通.NJGetInt(Fields, "前年利用延べ人数_合計")).ToString("0.0%")
        Else
            DirectCast(Detail.Controls("Txt対前年比平均"), TextBox).Value = ""
        End If

        ' DateDiff counts the day boundaries between the two dates, so 1 is added to include both
        ' ends. A 365-day year gives 364 + 1 = 365.
        P月日数 = CInt(DateDiff(DateInterval.Day, 期間開始, 期間終了)) + 1

        ' Daily average over the whole period. This matches the monthly cells only if the period
        ' spans exactly the months in the loop.
        DirectCast(Detail.Controls("Txt1日当りの利用人数平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計") / P月日数).ToString("0.0")
        ' Occupancy for the period uses the same formula as for each month, with the period's
        ' length in days in place of the month's.
        If 定員 > 0 Then
            DirectCast(Detail.Controls("Txt稼働率平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計") / (定員 * P月日数)).ToString("0.0%")
        Else
            DirectCast(Detail.Controls("Txt稼働率平均"), TextBox).Value = ""
        End If
        ' Hospital and overnight-stay days, averaged per month over 月数.
        DirectCast(Detail.Controls("Txt外泊日数平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "入院外泊日数_合計") / 月数).ToString("0.0")

        ' Person-day averages per month for each care level and 段階 group. These mirror the
        ' headcount averages above.
        DirectCast(Detail.Controls("Txt利用延べ人数要介護１_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護１_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護２_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護２_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護３_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護３_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護４_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護４_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護５_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護５_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数負担１_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第一段階_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数負担２_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第二段階_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数負担３_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第三段階_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数負担４_平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第四段階_合計") / 月数).ToString("0.0")

        ' The person-day shares are blanked as a group when 利用延べ人数_合計 is not positive, which
        ' avoids dividing by zero.
        If 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計") > 0 Then
            ' A level's share of total person-days, for example 3000 / 12000 = "25.0%". It can
            ' differ from the headcount share when people at different levels stay for different
            ' numbers of days.
            DirectCast(Detail.Controls("Txt利用延べ人数要介護１_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護１_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護２_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護２_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護３_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護３_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護４_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護４_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護５_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_要介護５_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")

            ' Each 段階 group's share of total person-days, using the same denominator as the
            ' care-level shares.
            DirectCast(Detail.Controls("Txt利用延べ人数負担１_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第一段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数負担２_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第二段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数負担３_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第三段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数負担４_構成比"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_第四段階_合計") / 年次報告集計資料共通.NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
        Else
            DirectCast(Detail.Controls("Txt利用延べ人数要介護１_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護２_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護３_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護４_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護５_構成比"), TextBox).Value = ""

            DirectCast(Detail.Controls("Txt利用延べ人数負担１_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数負担２_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数負担３_構成比"), TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数負担４_構成比"), TextBox).Value = ""
        End If
    End Sub

End Class
