' Builds a section report of monthly business income for up to twelve months: count rows in each
' group header, care billing rows in the detail band, and ancillary-service and year-on-year rows
' in each group footer. The constructor reads the month count, period, aggregation time and print
' date from the condition table and keeps the header and footer arrays. It then calls
' SetControlProperty, which blanks the designer text and binds detail text boxes to numbered
' fields for the months in use. During rendering, the Format handlers fill the month captions from
' the current record, write per-month values, totals and averages from the two arrays into the
' group bands, and compute detail averages from bound total fields. The month count is shared
' state: the binding, fill and averaging steps all loop over or divide by it, so it must be set
' before SetControlProperty or any handler runs.
Partial Public Class rpt事業収入推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Receives the aggregation date-time text, which is set at the end of the constructor.
    ''' </summary>
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label

#Region " コンストラクタ処理 "
    ''' <summary>
    ''' Expects the keys 月数, 対象期間開始, 対象期間終了, 集計日 and 印刷日付 in the condition table. Both arrays are
    ''' read at indexes 1 through 月数, so each needs at least 月数 + 1 elements, and index 0 is never
    ''' read.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Hashtable, ByVal hdData() As 事業収入推移表HDデータ, ByVal ftData() As 事業収入推移表FTデータ)
        MyBase.New()
        InitializeComponent()

        月数 = CInt(出力条件("月数"))
        期間開始 = CDate(出力条件("対象期間開始"))
        期間終了 = CDate(出力条件("対象期間終了"))
        Me.集計日 = CDate(出力条件("集計日"))
        Me.hdデータ = hdData
        Me.ftデータ = ftData

        ' Runs after InitializeComponent so that the named band controls exist. It wipes designer
        ' text, so any text set below must come after this call.
        Me.SetControlProperty()

        Me.TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)

        ' A full year starting in April with 12 months prints as a single era year followed by 度,
        ' and the Replace swaps that one era-year text for the new era's first-year label. Any
        ' other span, such as 6 months, prints the start and end year-month joined by ～.
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If

        Me.TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)


        ' When the helper returns Nothing, the office name is set to an empty string rather than
        ' Nothing.
        If mBrivariaModule.Get自社事業所名称() Is Nothing Then
            Me.TxtJigyosho.Text = ""
        Else
            Me.TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
        End If
    End Sub
#End Region

#Region "帳票制御"

    ''' <summary>
    ''' Resets the layout before data binds. All twelve month labels and every text box in the three
    ''' bands are emptied so unused month columns print blank, detail text boxes get
    ''' thousands-separator formatting, and only the first 月数 detail columns are bound.
    ''' </summary>
    Private Sub SetControlProperty()
        Dim mi As Integer
        Dim sKey As String

        For mi = 1 To 12 Step 1
            sKey = "Lbl月" & mi.ToString()
            CType(Me.PageHeader.Controls(sKey), GrapeCity.ActiveReports.SectionReportModel.Label).Text = ""
        Next

        Dim icnt As Integer
        Dim ml As Integer
        Dim jl As Integer
        Dim il As Integer

        For icnt = 0 To GroupHeader1.Controls.Count - 1 Step 1
            If TypeOf GroupHeader1.Controls(icnt) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupHeader1.Controls(icnt), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next

        For ml = 0 To Detail.Controls.Count - 1 Step 1
            If TypeOf Detail.Controls(ml) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(Detail.Controls(ml), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
                CType(Detail.Controls(ml), GrapeCity.ActiveReports.SectionReportModel.TextBox).OutputFormat = "#,##0"
            End If
        Next

        For jl = 0 To GroupFooter1.Controls.Count - 1 Step 1
            If TypeOf GroupFooter1.Controls(jl) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupFooter1.Controls(jl), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next

        ' Grouping on this field makes GroupHeader1 and GroupFooter1 format once for each run of
        ' equal 入所短期区分 values in the data source.
        GroupHeader1.DataField = "入所短期区分"


        ' Field names are the prefix plus the month number; for example, month 3 binds
        ' Txt介護_公費請求額3 to 介護_公費請求額3. Columns after 月数 stay unbound and blank.
        For il = 1 To 月数 Step 1

            CType(Detail.Controls("Txt介護_保険請求額" & il.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_保険請求額" & il.ToString()
            CType(Detail.Controls("Txt介護_利用者負担額" & il.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_利用者負担額" & il.ToString()
            CType(Detail.Controls("Txt介護_公費請求額" & il.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_公費請求額" & il.ToString()
            CType(Detail.Controls("Txt介護_公費本人負担額" & il.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_公費本人負担額" & il.ToString()
            CType(Detail.Controls("Txt介護_合計" & il.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "介護_合計" & il.ToString()
        Next

        Txt要介護度.DataField = "要介護度"
        Txt介護_保険請求額合計.DataField = "介護_保険請求額合計"
        Txt介護_利用者負担額合計.DataField = "介護_利用者負担額合計"
        Txt介護_公費請求額合計.DataField = "介護_公費請求額合計"
        Txt介護_公費本人負担額合計.DataField = "介護_公費本人負担額合計"
        ' The grand-total box binds to 介護_合計, the same field that Detail_Format divides by 月数 for
        ' the row average.
        Txt介護_合計合計.DataField = "介護_合計"
    End Sub

    ''' <summary>
    ''' Values come from the constructor's array, not from the group's record, so every group header
    ''' shows the same counts. Totals are summed over the months shown, and averages keep one
    ''' decimal.
    ''' </summary>
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        Dim ml As Integer
        ' A fresh instance used only as a running accumulator for the three counts across the
        ' month loop.
        Dim HDKei As New 事業収入推移表HDデータ

        For ml = 1 To 月数 Step 1
            CType(GroupHeader1.Controls("Txt利用実人数" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(ml).利用実人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt利用延べ人数" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(ml).利用延べ人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt外泊日数" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(ml).入院外泊日数.ToString("#,##0")


            HDKei.利用実人数 += hdデータ(ml).利用実人数
            HDKei.利用延べ人数 += hdデータ(ml).利用延べ人数
            HDKei.入院外泊日数 += hdデータ(ml).入院外泊日数
        Next

        Me.Txt利用実人数合計.Value = HDKei.利用実人数.ToString("#,##0")
        Me.Txt利用延べ人数合計.Value = HDKei.利用延べ人数.ToString("#,##0")
        Me.Txt外泊日数合計.Value = HDKei.入院外泊日数.ToString("#,##0")

        ' VB's / operator yields a Double even for integer operands, so 125 users over 12 months
        ' gives 10.416… and prints as 10.4.
        Me.Txt利用実人数平均.Value = (HDKei.利用実人数 / 月数).ToString("#,##0.0")
        Me.Txt利用延べ人数平均.Value = (HDKei.利用延べ人数 / 月数).ToString("#,##0.0")
        Me.Txt外泊日数平均.Value = (HDKei.入院外泊日数 / 月数).ToString("#,##0.0")

    End Sub

    ''' <summary>
    ''' Fills the ancillary-service, total and prior-year rows for each month from the footer array,
    ''' then the total and average columns, plus a year-on-year ratio per month and overall.
    ''' </summary>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        Dim ml As Integer
        Dim FTKei As New 事業収入推移表FTデータ

        For ml = 1 To 月数 Step 1
            CType(GroupFooter1.Controls("Txt付帯サービス" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(ml).付帯サービス.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt総合計" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(ml).合計.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt前年" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ftデータ(ml).前年合計.ToString("#,##0")

            ' The ratio is printed only when the prior-year amount is positive; otherwise the cell
            ' is blanked, so a month without a positive prior-year figure shows no percentage. For
            ' example, 1,100 against 1,000 prints 110.0%.
            If ftデータ(ml).前年合計 > 0 Then
                CType(GroupFooter1.Controls("Txt対前年比" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = (ftデータ(ml).合計 / ftデータ(ml).前年合計).ToString("0.0%")
            Else
                CType(GroupFooter1.Controls("Txt対前年比" & ml.ToString()), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = ""

            End If

            FTKei.付帯サービス += ftデータ(ml).付帯サービス
            FTKei.合計 += ftデータ(ml).合計
            FTKei.前年合計 += ftデータ(ml).前年合計
        Next

        Me.Txt付帯サービス合計.Value = FTKei.付帯サービス.ToString("#,##0")
        Me.Txt総合計合計.Value = FTKei.合計.ToString("#,##0")
        Me.Txt前年合計.Value = FTKei.前年合計.ToString("#,##0")
        If FTKei.前年合計 > 0 Then
            Me.Txt対前年比合計.Value = (FTKei.合計 / FTKei.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比合計.Value = ""
        End If

        ' These averages round to whole units; for example, 1,000,000 over 12 months gives
        ' 83,333.33 and prints 83,333.
        Me.Txt付帯サービス平均.Value = (FTKei.付帯サービス / 月数).ToString("#,##0")
        Me.Txt総合計平均.Value = (FTKei.合計 / 月数).ToString("#,##0")
        Me.Txt前年平均.Value = (FTKei.前年合計 / 月数).ToString("#,##0")
        ' Dividing both totals by 月数 cancels out, so the average ratio always equals the total
        ' ratio computed just above.
        If FTKei.前年合計 > 0 Then
            Me.Txt対前年比平均.Value = (FTKei.合計 / FTKei.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比平均.Value = ""
        End If

    End Sub

    ''' <summary>
    ''' Each caption reads field 請求年月n from the record that is current when the page header formats.
    ''' Labels past 月数 keep the blank text set in SetControlProperty.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        For mi As Integer = 1 To 月数 Step 1
            DirectCast(Me.PageHeader.Controls("Lbl月" & mi.ToString()), GrapeCity.ActiveReports.SectionReportModel.Label).Text = 年次報告集計資料共通.NJGetM月(Me.Fields, "請求年月" & mi.ToString(), True)
        Next

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' 70 slots hold five amount rows of 14 columns each (twelve months, then total, then
        ' average), in the same column order as the fourteen entries in lineArray.
        Dim txtArray(69) As GrapeCity.ActiveReports.SectionReportModel.TextBox
        Dim lineArray() As GrapeCity.ActiveReports.SectionReportModel.Line
        Dim avg As Double
        txtArray(0) = Me.Txt介護_保険請求額1
        txtArray(1) = Me.Txt介護_保険請求額2
        txtArray(2) = Me.Txt介護_保険請求額3
        txtArray(3) = Me.Txt介護_保険請求額4
        txtArray(4) = Me.Txt介護_保険請求額5
        txtArray(5) = Me.Txt介護_保険請求額6
        txtArray(6) = Me.Txt介護_保険請求額7
        txtArray(7) = Me.Txt介護_保険請求額8
        txtArray(8) = Me.Txt介護_保険請求額9
        txtArray(9) = Me.Txt介護_保険請求額10
        txtArray(10) = Me.Txt介護_保険請求額11
        txtArray(11) = Me.Txt介護_保険請求額12
        txtArray(12) = Me.Txt介護_保険請求額合計
        txtArray(13) = Me.Txt介護_保険請求額平均
        txtArray(14) = Me.Txt介護_利用者負担額1
        txtArray(15) = Me.Txt介護_利用者負担額2
        txtArray(16) = Me.Txt介護_利用者負担額3
        txtArray(17) = Me.Txt介護_利用者負担額4
        txtArray(18) = Me.Txt介護_利用者負担額5
        txtArray(19) = Me.Txt介護_利用者負担額6
        txtArray(20) = Me.Txt介護_利用者負担額7
        txtArray(21) = Me.Txt介護_利用者負担額8
        txtArray(22) = Me.Txt介護_利用者負担額9
        txtArray(23) = Me.Txt介護_利用者負担額10
        txtArray(24) = Me.Txt介護_利用者負担額11
        txtArray(25) = Me.Txt介護_利用者負担額12
        txtArray(26) = Me.Txt介護_利用者負担額合計
        txtArray(27) = Me.Txt介護_利用者負担額平均
        txtArray(28) = Me.Txt介護_公費請求額1
        txtArray(29) = Me.Txt介護_公費請求額2
        txtArray(30) = Me.Txt介護_公費請求額3
        txtArray(31) = Me.Txt介護_公費請求額4
        txtArray(32) = Me.Txt介護_公費請求額5
        txtArray(33) = Me.Txt介護_公費請求額6
        txtArray(34) = Me.Txt介護_公費請求額7
        txtArray(35) = Me.Txt介護_公費請求額8
        txtArray(36) = Me.Txt介護_公費請求額9
        txtArray(37) = Me.Txt介護_公費請求額10
        txtArray(38) = Me.Txt介護_公費請求額11
        txtArray(39) = Me.Txt介護_公費請求額12
        txtArray(40) = Me.Txt介護_公費請求額合計
        txtArray(41) = Me.Txt介護_公費請求額平均
        txtArray(42) = Me.Txt介護_公費本人負担額1
        txtArray(43) = Me.Txt介護_公費本人負担額2
        txtArray(44) = Me.Txt介護_公費本人負担額3
        txtArray(45) = Me.Txt介護_公費本人負担額4
        txtArray(46) = Me.Txt介護_公費本人負担額5
        txtArray(47) = Me.Txt介護_公費本人負担額6
        txtArray(48) = Me.Txt介護_公費本人負担額7
        txtArray(49) = Me.Txt介護_公費本人負担額8
        txtArray(50) = Me.Txt介護_公費本人負担額9
        txtArray(51) = Me.Txt介護_公費本人負担額10
        txtArray(52) = Me.Txt介護_公費本人負担額11
        txtArray(53) = Me.Txt介護_公費本人負担額12
        txtArray(54) = Me.Txt介護_公費本人負担額合計
        txtArray(55) = Me.Txt介護_公費本人負担額平均
        txtArray(56) = Me.Txt介護_合計1
        txtArray(57) = Me.Txt介護_合計2
        txtArray(58) = Me.Txt介護_合計3
        txtArray(59) = Me.Txt介護_合計4
        txtArray(60) = Me.Txt介護_合計5
        txtArray(61) = Me.Txt介護_合計6
        txtArray(62) = Me.Txt介護_合計7
        txtArray(63) = Me.Txt介護_合計8
        txtArray(64) = Me.Txt介護_合計9
        txtArray(65) = Me.Txt介護_合計10
        txtArray(66) = Me.Txt介護_合計11
        txtArray(67) = Me.Txt介護_合計12
        txtArray(68) = Me.Txt介護_合計合計
        txtArray(69) = Me.Txt介護_合計平均

        ReDim lineArray(13)
        lineArray(0) = Me.lin介護1
        lineArray(1) = Me.lin介護2
        lineArray(2) = Me.lin介護3
        lineArray(3) = Me.lin介護4
        lineArray(4) = Me.lin介護5
        lineArray(5) = Me.lin介護6
        lineArray(6) = Me.lin介護7
        lineArray(7) = Me.lin介護8
        lineArray(8) = Me.lin介護9
        lineArray(9) = Me.lin介護10
        lineArray(10) = Me.lin介護11
        lineArray(11) = Me.lin介護12
        lineArray(12) = Me.lin介護合計
        lineArray(13) = Me.lin介護平均

        ' For rows with the listed care levels under either flag, every amount box is hidden, the
        ' fourteen column lines are shown, and the four horizontal lines are shortened to 4.56 cm.
        ' All other rows restore the boxes, hide the column lines and stretch the horizontal lines
        ' to 28.3 cm. Each branch sets every control because the same control instances are reused
        ' for each detail row; without this, a hidden state would carry into later rows.
        If m認証.Is認証_生活介護版_GH = True AndAlso Txt要介護度.Text.Equals("要支援１") = True Then
            For Each txt As GrapeCity.ActiveReports.SectionReportModel.TextBox In txtArray
                DirectCast(txt, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
            Next

            For Each l As GrapeCity.ActiveReports.SectionReportModel.Line In lineArray
                DirectCast(l, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = True
            Next
            Me.linY1.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
            Me.linY2.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
            Me.linY3.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
            Me.linY4.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
        ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 = True _
        AndAlso (Txt要介護度.Text.Equals("要支援１") = True _
        OrElse Txt要介護度.Text.Equals("要支援２") = True) Then
            For Each txt As GrapeCity.ActiveReports.SectionReportModel.TextBox In txtArray
                DirectCast(txt, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
            Next

            For Each l As GrapeCity.ActiveReports.SectionReportModel.Line In lineArray
                DirectCast(l, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = True
            Next
            Me.linY1.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
            Me.linY2.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
            Me.linY3.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
            Me.linY4.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(4.56)
        Else
            For Each txt As GrapeCity.ActiveReports.SectionReportModel.TextBox In txtArray
                DirectCast(txt, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = True
            Next

            For Each l As GrapeCity.ActiveReports.SectionReportModel.Line In lineArray
                DirectCast(l, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
            Next
            Me.linY1.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(28.3)
            Me.linY2.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(28.3)
            Me.linY3.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(28.3)
            Me.linY4.X2 = GrapeCity.ActiveReports.SectionReport.CmToInch(28.3)
        End If


        ' Averages are recomputed for each row from the bound total field. For example, 1,234,567
        ' over 12 months gives 102,880.58 and prints 102,881. They are set even when the row's
        ' boxes are hidden.
        avg = 年次報告集計資料共通.NJGetInt(Me.Fields, "介護_保険請求額合計") / 月数
        Me.Txt介護_保険請求額平均.Value = avg.ToString("#,##0")

        avg = 年次報告集計資料共通.NJGetInt(Me.Fields, "介護_利用者負担額合計") / 月数
        Me.Txt介護_利用者負担額平均.Value = avg.ToString("#,##0")

        avg = 年次報告集計資料共通.NJGetInt(Me.Fields, "介護_公費請求額合計") / 月数
        Me.Txt介護_公費請求額平均.Value = avg.ToString("#,##0")

        avg = 年次報告集計資料共通.NJGetInt(Me.Fields, "介護_公費本人負担額合計") / 月数
        Me.Txt介護_公費本人負担額平均.Value = avg.ToString("#,##0")

        avg = 年次報告集計資料共通.NJGetInt(Me.Fields, "介護_合計") / 月数
        Me.Txt介護_合計平均.Value = avg.ToString("#,##0")

    End Sub


#End Region

End Class
