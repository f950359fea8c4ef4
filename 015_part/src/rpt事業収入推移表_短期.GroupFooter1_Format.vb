' Fills a short-term business-income trend report with one column per month, for 月数 months. The
' page header labels each column from the 請求年月N fields. Each detail row shows category averages by
' dividing that row's totals by 月数. The group footer prints the monthly figures from ftデータ(1..月数)
' and sums them into a totals column, an averages column and year-on-year ratios.
Partial Public Class rpt事業収入推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    Private Sub GroupFooter1_Format(sender As Object, e As EventArgs) Handles GroupFooter1.Format

        ' A new accumulator for each footer, so sums never carry over from an earlier group.
        Dim T小計 As New 事業収入推移表FTデータ

        For i = 1 To 月数
            ' Index i links month i of ftデータ to the controls whose names end in i, such as Txt総合計3
            ' for the third month, so a control must exist for every month up to 月数.
            CType(GroupFooter1.Controls("Txt付帯サービス" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).付帯サービス.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt総合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).合計.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt前年" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).前年合計.ToString("#,##0")

            ' A ratio is shown only when last year's figure is positive; otherwise the cell is
            ' left blank. For example, 合計 1,200 against 前年合計 1,000 shows 120.0%.
            If ftデータ(i).前年合計 > 0 Then
                CType(GroupFooter1.Controls("Txt対前年比" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (ftデータ(i).合計 / ftデータ(i).前年合計).ToString("0.0%")
            Else
                CType(GroupFooter1.Controls("Txt対前年比" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            End If

            '↓↓１２か月計のデータを取得 20160712
            T小計.付帯サービス += ftデータ(i).付帯サービス
            ' The sums use the same per-month values printed above, so the totals column always
            ' matches the monthly cells.
            T小計.合計 += ftデータ(i).合計
            T小計.前年合計 += ftデータ(i).前年合計
        Next

        Me.Txt付帯サービス合計.Value = T小計.付帯サービス.ToString("#,##0")
        Me.Txt総合計合計.Value = T小計.合計.ToString("#,##0")
        Me.Txt前年合計.Value = T小計.前年合計.ToString("#,##0")

        If T小計.前年合計 > 0 Then
            Me.Txt対前年比合計.Value = (T小計.合計 / T小計.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比合計.Value = ""
        End If

        ' Each average divides the summed value by 月数, so 12,000 over 12 months prints 1,000, with
        ' "#,##0" rounding off any fraction.
        Me.Txt付帯サービス平均.Value = (T小計.付帯サービス / 月数).ToString("#,##0")
        Me.Txt総合計平均.Value = (T小計.合計 / 月数).ToString("#,##0")
        Me.Txt前年平均.Value = (T小計.前年合計 / 月数).ToString("#,##0")

        If T小計.前年合計 > 0 Then
            ' The average ratio equals the total ratio, because dividing both sums by 月数 cancels
            ' out. It is blank under the same rule.
            Me.Txt対前年比平均.Value = (T小計.合計 / T小計.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比平均.Value = ""
        End If

        '↑↑１２か月計のデータを取得 20160712

    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        Dim i月 As Integer

        For i月 = 1 To 月数
            ' Headings come from the fields 請求年月1 through 請求年月(月数), so they follow the same month
            ' numbering as the footer columns.
            CType(PageHeader.Controls("Lbl月" & i月.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = NJGetM月(Fields, "請求年月" & i月.ToString, True)
        Next i月

    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format

        ' Each average divides the row's total by 月数, not by the number of months that actually
        ' have data.
        Me.Txt介護_保険請求額平均.Value = (NJGetInt(Fields, "介護_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt介護_利用者負担額平均.Value = (NJGetInt(Fields, "介護_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt介護_公費請求額平均.Value = (NJGetInt(Fields, "介護_公費請求額合計") / 月数).ToString("#,##0")
        Me.Txt介護_公費本人負担額平均.Value = (NJGetInt(Fields, "介護_公費本人負担額合計") / 月数).ToString("#,##0")
        Me.Txt介護_社福軽減額平均.Value = (NJGetInt(Fields, "介護_社福軽減額合計") / 月数).ToString("#,##0")
        Me.Txt介護_合計平均.Value = (NJGetInt(Fields, "介護_合計") / 月数).ToString("#,##0")

        Me.Txt食費_保険請求額平均.Value = (NJGetInt(Fields, "食費_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt食費_利用者負担額平均.Value = (NJGetInt(Fields, "食費_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt食費_社福軽減額平均.Value = (NJGetInt(Fields, "食費_社福軽減額合計") / 月数).ToString("#,##0")

        Me.Txt居住費_保険請求額平均.Value = (NJGetInt(Fields, "居住費_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt居住費_利用者負担額平均.Value = (NJGetInt(Fields, "居住費_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt居住費_社福軽減額平均.Value = (NJGetInt(Fields, "居住費_社福軽減額合計") / 月数).ToString("#,##0")

        Me.Txt特定_保険請求額平均.Value = (NJGetInt(Fields, "特定_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt特定_利用者負担額平均.Value = (NJGetInt(Fields, "特定_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt特定_社福軽減額平均.Value = (NJGetInt(Fields, "特定_社福軽減額合計") / 月数).ToString("#,##0")
        Me.Txt特定_合計平均.Value = (NJGetInt(Fields, "特定_合計") / 月数).ToString("#,##0")

        Me.Txt介護度_合計平均.Value = (NJGetInt(Fields, "介護度_合計") / 月数).ToString("#,##0")
    End Sub

End Class
