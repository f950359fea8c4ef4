' Fills in a printed age-tier usage statistics report built on ActiveReports' SectionReport. The
' constructor sets the header text from the condition hashtable and the two service flags: the
' target service, a single date or a date range, and the facility name. It also keeps the
' statistics object in c統計情報. When the report footer is formatted, ReportFooter1_Format reads the
' summed counts already shown in the footer text boxes to compute year-over-year and composition
' percentages. It then turns the current- and previous-year month totals, maxima and minima held
' in c統計情報 into age text through Get年齢, so the constructor must have stored c統計情報 before the
' footer is formatted.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports FCLib

Partial Public Class rpt年齢階層別利用状況表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Layout controls declared WithEvents; the constructor only touches TxtService, TxtPrintDate,
    ''' TxtJigyosho and TxtHiduke after InitializeComponent has run, so they must exist by then.
    ''' </summary>
    Private WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line90 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line91 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line92 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line93 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line94 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line95 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line96 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line97 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line98 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line99 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line100 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line101 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line102 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line103 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line104 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line89 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Holds the "基準日：" line, or an empty string when the report covers a single day.
    ''' </summary>
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtService As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' 出力条件 must contain 基準日, 開始日 and 終了日 values that DateJp.CDate can convert, because each of
    ''' them is read below.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Hashtable, 統計情報 As d統計情報印刷.C統計情報データ, 入所 As Boolean, 短期入所 As Boolean)
        MyBase.New()
        InitializeComponent()

        ' The flags are checked in turn, so when both are True the short-stay text overwrites the
        ' facility text. When neither is True, TxtService keeps the text it had after
        ' InitializeComponent.
        If 入所 Then
            TxtService.Text = "対象サービス：入所"
        End If

        If 短期入所 Then
            TxtService.Text = "対象サービス：ショートステイ"
        End If

        ' The single-day case applies only when 基準日 equals both 開始日 and 終了日: the header then shows
        ' that date followed by "現在", the separate 基準日 line is blanked, and GoTo out skips the
        ' range formatting. If the start differs, the base-date line is printed and the header
        ' shows "start～end".
        If DateJp.CDate(出力条件("基準日")).Equals(DateJp.CDate(出力条件("開始日"))) Then
            If DateJp.CDate(出力条件("基準日")).Equals(DateJp.CDate(出力条件("終了日"))) Then
                TxtPrintDate.Text = ""
                TxtHiduke.Text = fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False) & "　現在"
                GoTo out
            End If
        End If

        TxtPrintDate.Text = "基準日：" & fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False)
        TxtHiduke.Text = fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("開始日")), False) & "～" & fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("終了日")), False)
out:
        Dim 事業所名 As String()

        ' Get自社事業所名称 may be called up to three times in this block, and every call must return the
        ' same name for the branches to agree.
        If Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        ElseIf (Get自社事業所名称().Length < 20) Then
            TxtJigyosho.Text = Get自社事業所名称()
        Else
            事業所名 = m印刷処理.MakeSentence(Get自社事業所名称(), 20, vbCrLf, False)
            ' ReDim Preserve resizes the array to indices 0 to 2, so reading 事業所名(2) cannot go out
            ' of range. Any pieces beyond index 2 are dropped, and the text joins only elements 1
            ' and 2.
            ReDim Preserve 事業所名(2)

            TxtJigyosho.Text = 事業所名(1) & vbCrLf & 事業所名(2)
            ' The box is made 40% taller so the second line of the name has room.
            TxtJigyosho.Height = TxtJigyosho.Height * 1.4!
        End If

        ' The footer handler reads its averages, maxima and minima from this stored object.
        c統計情報 = 統計情報
    End Sub
    ''' <summary>
    ''' Runs when the report footer is formatted, after the footer sum text boxes hold their values,
    ''' and fills every ratio and age cell from those sums and c統計情報.
    ''' </summary>
    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        ' Only the exact text "0" counts as zero; any other text goes through CDec, so it must be
        ' numeric.
        If TxtSumZennenNinzu.Text.Equals("0") Then
            TxtSumZennenhi.Text = "0.0%"
        Else
            ' Year-over-year ratio is this year's total divided by last year's, passed with 3 to
            ' d統計情報印刷.Round, then shown as a percentage. For example, 45 / 40 = 1.125, which
            ' displays as "112.5%".
            TxtSumZennenhi.Text = d統計情報印刷.Round(CDec(TxtSumNinzu.Text) / CDec(TxtSumZennenNinzu.Text), 3).ToString("0.0%")
        End If

        ' A zero total would make every share a division by zero, so all nine ratio boxes show
        ' "0.0%" instead.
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
        Else
            ' Each share is its column sum divided by the overall total. For example, 12 men out
            ' of 40 gives 0.3, shown as "30.0%".
            TxtRatioMan.Text = d統計情報印刷.Round(CDec(TxtSumMan.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioWoman.Text = d統計情報印刷.Round(CDec(TxtSumWoman.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo1.Text = d統計情報印刷.Round(CDec(TxtSumKaigo1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo2.Text = d統計情報印刷.Round(CDec(TxtSumKaigo2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo3.Text = d統計情報印刷.Round(CDec(TxtSumKaigo3.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo4.Text = d統計情報印刷.Round(CDec(TxtSumKaigo4.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo5.Text = d統計情報印刷.Round(CDec(TxtSumKaigo5.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien1.Text = d統計情報印刷.Round(CDec(TxtSumShien1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien2.Text = d統計情報印刷.Round(CDec(TxtSumShien2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
        End If

        ' Current-year averages: a zero count leaves the cell blank and avoids division by zero.
        ' Otherwise "\" divides the month total by the count with integer division, dropping the
        ' remainder. For example, 2001 months over 2 people gives 1000, which Get年齢 shows as
        ' "83歳4ヶ月".
        If c統計情報.当年人数_男性.Equals(0) Then
            TxtAvgMan_1.Text = ""
        Else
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

        If c統計情報.当年人数_全体.Equals(0) Then
            TxtAvg_1.Text = ""
        Else
            TxtAvg_1.Text = Get年齢(c統計情報.当年合計_全体 \ c統計情報.当年人数_全体)
        End If

        ' Previous-year averages follow the same zero check and integer division, writing to the
        ' _2 boxes.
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

        If c統計情報.前年人数_全体.Equals(0) Then
            TxtAvg_2.Text = ""
        Else
            TxtAvg_2.Text = Get年齢(c統計情報.前年合計_全体 \ c統計情報.前年人数_全体)
        End If

        ' Current-year maxima are passed to Get年齢 without a count check; a value of 0 comes back
        ' as blank text.
        TxtTopMan_1.Text = Get年齢(c統計情報.当年最高_男性)
        TxtTopWoman_1.Text = Get年齢(c統計情報.当年最高_女性)
        TxtTopKaigo1_1.Text = Get年齢(c統計情報.当年最高_要介護１)
        TxtTopKaigo2_1.Text = Get年齢(c統計情報.当年最高_要介護２)
        TxtTopKaigo3_1.Text = Get年齢(c統計情報.当年最高_要介護３)
        TxtTopKaigo4_1.Text = Get年齢(c統計情報.当年最高_要介護４)
        TxtTopKaigo5_1.Text = Get年齢(c統計情報.当年最高_要介護５)
        TxtTopShien1_1.Text = Get年齢(c統計情報.当年最高_要支援１)
        TxtTopShien2_1.Text = Get年齢(c統計情報.当年最高_要支援２)
        TxtTop_1.Text = Get年齢(c統計情報.当年最高_全体)

        ' Previous-year maxima are handled the same way and fill the _2 column.
        TxtTopMan_2.Text = Get年齢(c統計情報.前年最高_男性)
        TxtTopWoman_2.Text = Get年齢(c統計情報.前年最高_女性)
        TxtTopKaigo1_2.Text = Get年齢(c統計情報.前年最高_要介護１)
        TxtTopKaigo2_2.Text = Get年齢(c統計情報.前年最高_要介護２)
        TxtTopKaigo3_2.Text = Get年齢(c統計情報.前年最高_要介護３)
        TxtTopKaigo4_2.Text = Get年齢(c統計情報.前年最高_要介護４)
        TxtTopKaigo5_2.Text = Get年齢(c統計情報.前年最高_要介護５)
        TxtTopShien1_2.Text = Get年齢(c統計情報.前年最高_要支援１)
        TxtTopShien2_2.Text = Get年齢(c統計情報.前年最高_要支援２)
        TxtTop_2.Text = Get年齢(c統計情報.前年最高_全体)

        ' Current-year minima use the same conversion, so a minimum of 0 also prints as blank.
        TxtLowMan_1.Text = Get年齢(c統計情報.当年最低_男性)
        TxtLowWoman_1.Text = Get年齢(c統計情報.当年最低_女性)
        TxtLowKaigo1_1.Text = Get年齢(c統計情報.当年最低_要介護１)
        TxtLowKaigo2_1.Text = Get年齢(c統計情報.当年最低_要介護２)
        TxtLowKaigo3_1.Text = Get年齢(c統計情報.当年最低_要介護３)
        TxtLowKaigo4_1.Text = Get年齢(c統計情報.当年最低_要介護４)
        TxtLowKaigo5_1.Text = Get年齢(c統計情報.当年最低_要介護５)
        TxtLowShien1_1.Text = Get年齢(c統計情報.当年最低_要支援１)
        TxtLowShien2_1.Text = Get年齢(c統計情報.当年最低_要支援２)
        TxtLow_1.Text = Get年齢(c統計情報.当年最低_全体)

        ' Previous-year minima complete the _2 column.
        TxtLowMan_2.Text = Get年齢(c統計情報.前年最低_男性)
        TxtLowWoman_2.Text = Get年齢(c統計情報.前年最低_女性)
        TxtLowKaigo1_2.Text = Get年齢(c統計情報.前年最低_要介護１)
        TxtLowKaigo2_2.Text = Get年齢(c統計情報.前年最低_要介護２)
        TxtLowKaigo3_2.Text = Get年齢(c統計情報.前年最低_要介護３)
        TxtLowKaigo4_2.Text = Get年齢(c統計情報.前年最低_要介護４)
        TxtLowKaigo5_2.Text = Get年齢(c統計情報.前年最低_要介護５)
        TxtLowShien1_2.Text = Get年齢(c統計情報.前年最低_要支援１)
        TxtLowShien2_2.Text = Get年齢(c統計情報.前年最低_要支援２)
        TxtLow_2.Text = Get年齢(c統計情報.前年最低_全体)

    End Sub
    ''' <summary>
    ''' Converts a month count to age text. A value of 0 gives an empty string, so a zero statistic
    ''' prints as a blank cell rather than "0歳".
    ''' </summary>
    Private Function Get年齢(ByVal 経過月数 As Long) As String
        If 経過月数.Equals(0L) Then
            Get年齢 = ""
        Else
            ' Exact years omit the month part: 24 gives "2歳", while 1000 gives 83 years with
            ' remainder 4, so "83歳4ヶ月".
            If (経過月数 Mod 12L).Equals(0L) Then
                Get年齢 = (経過月数 \ 12L).ToString & "歳"
            Else
                Get年齢 = (経過月数 \ 12L).ToString & "歳" & (経過月数 Mod 12L).ToString & "ヶ月"
            End If
        End If
    End Function
End Class
