' Builds the short-stay business income trend report from an output-condition Hashtable and two
' data arrays. The constructor first copies the month count, period and aggregation date into
' fields. It then calls SetControlProperty and fills the page header texts. SetControlProperty
' blanks the static text controls, groups on 入所短期区分 and binds Detail text boxes to month-suffixed
' field names for months 1 through 月数. GroupHeader1_Format writes per-month head counts, totals
' and averages straight from the hdデータ array into the header controls. 月数 is assigned before
' SetControlProperty runs, and both binding and header filling depend on it.
Imports GrapeCity.ActiveReports.Document

Partial Public Class rpt事業収入推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Line and label controls of the layout; of these, only TxtShukeibi is written by this code,
    ''' receiving the aggregation timestamp in the constructor.
    ''' </summary>
    Private WithEvents Line105 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line106 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line107 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line108 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line109 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line110 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line111 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line112 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line113 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line114 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line115 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line116 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line117 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line118 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line119 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line120 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line121 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line122 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line123 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line124 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line125 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line126 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line127 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line128 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line129 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line130 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line131 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line132 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line133 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line134 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line135 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line136 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line137 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line138 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line139 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line140 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="出力条件"></param>
    ''' <remarks></remarks>
    Public Sub New(出力条件 As Hashtable, hdData As 事業収入推移表HDデータ(), ftData As 事業収入推移表FTデータ())

        '呼び出し
        MyBase.New()

        'InitializeComponent()呼び出しは、
        'InitializeComponent()の初期化
        InitializeComponent()

        '**コード追加開始2010/05/26**************************************************************
        '選択月数
        月数 = CInt(出力条件("月数"))

        '対象期間開始
        期間開始 = CDate(出力条件("対象期間開始"))

        '対象期間終了
        期間終了 = CDate(出力条件("対象期間終了"))

        '集計日
        集計日 = CDate(出力条件("集計日"))

        ' GroupHeader1_Format reads hdデータ at indexes 1 through 月数, so the array needs at least 月数
        ' + 1 elements; index 0 is never read here.
        hdデータ = hdData
        ftデータ = ftData

        '静的項目名セット
        SetControlProperty()

        '印刷日付
        TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)

        '対象期間
        If (期間開始.Month.Equals(4) AndAlso 月数.Equals(12)) Then
            ' An April start with a 12-month span is shown as a single fiscal year ending in 度,
            ' and the literal 平成31年 in the result is replaced by 令和元年.
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            ' Any other start month or span is shown as a start year-month to end year-month
            ' range.
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If

        ' The aggregation date from the conditions is shown down to hour and minute in the page
        ' header.
        TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)

        '事業所名セット
        If Get自社事業所名称() Is Nothing Then
            ' A Nothing name leaves the header blank; otherwise the name is fetched a second time
            ' and shown.
            TxtJigyosho.Text = ""
        Else
            TxtJigyosho.Text = Get自社事業所名称()
        End If
        '**コード追加終了2010/05/26**************************************************************

    End Sub
#End Region
    ''' <summary>
    ''' 静的項目名セット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlProperty()

        '月項目
        For i As Integer = 1 To 12
            ' All twelve month labels, Lbl月1 through Lbl月12, are blanked whatever 月数 is, and
            ' nothing in this class refills them.
            CType(PageHeader.Controls("Lbl月" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = ""
        Next

        '一般定員系
        For i As Integer = 0 To GroupHeader1.Controls.Count - 1
            ' Only text boxes are cleared, so labels and lines in the section keep their
            ' design-time content.
            If TypeOf GroupHeader1.Controls(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupHeader1.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next

        '明細項目
        For i As Integer = 0 To Detail.Controls.Count - 1
            If TypeOf Detail.Controls(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(Detail.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
                ' Detail amounts print with thousands separators, e.g. a bound value of 1234567
                ' appears as 1,234,567.
                CType(Detail.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).OutputFormat = "#,##0"
            End If
        Next

        'フッター
        For i As Integer = 0 To GroupFooter1.Controls.Count - 1
            If TypeOf GroupFooter1.Controls(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupFooter1.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next

        'グループ
        GroupHeader1.DataField = "入所短期区分"

        'データフィールドセット
        For i As Integer = 1 To 月数
            'Detail
            CType(Detail.Controls("Txt介護_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_保険請求額" & i.ToString
            ' Month i's text boxes bind to fields ending in i. With 月数 = 6, only suffixes 1 to 6
            ' are bound, and boxes 7 upward keep the blank text set above. If a control with some
            ' suffix is absent, CType yields Nothing and setting DataField throws.
            CType(Detail.Controls("Txt介護_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt介護_公費請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_公費請求額" & i.ToString
            CType(Detail.Controls("Txt介護_公費本人負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_公費本人負担額" & i.ToString
            CType(Detail.Controls("Txt介護_社福軽減額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_社福軽減額" & i.ToString
            CType(Detail.Controls("Txt介護_合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_合計" & i.ToString
            CType(Detail.Controls("Txt食費_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "食費_保険請求額" & i.ToString
            CType(Detail.Controls("Txt食費_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "食費_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt食費_社福軽減額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "食費_社福軽減額" & i.ToString
            CType(Detail.Controls("Txt居住費_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "居住費_保険請求額" & i.ToString
            CType(Detail.Controls("Txt居住費_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "居住費_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt居住費_社福軽減額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "居住費_社福軽減額" & i.ToString
            CType(Detail.Controls("Txt特定_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "特定_保険請求額" & i.ToString
            CType(Detail.Controls("Txt特定_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "特定_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt特定_社福軽減額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "特定_社福軽減額" & i.ToString
            CType(Detail.Controls("Txt特定_合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "特定_合計" & i.ToString
            CType(Detail.Controls("Txt介護度_合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護度_合計" & i.ToString
        Next

        ' 要介護度 is the Detail row label, bound once rather than per month.
        Txt要介護度.DataField = "要介護度"
        '明細
        Txt介護_保険請求額合計.DataField = "介護_保険請求額合計"
        Txt介護_利用者負担額合計.DataField = "介護_利用者負担額合計"
        Txt介護_公費請求額合計.DataField = "介護_公費請求額合計"
        Txt介護_公費本人負担額合計.DataField = "介護_公費本人負担額合計"
        Txt介護_社福軽減額合計.DataField = "介護_社福軽減額合計"
        ' Most total columns bind to fields ending in 合計. Txt介護_合計合計, Txt特定_合計合計 and Txt介護度_合計合計
        ' instead bind to 介護_合計, 特定_合計 and 介護度_合計, which have no month suffix.
        Txt介護_合計合計.DataField = "介護_合計"
        Txt食費_保険請求額合計.DataField = "食費_保険請求額合計"
        Txt食費_利用者負担額合計.DataField = "食費_利用者負担額合計"
        Txt食費_社福軽減額合計.DataField = "食費_社福軽減額合計"
        Txt居住費_保険請求額合計.DataField = "居住費_保険請求額合計"
        Txt居住費_利用者負担額合計.DataField = "居住費_利用者負担額合計"
        Txt居住費_社福軽減額合計.DataField = "居住費_社福軽減額合計"
        Txt特定_保険請求額合計.DataField = "特定_保険請求額合計"
        Txt特定_利用者負担額合計.DataField = "特定_利用者負担額合計"
        Txt特定_社福軽減額合計.DataField = "特定_社福軽減額合計"
        Txt特定_合計合計.DataField = "特定_合計"
        Txt介護度_合計合計.DataField = "介護度_合計"

    End Sub

    ''' <summary>
    ''' Runs each time a group header for a 入所短期区分 value is formatted. The figures come only from
    ''' hdデータ, not from the group's data, so every group header shows the same head counts.
    ''' </summary>
    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
        ' A fresh instance is the accumulator, so totals restart on every header format instead of
        ' carrying over between groups.
        Dim tTotal As New 事業収入推移表HDデータ
        For i As Integer = 1 To 月数
            ' Values are set as preformatted strings rather than bound, e.g. 1200 people shows as
            ' 1,200.
            CType(GroupHeader1.Controls("Txt利用実人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(i).利用実人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt利用延べ人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(i).利用延べ人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt社福軽減実人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(i).社福軽減対象実人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt社福軽減延べ人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(i).社福軽減対象延べ人数.ToString("#,##0")
            ' Each month's counts are added to the running totals in the same pass that displays
            ' them.
            tTotal.利用実人数 += hdデータ(i).利用実人数
            tTotal.利用延べ人数 += hdデータ(i).利用延べ人数
            tTotal.社福軽減対象実人数 += hdデータ(i).社福軽減対象実人数
            tTotal.社福軽減対象延べ人数 += hdデータ(i).社福軽減対象延べ人数
        Next
        ' Totals cover only months 1 through 月数, matching the columns that were filled.
        Txt利用実人数合計.Value = tTotal.利用実人数.ToString("#,##0")
        Txt利用延べ人数合計.Value = tTotal.利用延べ人数.ToString("#,##0")
        Txt社福軽減実人数合計.Value = tTotal.社福軽減対象実人数.ToString("#,##0")
        Txt社福軽減延べ人数合計.Value = tTotal.社福軽減対象延べ人数.ToString("#,##0")
        ' The average divides the total by 月数 with VB's non-truncating /, keeping one decimal
        ' place. For example, counts of 10, 12 and 15 over 月数 = 3 give 37 / 3, shown as 12.3.
        Txt利用実人数平均.Value = (tTotal.利用実人数 / 月数).ToString("#,##0.0")
        Txt利用延べ人数平均.Value = (tTotal.利用延べ人数 / 月数).ToString("#,##0.0")
        Txt社福軽減実人数平均.Value = (tTotal.社福軽減対象実人数 / 月数).ToString("#,##0.0")
        Txt社福軽減延べ人数平均.Value = (tTotal.社福軽減対象延べ人数 / 月数).ToString("#,##0.0")
    End Sub
End Class
