' Fills the page header and group footer of a multi-month income report. The header labels each
' month column from the numbered 請求年月 fields. The footer writes each month's 付帯サービス amount,
' prior-year total and year-on-year ratio from ftデータ, then sums them into a total column and a
' per-month average column.
Partial Public Class rpt事業収入推移表_その他
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Txt付帯サービス合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private Sub GroupFooter1_Format(sender As Object, e As EventArgs) Handles GroupFooter1.Format
        ' f accumulates the monthly values across the loop, and its sums feed the total and
        ' average columns.
        Dim f As New 事業収入推移表FTデータ
        For i = 1 To 月数
            CType(Me.GroupFooter1.Controls("Txt付帯サービス" + i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).付帯サービス.ToString("#,##0")
            CType(Me.GroupFooter1.Controls("Txt前年" + i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).前年合計.ToString("#,##0")
            ' Ratio cells stay blank unless the prior-year total is positive; e.g. 合計 1,100 over
            ' 前年合計 1,000 shows "110.0%".
            If ftデータ(i).前年合計 > 0 Then
                CType(Me.GroupFooter1.Controls("Txt対前年比" + i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (ftデータ(i).合計 / ftデータ(i).前年合計).ToString("0.0%")
            Else
                CType(Me.GroupFooter1.Controls("Txt対前年比" + i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            End If

            f.付帯サービス += ftデータ(i).付帯サービス
            f.合計 += ftデータ(i).合計
            f.前年合計 += ftデータ(i).前年合計
        Next

        Txt付帯サービス合計.Value = f.付帯サービス.ToString("#,##0")
        Txt前年合計.Value = f.前年合計.ToString("#,##0")
        If f.前年合計 > 0 Then
            Txt対前年比合計.Value = (f.合計 / f.前年合計).ToString("0.0%")
        Else
            Txt対前年比合計.Value = ""
        End If

        ' Averages divide each sum by 月数, so months with zero amounts still count; e.g. 1,200 over
        ' 12 months shows "100".
        Txt付帯サービス平均.Value = (f.付帯サービス / 月数).ToString("#,##0")
        Txt前年平均.Value = (f.前年合計 / 月数).ToString("#,##0")
        If f.前年合計 > 0 Then
            ' The average ratio always equals the total ratio, because both sums would be divided
            ' by the same 月数.
            Txt対前年比平均.Value = (f.合計 / f.前年合計).ToString("0.0%")
        Else
            Txt対前年比平均.Value = ""
        End If
    End Sub
    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        For i = 1 To 月数
            ' Label names are built as "Lbl月" plus the month number, so the header needs one label
            ' for each month up to 月数.
            CType(Me.PageHeader.Controls("Lbl月" + i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = 年次報告集計資料共通.NJGetM月(Me.Fields, "請求年月" + i.ToString, True)
        Next
    End Sub

End Class
