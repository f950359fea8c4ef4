' Fills the unbound cells of the report's detail band each time the band is formatted, reading
' figures from the report's Fields collection through NJGetInt, NJGetDate and NJGetM月. A loop over
' 月数 columns writes, for column i, the month label, average care level, year-over-year ratio,
' users per day in total and per care level, and operating rate, all taken from fields whose names
' end in i. After the loop the same kinds of figures are derived for the whole period from the
' fields ending in _合計. 月数, 定員, 期間開始 and 期間終了 are class members and must already hold the report's
' values when the band formats.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class rpt利用状況推移表_特定短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Each control is fetched by name and cast with DirectCast, so the layout must hold a Label or
    ''' TextBox of exactly that name and type; a wrong type throws InvalidCastException, and a
    ''' lookup that yields Nothing makes the assignment throw NullReferenceException.
    ''' </summary>
    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format

        Dim i As Integer
        ' Columns are numbered from 1, so field and control suffixes run from 1 to 月数; when 月数 is
        ' zero or less the loop body is skipped and only the period figures below are written.
        For i = 1 To 月数
            DirectCast(Detail.Controls("Lbl月" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = NJGetM月(Me.Fields, "請求年月" & i.ToString, True)

            ' The guard on 利用実人数i keeps the weighted average below from dividing by zero; a month
            ' with no users leaves the cell blank.
            If NJGetInt(Me.Fields, "利用実人数" & i.ToString) > 0 Then
                ' Weighted average with both 要支援 levels counted at 0.375 and 要介護 levels at 1 to 5,
                ' divided by the separate 利用実人数i field: 2 at 要支援１, 4 at 要介護１ and 2 at 要介護３ over 8
                ' users gives (0.75 + 4 + 6) / 8 = 1.34375, shown as "1.34".
                DirectCast(Detail.Controls("Txt平均要介護度" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (((NJGetInt(Me.Fields, "利用実人数_要支援１_" & i.ToString) + _
                                                                                    NJGetInt(Me.Fields, "利用実人数_要支援２_" & i.ToString)) * 0.375 + _
                                                                                    NJGetInt(Me.Fields, "利用実人数_要介護１_" & i.ToString) + _
                                                                                    NJGetInt(Me.Fields, "利用実人数_要介護２_" & i.ToString) * 2 + _
                                                                                    NJGetInt(Me.Fields, "利用実人数_要介護３_" & i.ToString) * 3 + _
                                                                                    NJGetInt(Me.Fields, "利用実人数_要介護４_" & i.ToString) * 4 + _
                                                                                    NJGetInt(Me.Fields, "利用実人数_要介護５_" & i.ToString) * 5) / NJGetInt(Me.Fields, "利用実人数" & i.ToString)).ToString("0.00")
            Else
                ' A blank is written instead of skipping the cell, so no value from an earlier
                ' formatting of the band stays visible.
                DirectCast(Detail.Controls("Txt平均要介護度" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            End If

            ' Year-over-year ratio is this year's user-days over last year's for the same column:
            ' 110 over 100 gives 1.1, shown as "110.0%"; a zero previous-year count leaves the
            ' cell blank.
            If NJGetInt(Me.Fields, "前年利用延べ人数" & i.ToString) > 0 Then
                DirectCast(Detail.Controls("Txt対前年比" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数" & i.ToString) / NJGetInt(Me.Fields, "前年利用延べ人数" & i.ToString)).ToString("0.0%")
            Else
                DirectCast(Detail.Controls("Txt対前年比" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            End If

            ' Days in the billing month are found by adding one month and stepping back one day,
            ' then taking the day number; when the date is the first of its month this is the
            ' month length, such as 29 for a leap-year February.
            Dim 月日数 As Integer = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, NJGetDate(Me.Fields, "請求年月" & i.ToString))).Day
            ' Integer operands divided with / give a Double, so 620 user-days over 31 days is 20.0
            ' rather than a truncated integer; the total uses one decimal while the per-level rows
            ' below use two.
            DirectCast(Detail.Controls("Txt1日当りの利用人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数" & i.ToString) / 月日数).ToString("0.0")
            DirectCast(Detail.Controls("Txt1日当りの利用人数要支援１_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援１_" & i.ToString) / 月日数).ToString("0.00")
            DirectCast(Detail.Controls("Txt1日当りの利用人数要支援２_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援２_" & i.ToString) / 月日数).ToString("0.00")
            DirectCast(Detail.Controls("Txt1日当りの利用人数要介護１_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護１_" & i.ToString) / 月日数).ToString("0.00")
            DirectCast(Detail.Controls("Txt1日当りの利用人数要介護２_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護２_" & i.ToString) / 月日数).ToString("0.00")
            DirectCast(Detail.Controls("Txt1日当りの利用人数要介護３_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護３_" & i.ToString) / 月日数).ToString("0.00")
            DirectCast(Detail.Controls("Txt1日当りの利用人数要介護４_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護４_" & i.ToString) / 月日数).ToString("0.00")
            DirectCast(Detail.Controls("Txt1日当りの利用人数要介護５_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護５_" & i.ToString) / 月日数).ToString("0.00")

            ' Operating rate is user-days over capacity times days: 定員 10 in a 30-day month with
            ' 240 user-days gives 240 / 300, shown as "80.0%"; a capacity of zero or less leaves
            ' the cell blank.
            If 定員 > 0 Then
                DirectCast(Detail.Controls("Txt稼働率" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数" & i.ToString) / (定員 * 月日数)).ToString("0.0%")
            Else
                DirectCast(Detail.Controls("Txt稼働率" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            End If

        Next

        ' Monthly average of the period total: 25 users over 12 months gives 2.0833, shown as
        ' "2.1".
        DirectCast(Detail.Controls("Txt利用実人数平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用実人数_合計") / 月数).ToString("0.0")


        ' The period care level uses the summed counts rather than the mean of the monthly
        ' results, so months with more users weigh more, with the same weights as the monthly
        ' figure.
        If NJGetInt(Me.Fields, "利用実人数_合計") > 0 Then
            DirectCast(Detail.Controls("Txt平均要介護度平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (((NJGetInt(Me.Fields, "利用実人数_要支援１_合計") + _
                                                                                NJGetInt(Me.Fields, "利用実人数_要支援２_合計")) * 0.375 + _
                                                                                NJGetInt(Me.Fields, "利用実人数_要介護１_合計") + _
                                                                                NJGetInt(Me.Fields, "利用実人数_要介護２_合計") * 2 + _
                                                                                NJGetInt(Me.Fields, "利用実人数_要介護３_合計") * 3 + _
                                                                                NJGetInt(Me.Fields, "利用実人数_要介護４_合計") * 4 + _
                                                                                NJGetInt(Me.Fields, "利用実人数_要介護５_合計") * 5) / NJGetInt(Me.Fields, "利用実人数_合計")).ToString("0.00")
        Else
            DirectCast(Detail.Controls("Txt平均要介護度平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
        End If

        ' Current and previous year user-days are averaged over the same 月数, so both lines share
        ' one divisor.
        DirectCast(Detail.Controls("Txt利用延べ人数平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数前年平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "前年利用延べ人数_合計") / 月数).ToString("0.0")
        ' The period ratio divides the totals directly, so it can differ from the average of the
        ' monthly ratios.
        If NJGetInt(Me.Fields, "前年利用延べ人数_合計") > 0 Then
            DirectCast(Detail.Controls("Txt対前年比平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_合計") / NJGetInt(Me.Fields, "前年利用延べ人数_合計")).ToString("0.0%")
        Else
            DirectCast(Detail.Controls("Txt対前年比平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
        End If


        ' DateDiff counts day boundaries, so one is added to include both ends: a period from the
        ' 1st to the 30th of a month gives 29 + 1 = 30 days.
        Dim 日数 As Integer = CInt(DateDiff(DateInterval.Day, 期間開始, 期間終了)) + 1
        ' Period users per day divide by the calendar length of the whole period instead of adding
        ' the monthly day counts.
        DirectCast(Detail.Controls("Txt1日当りの利用人数平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_合計") / 日数).ToString("0.0")
        If 定員 > 0 Then
            ' With 定員 10 over 91 days and 728 user-days, 728 / 910 gives "80.0%".
            DirectCast(Detail.Controls("Txt稼働率平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_合計") / (定員 * 日数)).ToString("0.0%")
        Else
            DirectCast(Detail.Controls("Txt稼働率平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
        End If


        ' Per-level monthly averages of user-days, each shown with one decimal over the same 月数.
        DirectCast(Detail.Controls("Txt利用延べ人数要支援１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援１_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要支援２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援２_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護１_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護２_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護３_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護３_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護４_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護４_合計") / 月数).ToString("0.0")
        DirectCast(Detail.Controls("Txt利用延べ人数要介護５_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護５_合計") / 月数).ToString("0.0")

        ' Shares of the period total are computed only when the total is positive; each is one
        ' level's user-days over the total, such as 150 of 600 shown as "25.0%".
        If NJGetInt(Me.Fields, "利用延べ人数_合計") > 0 Then
            DirectCast(Detail.Controls("Txt利用延べ人数要支援１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援１_合計") / NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要支援２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援２_合計") / NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護１_合計") / NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護２_合計") / NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護３_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護３_合計") / NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護４_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護４_合計") / NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
            DirectCast(Detail.Controls("Txt利用延べ人数要介護５_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護５_合計") / NJGetInt(Me.Fields, "利用延べ人数_合計")).ToString("0.0%")
        Else
            ' With no user-days in the period every share cell is blanked, so none shows a ratio
            ' with a zero divisor.
            DirectCast(Detail.Controls("Txt利用延べ人数要支援１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要支援２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護１_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護２_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護３_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護４_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            DirectCast(Detail.Controls("Txt利用延べ人数要介護５_構成比"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
        End If

        ' Per-level users per day over the whole period use the same inclusive 日数 as the total
        ' above, shown with two decimals to match the monthly per-level rows.
        DirectCast(Detail.Controls("Txt1日当りの利用人数要支援１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援１_合計") / 日数).ToString("0.00")
        DirectCast(Detail.Controls("Txt1日当りの利用人数要支援２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要支援２_合計") / 日数).ToString("0.00")
        DirectCast(Detail.Controls("Txt1日当りの利用人数要介護１_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護１_合計") / 日数).ToString("0.00")
        DirectCast(Detail.Controls("Txt1日当りの利用人数要介護２_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護２_合計") / 日数).ToString("0.00")
        DirectCast(Detail.Controls("Txt1日当りの利用人数要介護３_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護３_合計") / 日数).ToString("0.00")
        DirectCast(Detail.Controls("Txt1日当りの利用人数要介護４_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護４_合計") / 日数).ToString("0.00")
        DirectCast(Detail.Controls("Txt1日当りの利用人数要介護５_平均"), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (NJGetInt(Me.Fields, "利用延べ人数_要介護５_合計") / 日数).ToString("0.00")

    End Sub

End Class
