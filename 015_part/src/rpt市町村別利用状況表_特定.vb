' Prepares the header and footer text of a GrapeCity ActiveReports section report. The constructor
' reads 基準日, 開始日 and 終了日 from the passed Hashtable to choose between a single as-of date and a
' period heading. It also picks the service label from the two flags and fits the own office name
' into the header. ReportFooter1_Format then reads the totals in the footer text boxes, parses
' them with CDec, and writes the year-over-year ratio and each category's share of the overall
' total as percentages.
Partial Public Class rpt市町村別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Footer totals that ReportFooter1_Format parses with CDec, so each must hold numeric text
    ''' when the footer is formatted; the overall and previous-year totals are also compared with
    ''' the literal "0".
    ''' </summary>
    Private WithEvents TxtSumShien1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumKaigo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumKaigo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumZennenhi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumZennenNinzu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumNinzu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line48 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line57 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line59 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line60 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Share boxes written only by ReportFooter1_Format, each showing one footer total divided by
    ''' TxtSumNinzu.
    ''' </summary>
    Private WithEvents TxtRatioWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioJiritsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtService As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' 出力条件 must hold 基準日, 開始日 and 終了日 in a form FCLib.DateJp.CDate accepts; InitializeComponent
    ''' has to run first because every later line writes to controls it creates.
    ''' </summary>
    Sub New(出力条件 As Hashtable, 入所 As Boolean, 短期入所 As Boolean)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If 入所 Then TxtService.Text = "対象サービス：入居"
        ' Checked after 入所, so when both flags are True the short-stay label wins; when neither is
        ' True, TxtService keeps its designer text.
        If 短期入所 Then TxtService.Text = "対象サービス：ショートステイ"

        ' When the as-of date equals both the start and end date, the period is a single day: the
        ' heading shows that date followed by 現在, and the separate as-of line is blanked.
        If FCLib.DateJp.CDate(出力条件("基準日")).Equals(FCLib.DateJp.CDate(出力条件("開始日"))) AndAlso FCLib.DateJp.CDate(出力条件("基準日")).Equals(FCLib.DateJp.CDate(出力条件("終了日"))) Then
            Me.TxtPrintDate.Text = ""
            Me.TxtHiduke.Text = FCLib.fc.d日付関係.和暦YMD(FCLib.DateJp.CDate(出力条件("基準日")), False) & "　現在"
        Else
            ' Otherwise the as-of date gets its own line and the heading shows the start and end
            ' dates joined by ～.
            Me.TxtPrintDate.Text = "基準日：" & FCLib.fc.d日付関係.和暦YMD(FCLib.DateJp.CDate(出力条件("基準日")), False)
            Me.TxtHiduke.Text = FCLib.fc.d日付関係.和暦YMD(FCLib.DateJp.CDate(出力条件("開始日")), False) & "～" & FCLib.fc.d日付関係.和暦YMD(FCLib.DateJp.CDate(出力条件("終了日")), False)
        End If

        ' Get自社事業所名称 is called again for each check and use rather than being stored once.
        If Get自社事業所名称() Is Nothing Then
            Me.TxtJigyosho.Text = ""
        Else
            ' Names under 20 characters go on one line; names of 20 or more are wrapped into two
            ' lines.
            If Get自社事業所名称().Length < 20 Then
                Me.TxtJigyosho.Text = Get自社事業所名称()
            Else
                Dim moji() As String
                moji = MakeSentence(Get自社事業所名称(), 20, vbCrLf, False)
                ' Resizing to exactly three elements keeps indexes 1 and 2 valid even when fewer
                ' pieces come back, and drops any pieces past index 2, so at most two lines print
                ' and element 0 is never shown.
                ReDim Preserve moji(2)
                Me.TxtJigyosho.Text = moji(1) & vbCrLf & moji(2)
                ' The box is made 40 percent taller to hold the second line.
                TxtJigyosho.Height *= 1.4!
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns the footer totals into percentages, rounding each quotient to three decimals with
    ''' d統計情報印刷.Round and formatting it with 0.0%, which multiplies by 100.
    ''' </summary>
    Private Sub ReportFooter1_Format(sender As Object, e As EventArgs) Handles ReportFooter1.Format
        ' A previous-year total of exactly "0" would cause division by zero, so 0.0% is shown
        ' instead.
        If TxtSumZennenNinzu.Text.Equals("0") Then
            TxtSumZennenhi.Text = "0.0%"
        Else
            ' Example: 45 this year over 40 last year gives 1.125, which stays 1.125 at three
            ' places and prints as 112.5%.
            TxtSumZennenhi.Text = d統計情報印刷.Round(CDec(TxtSumNinzu.Text) / CDec(TxtSumZennenNinzu.Text), 3).ToString("0.0%")
        End If

        ' Same guard for the overall total, which is the divisor of every share below; when it is
        ' "0", all ten shares show 0.0%.
        If TxtSumNinzu.Text.Equals("0") Then
            Me.TxtRatioMan.Text = "0.0%"
            Me.TxtRatioWoman.Text = "0.0%"
            Me.TxtRatioKaigo1.Text = "0.0%"
            Me.TxtRatioKaigo2.Text = "0.0%"
            Me.TxtRatioKaigo3.Text = "0.0%"
            Me.TxtRatioKaigo4.Text = "0.0%"
            Me.TxtRatioKaigo5.Text = "0.0%"
            Me.TxtRatioShien1.Text = "0.0%"
            Me.TxtRatioShien2.Text = "0.0%"
            Me.TxtRatioJiritsu.Text = "0.0%"
        Else
            ' Example: 12 men out of 40 gives 0.3, printed as 30.0%. Each share is rounded
            ' separately, so related shares need not add up to exactly 100.0%.
            Me.TxtRatioMan.Text = d統計情報印刷.Round(CDec(TxtSumMan.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioWoman.Text = d統計情報印刷.Round(CDec(TxtSumWoman.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo1.Text = d統計情報印刷.Round(CDec(TxtSumKaigo1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo2.Text = d統計情報印刷.Round(CDec(TxtSumKaigo2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo3.Text = d統計情報印刷.Round(CDec(TxtSumKaigo3.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo4.Text = d統計情報印刷.Round(CDec(TxtSumKaigo4.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo5.Text = d統計情報印刷.Round(CDec(TxtSumKaigo5.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioShien1.Text = d統計情報印刷.Round(CDec(TxtSumShien1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioShien2.Text = d統計情報印刷.Round(CDec(TxtSumShien2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioJiritsu.Text = d統計情報印刷.Round(CDec(TxtSumJiritsu.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
        End If

    End Sub
End Class
