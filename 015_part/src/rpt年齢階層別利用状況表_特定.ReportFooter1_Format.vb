' Fills the report footer's summary boxes when the footer is formatted. It shows this year's total
' head count as a share of last year's, each sex and care level as a share of the total, and the
' average, highest and lowest ages for the current year (boxes ending _1) and the previous year
' (boxes ending _2). The share calculations read the Text of sum boxes, so those boxes must
' already hold numeric text when the footer formats. The age figures come from month counts and
' sums in the shared c統計情報 object. Get年齢 turns each month count into "N歳" or "N歳Mヶ月" text.
Imports 施設版.d統計情報印刷
Partial Public Class rpt年齢階層別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Footer text boxes written by the Format handler below; the _1 boxes are always assigned from
    ''' 当年 fields and the _2 boxes from 前年 fields.
    ''' </summary>
    Private WithEvents TxtSumJiritsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopWoman_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo1_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo2_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo3_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo4_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo5_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopShien1_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopShien2_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopJiritsu_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTop_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopMan_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTop_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopJiritsu_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopShien2_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopShien1_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo5_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo4_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo3_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo2_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopKaigo1_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopWoman_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtTopMan_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowWoman_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo1_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo2_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo3_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo4_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo5_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowShien1_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox

#Region "フッダー"
    ''' <summary>
    ''' Runs when ReportFooter1 is formatted. Every box it writes depends only on the sum boxes and
    ''' c統計情報, so the order of the blocks below does not matter.
    ''' </summary>
    Private Sub ReportFooter1_Format(sender As Object, e As EventArgs) Handles ReportFooter1.Format

        ' A previous-year total of zero would make the division fail, so the ratio is fixed at
        ' 0.0%. The test compares text, so only the exact string "0" takes this branch.
        If TxtSumZennenNinzu.Text.Equals("0") Then
            TxtSumZennenhi.Text = "0.0%"
        Else
            ' Example: 45 this year over 40 last year gives 1.125, rounded to 3 places, and the
            ' "0.0%" format multiplies by 100 to give "112.5%". Rounding to 3 places first means
            ' the format's own rounding starts from a value already at one-decimal-percent
            ' precision.
            TxtSumZennenhi.Text = Round(CDec(TxtSumNinzu.Text) / CDec(TxtSumZennenNinzu.Text), 3).ToString("0.0%")
        End If


        ' With no people in the total, every share shows 0.0% and no division by zero is
        ' attempted.
        If TxtSumNinzu.Text.Equals("0") Then
            TxtRatioMan.Text = "0.0%"
            TxtRatioWoman.Text = "0.0%"
            TxtRatioKaigo1.Text = "0.0%"
            TxtRatioKaigo2.Text = "0.0%"
            TxtRatioKaigo3.Text = "0.0%"
            TxtRatioKaigo4.Text = "0.0%"
            TxtRatioKaigo5.Text = "0.0%"
            TxtRatioShien1.Text = "0.0%"
            TxtRatioShien2.Text = "0.0%"
            TxtRatioJiritsu.Text = "0.0%"
        Else
            ' Each share is the group's sum divided by the overall count. For example, 12 men out
            ' of 30 gives 0.4, shown as "40.0%". Shares are rounded independently, so they need
            ' not add up to 100%: three equal groups each show "33.3%".
            TxtRatioMan.Text = Round(CDec(TxtSumMan.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioWoman.Text = Round(CDec(TxtSumWoman.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo1.Text = Round(CDec(TxtSumKaigo1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo2.Text = Round(CDec(TxtSumKaigo2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo3.Text = Round(CDec(TxtSumKaigo3.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo4.Text = Round(CDec(TxtSumKaigo4.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo5.Text = Round(CDec(TxtSumKaigo5.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien1.Text = Round(CDec(TxtSumShien1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien2.Text = Round(CDec(TxtSumShien2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioJiritsu.Text = Round(CDec(TxtSumJiritsu.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
        End If


        ' 平均
        If c統計情報.当年人数_男性.Equals(0) Then
            ' An empty group leaves the average blank rather than dividing by zero.
            TxtAvgMan_1.Text = ""
        Else
            ' `\` is integer division, so the average month count is truncated before conversion.
            ' For example, 1,000 months over 3 people gives 333 months, which Get年齢 shows as
            ' "27歳9ヶ月".
            TxtAvgMan_1.Text = Get年齢(c統計情報.当年合計_男性 \ c統計情報.当年人数_男性)
        End If
        If c統計情報.当年人数_女性.Equals(0) Then
            TxtAvgWoman_1.Text = ""
        Else
            TxtAvgWoman_1.Text = Get年齢(c統計情報.当年合計_女性 \ c統計情報.当年人数_女性)
        End If
        If c統計情報.当年人数_要介護１.Equals(0) Then
            TxtAvgKaigo1_1.Text = ""
        Else
            TxtAvgKaigo1_1.Text = Get年齢(c統計情報.当年合計_要介護１ \ c統計情報.当年人数_要介護１)
        End If
        If c統計情報.当年人数_要介護２.Equals(0) Then
            TxtAvgKaigo2_1.Text = ""
        Else
            TxtAvgKaigo2_1.Text = Get年齢(c統計情報.当年合計_要介護２ \ c統計情報.当年人数_要介護２)
        End If
        If c統計情報.当年人数_要介護３.Equals(0) Then
            TxtAvgKaigo3_1.Text = ""
        Else
            TxtAvgKaigo3_1.Text = Get年齢(c統計情報.当年合計_要介護３ \ c統計情報.当年人数_要介護３)
        End If
        If c統計情報.当年人数_要介護４.Equals(0) Then
            TxtAvgKaigo4_1.Text = ""
        Else
            TxtAvgKaigo4_1.Text = Get年齢(c統計情報.当年合計_要介護４ \ c統計情報.当年人数_要介護４)
        End If
        If c統計情報.当年人数_要介護５.Equals(0) Then
            TxtAvgKaigo5_1.Text = ""
        Else
            TxtAvgKaigo5_1.Text = Get年齢(c統計情報.当年合計_要介護５ \ c統計情報.当年人数_要介護５)
        End If
        If c統計情報.当年人数_要支援１.Equals(0) Then
            TxtAvgShien1_1.Text = ""
        Else
            TxtAvgShien1_1.Text = Get年齢(c統計情報.当年合計_要支援１ \ c統計情報.当年人数_要支援１)
        End If
        If c統計情報.当年人数_要支援２.Equals(0) Then
            TxtAvgShien2_1.Text = ""
        Else
            TxtAvgShien2_1.Text = Get年齢(c統計情報.当年合計_要支援２ \ c統計情報.当年人数_要支援２)
        End If
        If c統計情報.当年人数_自立.Equals(0) Then
            TxtAvgJiritsu_1.Text = ""
        Else
            TxtAvgJiritsu_1.Text = Get年齢(c統計情報.当年合計_自立 \ c統計情報.当年人数_自立)
        End If
        If c統計情報.当年人数_全体.Equals(0) Then
            TxtAvg_1.Text = ""
        Else
            ' The overall average uses its own sum and count, not the per-group averages, so
            ' groups weigh in by size.
            TxtAvg_1.Text = Get年齢(c統計情報.当年合計_全体 \ c統計情報.当年人数_全体)
        End If

        ' The previous-year averages mirror the block above, with the same zero-count guard and
        ' truncation, and fill the _2 boxes.
        If c統計情報.前年人数_男性.Equals(0) Then
            TxtAvgMan_2.Text = ""
        Else
            TxtAvgMan_2.Text = Get年齢(c統計情報.前年合計_男性 \ c統計情報.前年人数_男性)
        End If
        If c統計情報.前年人数_女性.Equals(0) Then
            TxtAvgWoman_2.Text = ""
        Else
            TxtAvgWoman_2.Text = Get年齢(c統計情報.前年合計_女性 \ c統計情報.前年人数_女性)
        End If
        If c統計情報.前年人数_要介護１.Equals(0) Then
            TxtAvgKaigo1_2.Text = ""
        Else
            TxtAvgKaigo1_2.Text = Get年齢(c統計情報.前年合計_要介護１ \ c統計情報.前年人数_要介護１)
        End If
        If c統計情報.前年人数_要介護２.Equals(0) Then
            TxtAvgKaigo2_2.Text = ""
        Else
            TxtAvgKaigo2_2.Text = Get年齢(c統計情報.前年合計_要介護２ \ c統計情報.前年人数_要介護２)
        End If
        If c統計情報.前年人数_要介護３.Equals(0) Then
            TxtAvgKaigo3_2.Text = ""
        Else
            TxtAvgKaigo3_2.Text = Get年齢(c統計情報.前年合計_要介護３ \ c統計情報.前年人数_要介護３)
        End If
        If c統計情報.前年人数_要介護４.Equals(0) Then
            TxtAvgKaigo4_2.Text = ""
        Else
            TxtAvgKaigo4_2.Text = Get年齢(c統計情報.前年合計_要介護４ \ c統計情報.前年人数_要介護４)
        End If
        If c統計情報.前年人数_要介護５.Equals(0) Then
            TxtAvgKaigo5_2.Text = ""
        Else
            TxtAvgKaigo5_2.Text = Get年齢(c統計情報.前年合計_要介護５ \ c統計情報.前年人数_要介護５)
        End If
        If c統計情報.前年人数_要支援１.Equals(0) Then
            TxtAvgShien1_2.Text = ""
        Else
            TxtAvgShien1_2.Text = Get年齢(c統計情報.前年合計_要支援１ \ c統計情報.前年人数_要支援１)
        End If
        If c統計情報.前年人数_要支援２.Equals(0) Then
            TxtAvgShien2_2.Text = ""
        Else
            TxtAvgShien2_2.Text = Get年齢(c統計情報.前年合計_要支援２ \ c統計情報.前年人数_要支援２)
        End If
        If c統計情報.前年人数_自立.Equals(0) Then
            TxtAvgJiritsu_2.Text = ""
        Else
            TxtAvgJiritsu_2.Text = Get年齢(c統計情報.前年合計_自立 \ c統計情報.前年人数_自立)
        End If
        If c統計情報.前年人数_全体.Equals(0) Then
            TxtAvg_2.Text = ""
        Else
            TxtAvg_2.Text = Get年齢(c統計情報.前年合計_全体 \ c統計情報.前年人数_全体)
        End If

        ' 最高
        TxtTopMan_1.Text = Get年齢(c統計情報.当年最高_男性)
        ' Highest ages go straight to Get年齢 with no count check. A stored value of 0 becomes an
        ' empty string and prints as a blank cell.
        TxtTopWoman_1.Text = Get年齢(c統計情報.当年最高_女性)
        TxtTopKaigo1_1.Text = Get年齢(c統計情報.当年最高_要介護１)
        TxtTopKaigo2_1.Text = Get年齢(c統計情報.当年最高_要介護２)
        TxtTopKaigo3_1.Text = Get年齢(c統計情報.当年最高_要介護３)
        TxtTopKaigo4_1.Text = Get年齢(c統計情報.当年最高_要介護４)
        TxtTopKaigo5_1.Text = Get年齢(c統計情報.当年最高_要介護５)
        TxtTopShien1_1.Text = Get年齢(c統計情報.当年最高_要支援１)
        TxtTopShien2_1.Text = Get年齢(c統計情報.当年最高_要支援２)
        TxtTopJiritsu_1.Text = Get年齢(c統計情報.当年最高_自立)
        TxtTop_1.Text = Get年齢(c統計情報.当年最高_全体)

        ' The previous-year highest ages fill the _2 boxes in the same way.
        TxtTopMan_2.Text = Get年齢(c統計情報.前年最高_男性)
        TxtTopWoman_2.Text = Get年齢(c統計情報.前年最高_女性)
        TxtTopKaigo1_2.Text = Get年齢(c統計情報.前年最高_要介護１)
        TxtTopKaigo2_2.Text = Get年齢(c統計情報.前年最高_要介護２)
        TxtTopKaigo3_2.Text = Get年齢(c統計情報.前年最高_要介護３)
        TxtTopKaigo4_2.Text = Get年齢(c統計情報.前年最高_要介護４)
        TxtTopKaigo5_2.Text = Get年齢(c統計情報.前年最高_要介護５)
        TxtTopShien1_2.Text = Get年齢(c統計情報.前年最高_要支援１)
        TxtTopShien2_2.Text = Get年齢(c統計情報.前年最高_要支援２)
        TxtTopJiritsu_2.Text = Get年齢(c統計情報.前年最高_自立)
        TxtTop_2.Text = Get年齢(c統計情報.前年最高_全体)

        ' 最低
        TxtLowMan_1.Text = Get年齢(c統計情報.当年最低_男性)
        ' Lowest ages follow the same path as the highest ones. Because Get年齢 maps 0 to an empty
        ' string, a lowest value of 0 months also shows blank.
        TxtLowWoman_1.Text = Get年齢(c統計情報.当年最低_女性)
        TxtLowKaigo1_1.Text = Get年齢(c統計情報.当年最低_要介護１)
        TxtLowKaigo2_1.Text = Get年齢(c統計情報.当年最低_要介護２)
        TxtLowKaigo3_1.Text = Get年齢(c統計情報.当年最低_要介護３)
        TxtLowKaigo4_1.Text = Get年齢(c統計情報.当年最低_要介護４)
        TxtLowKaigo5_1.Text = Get年齢(c統計情報.当年最低_要介護５)
        TxtLowShien1_1.Text = Get年齢(c統計情報.当年最低_要支援１)
        TxtLowShien2_1.Text = Get年齢(c統計情報.当年最低_要支援２)
        TxtLowJiritsu_1.Text = Get年齢(c統計情報.当年最低_自立)
        TxtLow_1.Text = Get年齢(c統計情報.当年最低_全体)

        ' The previous-year lowest ages fill the _2 boxes.
        TxtLowMan_2.Text = Get年齢(c統計情報.前年最低_男性)
        TxtLowWoman_2.Text = Get年齢(c統計情報.前年最低_女性)
        TxtLowKaigo1_2.Text = Get年齢(c統計情報.前年最低_要介護１)
        TxtLowKaigo2_2.Text = Get年齢(c統計情報.前年最低_要介護２)
        TxtLowKaigo3_2.Text = Get年齢(c統計情報.前年最低_要介護３)
        TxtLowKaigo4_2.Text = Get年齢(c統計情報.前年最低_要介護４)
        TxtLowKaigo5_2.Text = Get年齢(c統計情報.前年最低_要介護５)
        TxtLowShien1_2.Text = Get年齢(c統計情報.前年最低_要支援１)
        TxtLowShien2_2.Text = Get年齢(c統計情報.前年最低_要支援２)
        TxtLowJiritsu_2.Text = Get年齢(c統計情報.前年最低_自立)
        TxtLow_2.Text = Get年齢(c統計情報.前年最低_全体)

    End Sub
#End Region

    ''' <summary>
    ''' Converts a count of months into the age text used by every average, highest and lowest box
    ''' in the footer.
    ''' </summary>
    Private Function Get年齢(経過月数 As Long) As String

        ' Zero yields an empty string. Both the average and the highest/lowest cells rely on this
        ' to show blank.
        If 経過月数.Equals(0) Then
            Return ""
        End If

        ' Whole years drop the month part; for example, 84 months gives 7 remainder 0, shown as
        ' "7歳".
        If (経過月数 Mod 12).Equals(0) Then
            Return (経過月数 \ 12).ToString & "歳"
        End If

        ' Otherwise years and the leftover months are joined; for example, 100 months gives 8
        ' remainder 4, shown as "8歳4ヶ月". VB's Mod keeps the dividend's sign, so a negative input
        ' would give a negative month part.
        Return (経過月数 \ 12).ToString & "歳" & (経過月数 Mod 12).ToString & "ヶ月"

    End Function


End Class
