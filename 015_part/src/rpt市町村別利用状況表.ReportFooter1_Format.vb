' Fills the report footer's ratio text boxes from the summed totals already shown in the footer.
' Each ratio parses two sum boxes with CDec, divides one by the other, passes the quotient to
' d統計情報印刷.Round with 3, and prints the result with the "0.0%" format. A zero denominator prints
' "0.0%" instead.
Partial Public Class rpt市町村別利用状況表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs as the footer is formatted, so the sum boxes must already hold numeric text when it
    ''' runs, because CDec raises on empty or non-numeric text.
    ''' </summary>
    Private Sub ReportFooter1_Format(sender As Object, e As EventArgs) Handles ReportFooter1.Format
        ' 合計の計算
        If TxtSumZennenNinzu.Text.Equals("0") Then '対前年比 0で割らない。
            TxtSumZennenhi.Text = "0.0%"
        Else
            ' The "0.0%" format scales by 100 and keeps one decimal, so a result of 1.125 prints
            ' as "112.5%".
            TxtSumZennenhi.Text = d統計情報印刷.Round(CDec(Me.TxtSumNinzu.Text) / CDec(Me.TxtSumZennenNinzu.Text), 3).ToString("0.0%")
        End If
        ' All thirteen composition ratios divide by TxtSumNinzu, so this one zero check guards
        ' every division below.
        If TxtSumNinzu.Text.Equals("0") Then '構成比 0で割らない。
            TxtRatioMan.Text = "0.0%"
            TxtRatioWoman.Text = "0.0%"
            TxtRatioKaigo1.Text = "0.0%"
            TxtRatioKaigo2.Text = "0.0%"
            TxtRatioKaigo3.Text = "0.0%"
            TxtRatioKaigo4.Text = "0.0%"
            TxtRatioKaigo5.Text = "0.0%"
            TxtRatioShien1.Text = "0.0%"
            TxtRatioShien2.Text = "0.0%"
            TxtRatioFutan1.Text = "0.0%"
            TxtRatioFutan2.Text = "0.0%"
            TxtRatioFutan3.Text = "0.0%"
            TxtRatioFutan4.Text = "0.0%"
        Else
            ' For example, TxtSumMan "45" over TxtSumNinzu "120" gives a quotient of 0.375, which
            ' shows as "37.5%".
            TxtRatioMan.Text = d統計情報印刷.Round(CDec(Me.TxtSumMan.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioWoman.Text = d統計情報印刷.Round(CDec(Me.TxtSumWoman.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo1.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo1.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo2.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo2.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo3.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo3.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo4.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo4.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo5.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo5.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien1.Text = d統計情報印刷.Round(CDec(Me.TxtSumShien1.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien2.Text = d統計情報印刷.Round(CDec(Me.TxtSumShien2.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioFutan1.Text = d統計情報印刷.Round(CDec(Me.TxtSumFutan1.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioFutan2.Text = d統計情報印刷.Round(CDec(Me.TxtSumFutan2.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioFutan3.Text = d統計情報印刷.Round(CDec(Me.TxtSumFutan3.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioFutan4.Text = d統計情報印刷.Round(CDec(Me.TxtSumFutan4.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
        End If
    End Sub
End Class
