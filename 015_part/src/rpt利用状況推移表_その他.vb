' Prints a monthly usage table: each detail row shows one record's counts in up to twelve month
' columns, plus a row total and a row average, and the report footer carries grand totals. The
' constructor reads the options hashtable, blanks every box, binds only as many month columns as
' the month count asks for, and fills the header texts. The format handlers then fill the month
' labels and the averages. Every step divides by or loops to the month count, so that count must
' be set before anything else runs.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Document.Drawing


Partial Public Class rpt利用状況推移表_その他
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents is needed on PageHeader, Detail and ReportFooter1 so that the Handles clauses
    ''' below can attach their Format handlers.
    ''' </summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents TxtHiduke As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt名称 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt実人数合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt実人数平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Txt現在ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt総合計平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt総合計1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line39 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line

    ''' <summary>
    ''' These are copied from the options hashtable once, in the constructor. 月数 is read again by
    ''' every format handler.
    ''' </summary>
    Dim 月数 As Integer
    Dim 期間開始 As Date
    Dim 期間終了 As Date
    Dim 集計日 As Date

    ''' <summary>
    ''' The hashtable values are assigned without explicit casts, so each key must hold a value that
    ''' converts to the field's type.
    ''' </summary>
    Public Sub New(出力条件 As Hashtable)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        月数 = 出力条件("月数")
        期間開始 = 出力条件("対象期間開始")
        期間終了 = 出力条件("対象期間終了")
        集計日 = 出力条件("集計日")

        ' This must come after 月数 is assigned, because its loops run from 1 to 月数.
        SetControlProperty()

        TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(出力条件("印刷日付"), False)

        ' A span that starts in April and lasts 12 months is labelled as one fiscal year with 度,
        ' for example an April start with 月数 12. If the era text is 平成31年, it is rewritten as
        ' 令和元年.
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            ' Any other span is shown as start year-month ～ end year-month.
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If

        TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)

        ' Get自社事業所名称 is called twice. A Nothing result leaves the office name empty.
        If Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        Else
            TxtJigyosho.Text = Get自社事業所名称()
        End If

    End Sub

    ''' <summary>
    ''' Clears the text left from the designer, then rebinds the columns from 1 to 月数 to the fields
    ''' 利用実人数1..n. Columns above 月数 keep blank text and are not rebound here.
    ''' </summary>
    Private Sub SetControlProperty()
        Dim i As Integer
        For i = 0 To Detail.Controls.Count - 1
            If TypeOf (Detail.Controls(i)) Is SectionReportModel.TextBox Then
                CType(Detail.Controls(i), SectionReportModel.TextBox).Text = ""
            End If
        Next
        For i = 0 To ReportFooter1.Controls.Count - 1
            If TypeOf (ReportFooter1.Controls(i)) Is SectionReportModel.TextBox Then
                CType(ReportFooter1.Controls(i), SectionReportModel.TextBox).Text = ""
            End If
        Next
        ' All twelve labels are blanked first. Only the first 月数 labels are refilled later, in
        ' PageHeader_Format.
        For i = 1 To 12
            CType(PageHeader.Controls("Lbl月" & i.ToString), SectionReportModel.Label).Text = ""
        Next
        For i = 1 To 月数
            ' The DataField is cleared so that the label shows only the text set in code.
            CType(PageHeader.Controls("Lbl月" & i.ToString), SectionReportModel.Label).DataField = ""
            CType(Detail.Controls("Txt実人数" & i.ToString), SectionReportModel.TextBox).DataField = "利用実人数" & i.ToString
            ' Each footer box uses the same field as its detail column and sums it over all
            ' records. For example, month-1 values of 3 and 5 give a footer value of 8.
            CType(ReportFooter1.Controls("Txt総合計" & i.ToString), SectionReportModel.TextBox).DataField = "利用実人数" & i.ToString
            CType(ReportFooter1.Controls("Txt総合計" & i.ToString), SectionReportModel.TextBox).SummaryFunc = SectionReportModel.SummaryFunc.Sum
            CType(ReportFooter1.Controls("Txt総合計" & i.ToString), SectionReportModel.TextBox).SummaryType = SectionReportModel.SummaryType.GrandTotal
            CType(ReportFooter1.Controls("Txt総合計" & i.ToString), SectionReportModel.TextBox).SummaryRunning = SectionReportModel.SummaryRunning.All
        Next
        Txt名称.DataField = "名称"
        Txt実人数合計.DataField = "利用実人数_合計"
        ' No binding is set here, because the average is computed in Detail_Format.
        Txt実人数平均.DataField = ""

        Txt総合計合計.DataField = "利用実人数_合計"
        ' The grand average is also left unbound, because ReportFooter1_Format fills it from the
        ' summed total.
        Txt総合計平均.DataField = ""
        Txt総合計合計.SummaryFunc = SectionReportModel.SummaryFunc.Sum
        Txt総合計合計.SummaryType = SectionReportModel.SummaryType.GrandTotal
        Txt総合計合計.SummaryRunning = SectionReportModel.SummaryRunning.All
    End Sub

    ''' <summary>
    ''' Fills the labels for months 1 to 月数 from the current record's 請求年月n fields, through NJGetM月.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Dim i As Integer
        For i = 1 To 月数
            CType(PageHeader.Controls("Lbl月" & i.ToString), SectionReportModel.Label).Text = 年次報告集計資料共通.NJGetM月(Me.Fields, "請求年月" & i.ToString, True)
        Next
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' The row average is the row total divided by 月数, shown with one decimal. For example, 25
        ' / 12 = 2.083 gives "2.1". Because / yields a Double, a 月数 of zero gives a non-numeric
        ' text instead of an exception.
        CType(Detail.Controls("Txt実人数平均"), SectionReportModel.TextBox).Value = (年次報告集計資料共通.NJGetInt(Me.Fields, "利用実人数_合計") / 月数).ToString("0.0")
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        ' The footer average divides the summed grand total by 月数. A non-numeric total counts as
        ' 0. For example, 100 / 12 = 8.33 gives "8.3".
        Txt総合計平均.Value = (CInt(IIf(IsNumeric(Txt総合計合計.Value), Txt総合計合計.Value, 0)) / 月数).ToString("0.0")
    End Sub
End Class
