' Lays out a monthly trend report of business income as an ActiveReports section report, with one
' column per month up to 月数 plus total and average columns. The constructor stores the output
' conditions and the header and footer arrays, binds the detail text boxes to data fields, and
' fills the page title texts. At render time, the page header names the month columns and the
' detail format computes each row's averages from the bound totals. The group header and footer
' fill head counts and income totals from the arrays given to the constructor, not from the
' current record.
Imports FCLib
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt事業収入推移表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' 出力条件 must hold the keys 月数, 対象期間開始, 対象期間終了, 集計日 and 印刷日付. hdData and ftData are read from
    ''' index 1 to 月数, so each needs at least 月数 + 1 elements, and index 0 is never read.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Hashtable, ByVal hdData() As 事業収入推移表HDデータ, ByVal ftData() As 事業収入推移表FTデータ)

        'この呼び出しはデザイナーで必要です。
        InitializeComponent()
        '条件
        月数 = 出力条件("月数")
        期間開始 = 出力条件("対象期間開始")
        期間終了 = 出力条件("対象期間終了")
        集計日 = 出力条件("集計日")

        ' The format handlers read these arrays each time their sections render, so the arrays
        ' must stay filled for the report's whole run.
        hdデータ = hdData
        ftデータ = ftData

        '列ずれ対応のためプロパティで制御している項目を設定
        SetControlProperty()

        ' 印刷日付 is converted with CDate, so the value must be a date or a string that converts to
        ' one, or an exception is thrown here.
        TxtPrintDate.Text = "印刷日：" & fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)
        ' When the period starts in April and spans 12 months, it is shown as a single era fiscal
        ' year, for example "対象期間：…年度". Any other span is shown as a start and end year-month
        ' range.
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            ' Replace rewrites only that one era-year label. The labels for all other years are
            ' left unchanged.
            TxtHiduke.Text = "対象期間：" & fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            TxtHiduke.Text = "対象期間：" & fc.d日付関係.和暦YM(期間開始, False) & " ～ " & fc.d日付関係.和暦YM(期間終了, False)
        End If
        TxtShukeibi.Text = "集計日時：" & fc.d日付関係.和暦YMDHM(集計日)
        ' Get自社事業所名称 is called twice, once to test for Nothing and once to take the value. A
        ' Nothing result leaves the office name blank instead of assigning Nothing to Text.
        If Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        Else
            TxtJigyosho.Text = Get自社事業所名称()
        End If

    End Sub

    ''' <summary>
    ''' 列ずれ対応のためプロパティで制御している項目を設定
    ''' </summary>
    Private Sub SetControlProperty()
        ' This must run after InitializeComponent, so the controls exist, and after 月数 is set,
        ' because 月数 bounds the binding loop.
        Dim intI As Integer

        'ヘッダーの月ラベルを初期化
        For intI = 1 To 12
            ' All 12 month labels are cleared first. PageHeader_Format later fills only 1 to 月数,
            ' so the columns past 月数 stay blank. The names assume suffixes 1 to 12, so 月数 is
            ' expected within that range.
            CType(Me.PageHeader.Controls("Lbl月" & intI.ToString), Label).Text = ""
        Next

        'グループヘッダー及び明細の項目を設定
        For intI = 0 To GroupHeader1.Controls.Count - 1
            ' Only TextBox controls are cleared, so design-time placeholder text does not appear
            ' in columns that are left unbound or unfilled. Labels in these sections keep their
            ' text.
            If TypeOf GroupHeader1.Controls(intI) Is TextBox Then
                CType(GroupHeader1.Controls(intI), TextBox).Text = ""
            End If
        Next
        For intI = 0 To Detail.Controls.Count - 1
            If TypeOf Detail.Controls(intI) Is TextBox Then
                CType(Detail.Controls(intI), TextBox).Text = ""
                ' Every detail text box gets thousands separators, so a bound value of 1234567
                ' prints as 1,234,567.
                CType(Detail.Controls(intI), TextBox).OutputFormat = "#,##0"
            End If
        Next
        For intI = 0 To GroupFooter1.Controls.Count - 1
            If TypeOf GroupFooter1.Controls(intI) Is TextBox Then
                CType(GroupFooter1.Controls(intI), TextBox).Text = ""
            End If
        Next

        ' Grouping on 入所短期区分 makes ActiveReports start a new group whenever that field's value
        ' changes. The group header and footer handlers below then run once per group.
        Me.GroupHeader1.DataField = "入所短期区分"
        ' Only the first 月数 columns of each category get a DataField. The rest stay empty after
        ' the clearing loop above.
        For intI = 1 To 月数
            CType(Detail.Controls("Txt介護_保険請求額" & intI.ToString), ARControl).DataField = "介護_保険請求額" & intI.ToString
            CType(Detail.Controls("Txt介護_利用者負担額" & intI.ToString), ARControl).DataField = "介護_利用者負担額" & intI.ToString
            CType(Detail.Controls("Txt介護_公費請求額" & intI.ToString), ARControl).DataField = "介護_公費請求額" & intI.ToString
            CType(Detail.Controls("Txt介護_公費本人負担額" & intI.ToString), ARControl).DataField = "介護_公費本人負担額" & intI.ToString
            CType(Detail.Controls("Txt介護_社福軽減額" & intI.ToString), ARControl).DataField = "介護_社福軽減額" & intI.ToString
            CType(Detail.Controls("Txt介護_合計" & intI.ToString), ARControl).DataField = "介護_合計" & intI.ToString
            CType(Detail.Controls("Txt食費_保険請求額" & intI.ToString), ARControl).DataField = "食費_保険請求額" & intI.ToString
            CType(Detail.Controls("Txt食費_利用者負担額" & intI.ToString), ARControl).DataField = "食費_利用者負担額" & intI.ToString
            CType(Detail.Controls("Txt食費_公費請求額" & intI.ToString), ARControl).DataField = "食費_公費請求額" & intI.ToString
            CType(Detail.Controls("Txt食費_社福軽減額" & intI.ToString), ARControl).DataField = "食費_社福軽減額" & intI.ToString
            CType(Detail.Controls("Txt居住費_保険請求額" & intI.ToString), ARControl).DataField = "居住費_保険請求額" & intI.ToString
            CType(Detail.Controls("Txt居住費_利用者負担額" & intI.ToString), ARControl).DataField = "居住費_利用者負担額" & intI.ToString
            CType(Detail.Controls("Txt居住費_公費請求額" & intI.ToString), ARControl).DataField = "居住費_公費請求額" & intI.ToString
            CType(Detail.Controls("Txt居住費_社福軽減額" & intI.ToString), ARControl).DataField = "居住費_社福軽減額" & intI.ToString
            CType(Detail.Controls("Txt特定_保険請求額" & intI.ToString), ARControl).DataField = "特定_保険請求額" & intI.ToString
            CType(Detail.Controls("Txt特定_利用者負担額" & intI.ToString), ARControl).DataField = "特定_利用者負担額" & intI.ToString
            CType(Detail.Controls("Txt特定_公費請求額" & intI.ToString), ARControl).DataField = "特定_公費請求額" & intI.ToString
            CType(Detail.Controls("Txt特定_公費本人負担額" & intI.ToString), ARControl).DataField = "特定_公費本人負担額" & intI.ToString
            CType(Detail.Controls("Txt特定_社福軽減額" & intI.ToString), ARControl).DataField = "特定_社福軽減額" & intI.ToString
            CType(Detail.Controls("Txt特定_合計" & intI.ToString), ARControl).DataField = "特定_合計" & intI.ToString
            CType(Detail.Controls("Txt介護度_合計" & intI.ToString), ARControl).DataField = "介護度_合計" & intI.ToString
        Next


        ' The row label and the total column are bound once, outside the month loop. Detail_Format
        ' reads these same field names to compute the averages.
        Me.Txt要介護度.DataField = "要介護度"
        Me.Txt介護_保険請求額合計.DataField = "介護_保険請求額合計"
        Me.Txt介護_利用者負担額合計.DataField = "介護_利用者負担額合計"
        Me.Txt介護_公費請求額合計.DataField = "介護_公費請求額合計"
        Me.Txt介護_公費本人負担額合計.DataField = "介護_公費本人負担額合計"
        Me.Txt介護_社福軽減額合計.DataField = "介護_社福軽減額合計"
        ' The total boxes for the three 合計 categories bind to the fields without the extra suffix,
        ' here 介護_合計. Detail_Format divides the same field names.
        Me.Txt介護_合計合計.DataField = "介護_合計"
        Me.Txt食費_保険請求額合計.DataField = "食費_保険請求額合計"
        Me.Txt食費_利用者負担額合計.DataField = "食費_利用者負担額合計"
        Me.Txt食費_公費請求額合計.DataField = "食費_公費請求額合計"
        Me.Txt食費_社福軽減額合計.DataField = "食費_社福軽減額合計"
        Me.Txt居住費_保険請求額合計.DataField = "居住費_保険請求額合計"
        Me.Txt居住費_利用者負担額合計.DataField = "居住費_利用者負担額合計"
        Me.Txt居住費_公費請求額合計.DataField = "居住費_公費請求額合計"
        Me.Txt居住費_社福軽減額合計.DataField = "居住費_社福軽減額合計"
        Me.Txt特定_保険請求額合計.DataField = "特定_保険請求額合計"
        Me.Txt特定_利用者負担額合計.DataField = "特定_利用者負担額合計"
        Me.Txt特定_公費請求額合計.DataField = "特定_公費請求額合計"
        Me.Txt特定_公費本人負担額合計.DataField = "特定_公費本人負担額合計"
        Me.Txt特定_社福軽減額合計.DataField = "特定_社福軽減額合計"
        Me.Txt特定_合計合計.DataField = "特定_合計"
        Me.Txt介護度_合計合計.DataField = "介護度_合計"
    End Sub

    ''' <summary>
    ''' Fills the head-count rows for each month from hdデータ and sums them across months for the
    ''' total and average columns.
    ''' </summary>
    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
        Dim data As 事業収入推移表HDデータ
        ' The accumulator is created anew on every format, so sums from an earlier group do not
        ' carry into the next one.
        data = New 事業収入推移表HDデータ
        For intI As Integer = 1 To 月数
            CType(Me.GroupHeader1.Controls("Txt利用実人数" & intI.ToString), TextBox).Value = hdデータ(intI).利用実人数.ToString("#,##0")
            CType(Me.GroupHeader1.Controls("Txt利用延べ人数" & intI.ToString), TextBox).Value = hdデータ(intI).利用延べ人数.ToString("#,##0")
            CType(Me.GroupHeader1.Controls("Txt外泊日数" & intI.ToString), TextBox).Value = hdデータ(intI).入院外泊日数.ToString("#,##0")
            CType(Me.GroupHeader1.Controls("Txt社福軽減実人数" & intI.ToString), TextBox).Value = hdデータ(intI).社福軽減対象実人数.ToString("#,##0")
            CType(Me.GroupHeader1.Controls("Txt社福軽減延べ人数" & intI.ToString), TextBox).Value = hdデータ(intI).社福軽減対象延べ人数.ToString("#,##0")

            data.利用実人数 = data.利用実人数 + hdデータ(intI).利用実人数
            data.利用延べ人数 = data.利用延べ人数 + hdデータ(intI).利用延べ人数
            data.入院外泊日数 = data.入院外泊日数 + hdデータ(intI).入院外泊日数
            data.社福軽減対象実人数 = data.社福軽減対象実人数 + hdデータ(intI).社福軽減対象実人数
            data.社福軽減対象延べ人数 = data.社福軽減対象延べ人数 + hdデータ(intI).社福軽減対象延べ人数

        Next
        Me.Txt利用実人数合計.Value = data.利用実人数.ToString("#,##0")
        Me.Txt利用延べ人数合計.Value = data.利用延べ人数.ToString("#,##0")
        Me.Txt外泊日数合計.Value = data.入院外泊日数.ToString("#,##0")
        Me.Txt社福軽減実人数合計.Value = data.社福軽減対象実人数.ToString("#,##0")
        Me.Txt社福軽減延べ人数合計.Value = data.社福軽減対象延べ人数.ToString("#,##0")

        ' The averages divide by 月数 and show one decimal place. For example, a total of 30 over 12
        ' months prints as 2.5.
        Me.Txt利用実人数平均.Value = (data.利用実人数 / 月数).ToString("#,##0.0")
        Me.Txt利用延べ人数平均.Value = (data.利用延べ人数 / 月数).ToString("#,##0.0")
        Me.Txt外泊日数平均.Value = (data.入院外泊日数 / 月数).ToString("#,##0.0")
        Me.Txt社福軽減実人数平均.Value = (data.社福軽減対象実人数 / 月数).ToString("#,##0.0")
        Me.Txt社福軽減延べ人数平均.Value = (data.社福軽減対象延べ人数 / 月数).ToString("#,##0.0")

    End Sub

    ''' <summary>
    ''' Fills the ancillary-service, grand-total and prior-year rows for each month from ftデータ,
    ''' along with the year-over-year ratio and the total and average columns.
    ''' </summary>
    Private Sub GroupFooter1_Format(sender As Object, e As EventArgs) Handles GroupFooter1.Format
        Dim data As 事業収入推移表FTデータ
        data = New 事業収入推移表FTデータ

        For intI As Integer = 1 To 月数

            CType(Me.GroupFooter1.Controls("Txt付帯サービス" & intI.ToString), TextBox).Value = ftデータ(intI).付帯サービス.ToString("#,##0")
            CType(Me.GroupFooter1.Controls("Txt総合計" & intI.ToString), TextBox).Value = ftデータ(intI).合計.ToString("#,##0")
            CType(Me.GroupFooter1.Controls("Txt前年" & intI.ToString), TextBox).Value = ftデータ(intI).前年合計.ToString("#,##0")
            ' The ratio is shown only when the prior year is positive, which avoids dividing by
            ' zero. For example, 110 against 100 prints as 110.0%, and a prior value of 0 leaves
            ' the box blank.
            If ftデータ(intI).前年合計 > 0 Then
                CType(Me.GroupFooter1.Controls("Txt対前年比" & intI.ToString), TextBox).Value = (ftデータ(intI).合計 / ftデータ(intI).前年合計).ToString("0.0%")
            Else
                CType(Me.GroupFooter1.Controls("Txt対前年比" & intI.ToString), TextBox).Value = ""
            End If

            data.付帯サービス = data.付帯サービス + ftデータ(intI).付帯サービス
            data.合計 = data.合計 + ftデータ(intI).合計
            data.前年合計 = data.前年合計 + ftデータ(intI).前年合計

        Next

        Me.Txt付帯サービス合計.Value = data.付帯サービス.ToString("#,##0")
        Me.Txt総合計合計.Value = data.合計.ToString("#,##0")
        Me.Txt前年合計.Value = data.前年合計.ToString("#,##0")
        ' The total ratio uses the summed values, not an average of the monthly ratios.
        If data.前年合計 > 0 Then
            Me.Txt対前年比合計.Value = (data.合計 / data.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比合計.Value = ""
        End If

        ' The footer averages round to whole numbers, unlike the header averages, which keep one
        ' decimal.
        Me.Txt付帯サービス平均.Value = (data.付帯サービス / 月数).ToString("#,##0")
        Me.Txt総合計平均.Value = (data.合計 / 月数).ToString("#,##0")
        Me.Txt前年平均.Value = (data.前年合計 / 月数).ToString("#,##0")
        ' Both sums are divided by the same 月数, so the average ratio always equals the total
        ' ratio. For example, 1200/12 against 1000/12 gives 120.0%, the same as 1200 against 1000.
        If data.前年合計 > 0 Then
            Me.Txt対前年比平均.Value = (data.合計 / data.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比平均.Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Runs for each page and names the month columns from the current record's fields, so the 請求年月
    ''' fields must be present in the data source.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        For intI As Integer = 1 To 月数
            ' Label n receives NJGetM月's result for the field 請求年月n. The loop stops at 月数, leaving
            ' the labels past it blank as cleared in SetControlProperty.
            CType(Me.PageHeader.Controls("Lbl月" & intI.ToString), Label).Text = 年次報告集計資料共通.NJGetM月(Me.Fields, "請求年月" & intI.ToString, True)
        Next

    End Sub

    ''' <summary>
    ''' Runs for each detail record. Each category's average is the row's bound total field, read
    ''' with NJGetInt, divided by 月数.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format


        ' The result is rounded to a whole number by the "#,##0" format. For example, a total of
        ' 100000 over 12 months prints as 8,333.
        Me.Txt介護_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "介護_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt介護_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "介護_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt介護_公費請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "介護_公費請求額合計") / 月数).ToString("#,##0")
        Me.Txt介護_公費本人負担額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "介護_公費本人負担額合計") / 月数).ToString("#,##0")
        Me.Txt介護_社福軽減額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "介護_社福軽減額合計") / 月数).ToString("#,##0")
        Me.Txt介護_合計平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "介護_合計") / 月数).ToString("#,##0")
        Me.Txt食費_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "食費_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt食費_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "食費_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt食費_公費請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "食費_公費請求額合計") / 月数).ToString("#,##0")
        Me.Txt食費_社福軽減額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "食費_社福軽減額合計") / 月数).ToString("#,##0")

        Me.Txt居住費_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "居住費_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt居住費_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "居住費_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt居住費_公費請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "居住費_公費請求額合計") / 月数).ToString("#,##0")
        Me.Txt居住費_社福軽減額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "居住費_社福軽減額合計") / 月数).ToString("#,##0")

        Me.Txt特定_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "特定_保険請求額合計") / 月数).ToString("#,##0")
        Me.Txt特定_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "特定_利用者負担額合計") / 月数).ToString("#,##0")
        Me.Txt特定_公費請求額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "特定_公費請求額合計") / 月数).ToString("#,##0")
        Me.Txt特定_公費本人負担額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "特定_公費本人負担額合計") / 月数).ToString("#,##0")
        Me.Txt特定_社福軽減額平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "特定_社福軽減額合計") / 月数).ToString("#,##0")
        Me.Txt特定_合計平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "特定_合計") / 月数).ToString("#,##0")
        ' The average for the care-level total uses the same field as its total box, 介護度_合計.
        Me.Txt介護度_合計平均.Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "介護度_合計") / 月数).ToString("#,##0")
    End Sub
End Class
