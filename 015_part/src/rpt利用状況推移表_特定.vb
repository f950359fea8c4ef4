' Fills the detail section of a section report each time it formats, turning the current record's
' raw counts into display text. A loop writes one column per month, from 1 to 月数, reading fields
' whose names end in the month number and writing to controls that carry the same suffix. After
' the loop, the summary controls are filled from fields ending in _合計. Each ratio is guarded so
' that a zero denominator leaves the cell blank, while averages divide by 月数 or by day counts
' worked out from dates. 月数, 定員, 期間開始 and 期間終了 are only read here.
Imports GrapeCity.ActiveReports

Partial Public Class rpt利用状況推移表_特定
    Inherits SectionReport

#Region "Controls"
#End Region

    ''' <summary>
    ''' Runs once per detail record. Every output goes to a control looked up by a built name, so
    ''' the layout must hold each name with suffixes 1 to 月数, or the lookup or the cast fails at
    ''' runtime.
    ''' </summary>
    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Dim iLoop As Integer
        Dim tCnt As Integer
        ' iLoop selects both the field suffix and the control suffix, so month n of the record
        ' lands in column n.
        For iLoop = 1 To 月数

            CType(Me.Detail.Controls("Lbl月" & iLoop.ToString), SectionReportModel.Label).Text = NJGetM月(Fields, "請求年月" & iLoop.ToString, True)

            ' Weighted care score: 要支援１ and 要支援２ count 0.375 each, and 要介護１ to ５ count 1 to 5. The
            ' weighted sum is divided by that month's 利用実人数. Example: 2 and 2 at support, 4 at
            ' level 1, 2 at level 3 and 利用実人数 10 give (4×0.375 + 4 + 6)/10 = 1.15, shown as
            ' "1.15". The guard blanks months with no users.
            If NJGetInt(Fields, "利用実人数" & iLoop.ToString) > 0 Then
                CType(Me.Detail.Controls("Txt平均要介護度" & iLoop.ToString), SectionReportModel.TextBox).Value = _
                 (((NJGetInt(Fields, "利用実人数_要支援１_" & iLoop.ToString) + NJGetInt(Fields, "利用実人数_要支援２_" & iLoop.ToString)) * 0.375 + _
                NJGetInt(Fields, "利用実人数_要介護１_" & iLoop.ToString) + NJGetInt(Fields, "利用実人数_要介護２_" & iLoop.ToString) * 2 + _
                NJGetInt(Fields, "利用実人数_要介護３_" & iLoop.ToString) * 3 + _
                NJGetInt(Fields, "利用実人数_要介護４_" & iLoop.ToString) * 4 + _
                NJGetInt(Fields, "利用実人数_要介護５_" & iLoop.ToString) * 5) / NJGetInt(Fields, "利用実人数" & iLoop.ToString)) _
                .ToString("0.00")
            Else
                CType(Me.Detail.Controls("Txt平均要介護度" & iLoop.ToString), SectionReportModel.TextBox).Value = ""
            End If

            ' This month's 利用延べ人数 over the prior year's. "0.0%" multiplies by 100, so 660 over 600
            ' shows "110.0%". The cell is blank when the prior-year count is zero.
            If NJGetInt(Fields, "前年利用延べ人数" & iLoop.ToString) > 0 Then
                CType(Me.Detail.Controls("Txt対前年比" & iLoop.ToString), SectionReportModel.TextBox).Value = _
               (NJGetInt(Fields, "利用延べ人数" & iLoop.ToString) / NJGetInt(Fields, "前年利用延べ人数" & iLoop.ToString)).ToString("0.0%")
            Else
                CType(Me.Detail.Controls("Txt対前年比" & iLoop.ToString), SectionReportModel.TextBox).Value = ""
            End If

            ' Days in the month: add one month, step back one day, and take the day number. From
            ' the 1st of a 30-day month this gives the 30th, so 30. It yields the month length
            ' only when the date falls on day 1.
            tCnt = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, NJGetDate(Fields, "請求年月" & iLoop.ToString))).Day
            ' 利用延べ人数 spread over those days, e.g. 600 over 30 shows "20.0". tCnt cannot be zero
            ' here, since a day number is at least 1.
            CType(Me.Detail.Controls("Txt1日当りの利用人数" & iLoop.ToString), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数" & iLoop.ToString) / tCnt).ToString("0.0")

            ' Occupancy is 利用延べ人数 over 定員 times days: 600 / (25 × 30) = 0.8, shown as "80.0%". A
            ' 定員 of zero or less leaves the cell blank.
            If 定員 > 0 Then
                CType(Me.Detail.Controls("Txt稼働率" & iLoop.ToString), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数" & iLoop.ToString) / (定員 * tCnt)).ToString("0.0%")
            Else
                CType(Me.Detail.Controls("Txt稼働率" & iLoop.ToString), SectionReportModel.TextBox).Value = ""
            End If
        Next
        ' Summary averages divide the totals by 月数 with no guard, so they rely on 月数 being above
        ' zero.
        CType(Me.Detail.Controls("Txt月中入所人数平均"), SectionReportModel.TextBox).Value = _
            (NJGetInt(Fields, "月中入所人数_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt月中退所人数平均"), SectionReportModel.TextBox).Value = _
            (NJGetInt(Fields, "月中退所人数_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用実人数平均"), SectionReportModel.TextBox).Value = _
            (NJGetInt(Fields, "利用実人数_合計") / 月数).ToString("0.0")

        ' Same weighting as the monthly score, applied to the period totals and divided by
        ' 利用実人数_合計.
        If NJGetInt(Fields, "利用実人数_合計") > 0 Then
            CType(Me.Detail.Controls("Txt平均要介護度平均"), SectionReportModel.TextBox).Value = _
            (((NJGetInt(Fields, "利用実人数_要支援１_合計") + NJGetInt(Fields, "利用実人数_要支援２_合計")) * 0.375 + _
                NJGetInt(Fields, "利用実人数_要介護１_合計") + NJGetInt(Fields, "利用実人数_要介護２_合計") * 2 + _
                NJGetInt(Fields, "利用実人数_要介護３_合計") * 3 + _
                NJGetInt(Fields, "利用実人数_要介護４_合計") * 4 + _
                NJGetInt(Fields, "利用実人数_要介護５_合計") * 5) / NJGetInt(Fields, "利用実人数_合計")) _
                .ToString("0.00")
        Else
            CType(Me.Detail.Controls("Txt平均要介護度平均"), SectionReportModel.TextBox).Value = ""
        End If

        ' Per-level averages of the 利用実人数 totals, e.g. a total of 36 over 12 months shows "3.0".
        CType(Me.Detail.Controls("Txt利用実人数要支援１_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要支援１_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用実人数要支援２_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要支援２_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用実人数要介護１_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護１_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用実人数要介護２_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護２_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用実人数要介護３_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護３_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用実人数要介護４_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護４_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用実人数要介護５_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護５_合計") / 月数).ToString("0.0")

        ' Share of each level in 利用実人数_合計, e.g. 30 of 120 shows "25.0%". The denominator is read
        ' from its own field, not summed from the seven levels.
        If NJGetInt(Fields, "利用実人数_合計") > 0 Then
            CType(Me.Detail.Controls("Txt利用実人数要支援１_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要支援１_合計") / NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用実人数要支援２_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要支援２_合計") / NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用実人数要介護１_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護１_合計") / NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用実人数要介護２_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護２_合計") / NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用実人数要介護３_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護３_合計") / NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用実人数要介護４_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護４_合計") / NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用実人数要介護５_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用実人数_要介護５_合計") / NJGetInt(Fields, "利用実人数_合計")).ToString("0.0%")
        Else
            ' When the total is zero, all seven shares are blanked together instead of dividing.
            CType(Me.Detail.Controls("Txt利用実人数要支援１_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用実人数要支援２_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用実人数要介護１_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用実人数要介護２_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用実人数要介護３_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用実人数要介護４_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用実人数要介護５_構成比"), SectionReportModel.TextBox).Value = ""
        End If

        ' 前年利用延べ人数 is averaged over the same 月数, so both rows compare on a per-month basis.
        CType(Me.Detail.Controls("Txt利用延べ人数平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数前年平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "前年利用延べ人数_合計") / 月数).ToString("0.0")

        ' The period ratio is taken from the totals, not averaged from the monthly ratios, so
        ' months with larger counts weigh more.
        If NJGetInt(Fields, "前年利用延べ人数_合計") > 0 Then
            CType(Me.Detail.Controls("Txt対前年比平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_合計") / NJGetInt(Fields, "前年利用延べ人数_合計")).ToString("0.0%")
        Else
            CType(Me.Detail.Controls("Txt対前年比平均"), SectionReportModel.TextBox).Value = ""
        End If

        ' tCnt is reused and from here holds the inclusive day count of the whole period. For
        ' example, 期間開始 on the 1st and 期間終了 on the 30th of one month give 29 + 1 = 30. The value
        ' left from the last loop pass is no longer used.
        tCnt = CInt(DateDiff(DateInterval.Day, 期間開始, 期間終了)) + 1

        ' The period daily average divides by this day count rather than by 月数, so each month
        ' weighs by its length in days.
        CType(Me.Detail.Controls("Txt1日当りの利用人数平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_合計") / tCnt).ToString("0.0")
        ' Same occupancy formula as the monthly one, taken over every day of the period and blank
        ' when 定員 is not positive.
        If 定員 > 0 Then
            CType(Me.Detail.Controls("Txt稼働率平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_合計") / (定員 * tCnt)).ToString("0.0%")
        Else
            CType(Me.Detail.Controls("Txt稼働率平均"), SectionReportModel.TextBox).Value = ""
        End If

        ' 入院外泊日数_合計 is averaged per month over 月数.
        CType(Me.Detail.Controls("Txt外泊日数平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "入院外泊日数_合計") / 月数).ToString("0.0")

        ' Per-level monthly averages for 利用延べ人数, following the 利用実人数 block above.
        CType(Me.Detail.Controls("Txt利用延べ人数要支援１_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要支援１_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要支援２_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要支援２_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護１_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護１_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護２_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護２_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護３_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護３_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護４_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護４_合計") / 月数).ToString("0.0")
        CType(Me.Detail.Controls("Txt利用延べ人数要介護５_平均"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護５_合計") / 月数).ToString("0.0")

        ' Shares of each level in 利用延べ人数_合計, all blanked together when that total is zero.
        If NJGetInt(Fields, "利用延べ人数_合計") > 0 Then
            CType(Me.Detail.Controls("Txt利用延べ人数要支援１_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要支援１_合計") / NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要支援２_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要支援２_合計") / NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")

            CType(Me.Detail.Controls("Txt利用延べ人数要介護１_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護１_合計") / NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護２_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護２_合計") / NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護３_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護３_合計") / NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護４_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護４_合計") / NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
            CType(Me.Detail.Controls("Txt利用延べ人数要介護５_構成比"), SectionReportModel.TextBox).Value = (NJGetInt(Fields, "利用延べ人数_要介護５_合計") / NJGetInt(Fields, "利用延べ人数_合計")).ToString("0.0%")
        Else
            CType(Me.Detail.Controls("Txt利用延べ人数要支援１_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用延べ人数要支援２_構成比"), SectionReportModel.TextBox).Value = ""

            CType(Me.Detail.Controls("Txt利用延べ人数要介護１_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用延べ人数要介護２_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用延べ人数要介護３_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用延べ人数要介護４_構成比"), SectionReportModel.TextBox).Value = ""
            CType(Me.Detail.Controls("Txt利用延べ人数要介護５_構成比"), SectionReportModel.TextBox).Value = ""
        End If
    End Sub
End Class
