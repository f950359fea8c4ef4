' Builds the header of a municipality usage report as an ActiveReports section report, filling
' header text from the constructor's arguments. The constructor runs InitializeComponent first so
' the controls exist, then sets the service label, the period and base-date texts from the
' condition table, and the company office name. The period text depends on how the base date
' compares with the start and end dates. A long office name is wrapped onto two lines and its box
' is made taller.
Imports FCLib

Partial Public Class rpt市町村別利用状況表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Layout controls for the report sections; of these, the constructor sets only TxtService,
    ''' TxtPrintDate and TxtJigyosho, plus TxtHiduke.
    ''' </summary>
    Private WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line44 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents TxtSumFutan4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumFutan3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumFutan2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumFutan1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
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
    Private WithEvents TxtSumKoseihi As GrapeCity.ActiveReports.SectionReportModel.TextBox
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
    Private WithEvents Line61 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line62 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line63 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line64 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TxtRatioMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioFutan1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioFutan2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioFutan3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioFutan4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line66 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtService As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' 出力条件 must hold the keys 基準日, 開始日 and 終了日 with values DateJp.CDate can convert; 入所 and 短期入所
    ''' pick the service caption.
    ''' </summary>
    Public Sub New(出力条件 As Hashtable, 入所 As Boolean, 短期入所 As Boolean)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If 入所 = True Then TxtService.Text = "対象サービス：入所"
        ' This runs after the 入所 check, so when both flags are True the short-stay caption
        ' overwrites the residential one; when both are False the caption keeps its designer text.
        If 短期入所 = True Then TxtService.Text = "対象サービス：ショートステイ"

        '初期表示
        If DateJp.CDate(出力条件("基準日")).Equals(DateJp.CDate(出力条件("開始日"))) = True Then
            ' A single-day report, where base, start and end dates are all equal, gets one date
            ' followed by 現在 and no separate base-date line.
            If DateJp.CDate(出力条件("基準日")).Equals(DateJp.CDate(出力条件("終了日"))) = True Then
                ' Blanked here because TxtHiduke already shows the same date.
                Me.TxtPrintDate.Text = ""
                Me.TxtHiduke.Text = fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False) & "　現在"
            Else
                ' Base date equals the start date but the end date differs, so the range and the
                ' base date are both printed.
                Me.TxtPrintDate.Text = "基準日：" & fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False)
                Me.TxtHiduke.Text = fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("開始日")), False) & "～" _
                    & fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("終了日")), False)
            End If
        Else
            ' Whenever the base date differs from the start date, the output is the same as the
            ' inner Else branch: base date on its own line and start～end as the period.
            Me.TxtPrintDate.Text = "基準日：" & fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False)
            Me.TxtHiduke.Text = fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("開始日")), False) & "～" _
                & fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("終了日")), False)
        End If

        ' Get自社事業所名称 is called again in each branch rather than stored; every call is expected to
        ' give the same name.
        If Get自社事業所名称() Is Nothing Then
            Me.TxtJigyosho.Text = ""
        ElseIf Get自社事業所名称().Length < 20 Then
            Me.TxtJigyosho.Text = Get自社事業所名称()
        Else
            ' MakeSentence splits the name at a width of 20 with vbCrLf as the break, returning
            ' the pieces as an array.
            Dim WK() As String = MakeSentence(Get自社事業所名称(), 20, vbCrLf, False)
            ' Resizing to upper bound 2 keeps the first three elements, so indexes 1 and 2 always
            ' exist; elements beyond index 2 are dropped, and a missing element is Nothing, which
            ' concatenates as empty.
            ReDim Preserve WK(2)
            ' Elements 1 and 2 become the two printed lines, joined by a line break.
            Me.TxtJigyosho.Text = WK(1) & vbCrLf & WK(2)
            ' The box grows by 40% so the second line shows; for example a height of 0.2 becomes
            ' 0.28.
            Me.TxtJigyosho.Height = Me.TxtJigyosho.Height * 1.4F
        End If

    End Sub

End Class
