' Builds a monthly revenue-trend table as an ActiveReports section report, grouped by 入所短期区分, with
' one column per month plus total and average columns. The constructor reads the month count,
' period, aggregation date and print date from a Hashtable, and keeps the per-month header and
' footer arrays. It sets 月数 before calling SetControlProperty, which blanks the layout and binds
' the detail text boxes to fields suffixed 1 to 月数. While the report renders, the Format handlers
' fill month labels and detail averages from the current Fields, and fill the usage counts from
' hdデータ and the revenue totals from ftデータ. Both arrays are read at indexes 1 to 月数.
Imports FCLib.fc.d日付関係
Imports FCLib
Imports fc2帳票
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt事業収入推移表_老健短期
    Inherits GrapeCity.ActiveReports.SectionReport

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
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Receives the formatted aggregation date and time in the constructor.
    ''' </summary>
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' Each 出力条件 value is converted with CInt or CDate. The arrays are read later by the Format
    ''' handlers, so they must stay filled until the report has run.
    ''' </summary>
    Public Sub New(出力条件 As Hashtable, hdData As 事業収入推移表HDデータ(), ftData As 事業収入推移表FTデータ())
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        月数 = CInt(出力条件("月数"))
        期間開始 = CDate(出力条件("対象期間開始"))
        期間終了 = CDate(出力条件("対象期間終了"))
        集計日 = CDate(出力条件("集計日"))

        ' Only the array references are kept. Changes the caller makes before rendering will show
        ' up in the report.
        Me.hdデータ = hdData
        Me.ftデータ = ftData

        ' Must come after 月数 is assigned, because SetControlProperty binds only columns 1 to 月数.
        SetControlProperty()

        TxtPrintDate.Text = "印刷日：" & fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)
        ' A 12-month period starting in April is shown as a single fiscal year ending in 度. If the
        ' formatter yields 平成31年, it becomes 令和元年, so a period starting 2019-04 reads 令和元年度. Any
        ' other start month or month count prints a start ～ end year-month range.
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            TxtHiduke.Text = "対象期間：" & fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            TxtHiduke.Text = "対象期間：" & fc.d日付関係.和暦YM(期間開始, False) & " ～ " & fc.d日付関係.和暦YM(期間終了, False)
        End If
        TxtShukeibi.Text = "集計日時：" & fc.d日付関係.和暦YMDHM(集計日)
        ' A Nothing name leaves the text box empty. The lookup is called a second time to fill the
        ' text.
        If mBrivariaModule.Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        Else
            TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
        End If

    End Sub

    ''' <summary>
    ''' Every month label from 1 to 12 and every text box in the group header, detail and group
    ''' footer starts empty. Detail text boxes also get the "#,##0" format. Only months 1 to 月数 are
    ''' then bound to fields, so unused columns of a shorter period print blank.
    ''' </summary>
    Private Sub SetControlProperty()
        Dim i As Integer

        For i = 1 To 12
            ' Expects labels named Lbl月1 to Lbl月12. A missing name gives Nothing from the lookup,
            ' and setting Text on it fails.
            CType(PageHeader.Controls("Lbl月" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = ""
        Next i
        For i = 0 To GroupHeader1.Controls.Count - 1
            If TypeOf (GroupHeader1.Controls.Item(i)) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupHeader1.Controls.Item(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next i
        For i = 0 To Detail.Controls.Count - 1
            If TypeOf Detail.Controls.Item(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(Detail.Controls.Item(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
                ' Bound detail amounts print with thousands separators. The averages set later
                ' arrive already formatted as strings.
                CType(Detail.Controls.Item(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).OutputFormat = "#,##0"
            End If
        Next i
        For i = 0 To GroupFooter1.Controls.Count - 1
            If TypeOf (GroupFooter1.Controls.Item(i)) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupFooter1.Controls.Item(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next i

        ' Grouping on this field starts a new header and footer pair whenever its value changes
        ' between consecutive records. This drives how often the two group Format handlers run.
        GroupHeader1.DataField = "入所短期区分"

        ' The caption changes with the product edition reported by fc.Is老健版.
        If fc.Is老健版 Then
            Lbl特別療養費.Text = "特別療養費"
        Else
            Lbl特別療養費.Text = "特別診療費"
        End If

        ' Each control name and field name takes the month number as a suffix, so month 3 binds
        ' Txt介護_保険請求額3 to 介護_保険請求額3. A 月数 above 12 would look up controls the layout lacks.
        For i = 1 To 月数
            CType(Detail.Controls("Txt介護_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_保険請求額" & i.ToString
            CType(Detail.Controls("Txt介護_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt介護_公費請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_公費請求額" & i.ToString
            CType(Detail.Controls("Txt介護_公費本人負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_公費本人負担額" & i.ToString
            CType(Detail.Controls("Txt介護_合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_合計" & i.ToString
            CType(Detail.Controls("Txt療養費_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "療養費_保険請求額" & i.ToString
            CType(Detail.Controls("Txt療養費_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "療養費_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt療養費_公費請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "療養費_公費請求額" & i.ToString
            CType(Detail.Controls("Txt療養費_公費本人負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "療養費_公費本人負担額" & i.ToString
            CType(Detail.Controls("Txt療養費_合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "療養費_合計" & i.ToString
            CType(Detail.Controls("Txt食費_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "食費_保険請求額" & i.ToString
            CType(Detail.Controls("Txt食費_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "食費_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt居住費_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "居住費_保険請求額" & i.ToString
            CType(Detail.Controls("Txt居住費_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "居住費_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt特定_保険請求額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "特定_保険請求額" & i.ToString
            CType(Detail.Controls("Txt特定_利用者負担額" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "特定_利用者負担額" & i.ToString
            CType(Detail.Controls("Txt特定_合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "特定_合計" & i.ToString
            CType(Detail.Controls("Txt介護度_合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護度_合計" & i.ToString
        Next i
        ' The total column binds to fields without a month suffix. The total-of-totals boxes, such
        ' as Txt介護_合計合計, use the plain 介護_合計 field, which Detail_Format also averages.
        CType(Txt要介護度, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "要介護度"
        CType(Txt介護_保険請求額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "介護_保険請求額合計"
        CType(Txt介護_利用者負担額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "介護_利用者負担額合計"
        CType(Txt介護_公費請求額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "介護_公費請求額合計"
        CType(Txt介護_公費本人負担額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "介護_公費本人負担額合計"
        CType(Txt介護_合計合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "介護_合計"
        CType(Txt療養費_保険請求額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "療養費_保険請求額合計"
        CType(Txt療養費_利用者負担額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "療養費_利用者負担額合計"
        CType(Txt療養費_公費請求額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "療養費_公費請求額合計"
        CType(Txt療養費_公費本人負担額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "療養費_公費本人負担額合計"
        CType(Txt療養費_合計合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "療養費_合計"
        CType(Txt食費_保険請求額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "食費_保険請求額合計"
        CType(Txt食費_利用者負担額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "食費_利用者負担額合計"
        CType(Txt居住費_保険請求額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "居住費_保険請求額合計"
        CType(Txt居住費_利用者負担額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "居住費_利用者負担額合計"
        CType(Txt特定_保険請求額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "特定_保険請求額合計"
        CType(Txt特定_利用者負担額合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "特定_利用者負担額合計"
        CType(Txt特定_合計合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "特定_合計"
        CType(Txt介護度_合計合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "介護度_合計"
    End Sub

    ''' <summary>
    ''' Fills the usage-count row of each group header from hdデータ. The array is indexed only by
    ''' month, so every group header shows the same counts.
    ''' </summary>
    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) _
            Handles GroupHeader1.Format

        ' A new instance serves only as the accumulator for the two sums.
        Dim 合計 As New 事業収入推移表HDデータ
        For i As Integer = 1 To 月数
            ' Values are set as pre-formatted strings rather than through a DataField, so the
            ' "#,##0" format is applied here.
            CType(GroupHeader1.Controls("Txt利用実人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(i).利用実人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt利用延べ人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(i).利用延べ人数.ToString("#,##0")
            合計.利用実人数 += hdデータ(i).利用実人数
            合計.利用延べ人数 += hdデータ(i).利用延べ人数
        Next i
        Txt利用実人数合計.Value = 合計.利用実人数.ToString("#,##0")
        Txt利用延べ人数合計.Value = 合計.利用延べ人数.ToString("#,##0")
        ' The average keeps one decimal. For example, a total of 30 over 12 months prints 2.5.
        Txt利用実人数平均.Value = (合計.利用実人数 / 月数).ToString("#,##0.0")
        Txt利用延べ人数平均.Value = (合計.利用延べ人数 / 月数).ToString("#,##0.0")

    End Sub

    ''' <summary>
    ''' Fills the group footer from ftデータ: ancillary services, grand total, prior-year total and the
    ''' year-on-year ratio for each month, then totals and averages.
    ''' </summary>
    Private Sub GroupFooter1_Format(sender As Object, e As EventArgs) _
            Handles GroupFooter1.Format

        Dim 合計 As New 事業収入推移表FTデータ
        For i As Integer = 1 To 月数
            CType(GroupFooter1.Controls("Txt付帯サービス" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).付帯サービス.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt総合計" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).合計.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt前年" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(i).前年合計.ToString("#,##0")
            ' When the prior year has no positive total, the ratio cell is left empty instead of
            ' dividing. With 110,000 this year against 100,000 the previous year, the cell reads
            ' 110.0%.
            If ftデータ(i).前年合計 > 0 Then
                CType(GroupFooter1.Controls("Txt対前年比" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (ftデータ(i).合計 / ftデータ(i).前年合計).ToString("0.0%")
            Else
                CType(GroupFooter1.Controls("Txt対前年比" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""
            End If
            合計.付帯サービス += ftデータ(i).付帯サービス
            合計.合計 += ftデータ(i).合計
            合計.前年合計 += ftデータ(i).前年合計
        Next i
        Txt付帯サービス合計.Value = 合計.付帯サービス.ToString("#,##0")
        Txt総合計合計.Value = 合計.合計.ToString("#,##0")
        Txt前年合計.Value = 合計.前年合計.ToString("#,##0")
        ' The total ratio is the ratio of the summed amounts, not an average of the monthly
        ' ratios.
        If 合計.前年合計 > 0 Then
            Txt対前年比合計.Value = (合計.合計 / 合計.前年合計).ToString("0.0%")
        Else
            Txt対前年比合計.Value = ""
        End If
        ' Monthly averages are rounded by the format to whole numbers. For example, 1,200,006 over
        ' 12 months prints 100,001.
        Txt付帯サービス平均.Value = (合計.付帯サービス / 月数).ToString("#,##0")
        Txt総合計平均.Value = (合計.合計 / 月数).ToString("#,##0")
        Txt前年平均.Value = (合計.前年合計 / 月数).ToString("#,##0")
        ' Both sums would be divided by the same 月数, so the average ratio equals the total ratio
        ' and reuses that formula.
        If 合計.前年合計 > 0 Then
            Txt対前年比平均.Value = (合計.合計 / 合計.前年合計).ToString("0.0%")
        Else
            Txt対前年比平均.Value = ""
        End If

    End Sub

    ''' <summary>
    ''' Runs for each page, so the month captions come from the current record's 請求年月1 to 請求年月月数
    ''' fields through NJGetM月. Labels beyond 月数 keep the blank set in SetControlProperty.
    ''' </summary>
    Private Sub PageHeader_Format(sender As Object, e As EventArgs) _
            Handles PageHeader.Format

        For i As Integer = 1 To 月数
            CType(PageHeader.Controls("Lbl月" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text =
                        年次報告集計資料共通.NJGetM月(Me.Fields, "請求年月" & i.ToString, True)
        Next i

    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) _
            Handles Detail.Format

        ' Each detail row's average is its total field, read with NJGetInt, divided by 月数. The
        ' division is fractional and is then rounded to a whole number by "#,##0". For example,
        ' 1,200,005 over 12 gives 100,000.4, which prints as 100,000.
        Txt介護_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_保険請求額合計") / 月数).ToString("#,##0")
        Txt介護_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_利用者負担額合計") / 月数).ToString("#,##0")
        Txt介護_公費請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_公費請求額合計") / 月数).ToString("#,##0")
        Txt介護_公費本人負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_公費本人負担額合計") / 月数).ToString("#,##0")
        ' The 合計 fields here have no month suffix and hold the row's grand total for that
        ' category, matching the bindings set in SetControlProperty.
        Txt介護_合計平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_合計") / 月数).ToString("#,##0")
        Txt療養費_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "療養費_保険請求額合計") / 月数).ToString("#,##0")
        Txt療養費_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "療養費_利用者負担額合計") / 月数).ToString("#,##0")
        Txt療養費_公費請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "療養費_公費請求額合計") / 月数).ToString("#,##0")
        Txt療養費_公費本人負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "療養費_公費本人負担額合計") / 月数).ToString("#,##0")
        Txt療養費_合計平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "療養費_合計") / 月数).ToString("#,##0")
        Txt食費_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "食費_保険請求額合計") / 月数).ToString("#,##0")
        Txt食費_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "食費_利用者負担額合計") / 月数).ToString("#,##0")
        Txt居住費_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "居住費_保険請求額合計") / 月数).ToString("#,##0")
        Txt居住費_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "居住費_利用者負担額合計") / 月数).ToString("#,##0")
        Txt特定_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "特定_保険請求額合計") / 月数).ToString("#,##0")
        Txt特定_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "特定_利用者負担額合計") / 月数).ToString("#,##0")
        Txt特定_合計平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "特定_合計") / 月数).ToString("#,##0")
        ' The care-level total is averaged the same way, giving the average per month across the
        ' period.
        Txt介護度_合計平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護度_合計") / 月数).ToString("#,##0")

    End Sub

End Class
