' Under the RPT_NOTUSE = 0 condition, defines an ActiveReports section report whose constructor
' takes a Hashtable of output conditions and fills the header text. The constructor first builds
' the controls, then copies the month count, capacity, period bounds and tally date into fields,
' runs SetControlProperty, and finally writes the print date, target period, tally time and
' facility name into header text boxes. Dates are shown in Japanese era form through the FCLib
' date helpers.
#If RPT_NOTUSE = 0 Then
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section


Partial Public Class rpt利用状況推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Set once in the constructor from the conditions table. A missing key gives Nothing, which
    ''' CInt turns into 0 and CDate into the default date. A value that cannot be converted throws
    ''' during construction.
    ''' </summary>
    Private 月数 As Integer
    Private 定員 As Integer
    Private 期間開始 As DateTime
    Private 期間終了 As DateTime
    Private 集計日 As DateTime

    ''' <summary>
    ''' These header boxes are properties and not WithEvents fields. The constructor writes their
    ''' Text, so they must be assigned before those lines run.
    ''' </summary>
    Private Property TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private Property TxtHiduke As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private Property TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Layout controls for the grid and averages. Of these, the shown code writes only to
    ''' TxtShukeibi.
    ''' </summary>
    Private WithEvents Txt1日当りの利用人数要支援１_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要支援１_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要支援１_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要支援１_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line39 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line44 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line48 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Txt1日当りの利用人数要介護１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担３_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担４_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要支援２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要支援１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line57 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line59 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line60 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line61 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line62 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line63 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line64 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line66 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line67 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Keys read: 月数, 短期定員, 対象期間開始, 対象期間終了, 集計日 and 印刷日付. Each is converted with CInt or CDate.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Hashtable)
        InitializeComponent()
        月数 = CInt(出力条件("月数"))
        定員 = CInt(出力条件("短期定員"))
        期間開始 = CDate(出力条件("対象期間開始"))
        期間終了 = CDate(出力条件("対象期間終了"))
        集計日 = CDate(出力条件("集計日"))
        ' Runs after InitializeComponent and after the fields are loaded. Text assignments follow
        ' it, so they act on the controls as they stand after this call.
        SetControlProperty()

        '印刷日
        Me.TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)


        ' A period that starts in April and spans 12 months is shown as a single fiscal year with
        ' a 度 suffix. For example, April 2019 with 12 months gives one year label. A start in
        ' April with 6 months, or January with 12, falls to the range form instead.
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            ' The literal 平成31年 in the era-year text is replaced with 令和元年, so only that exact
            ' string is rewritten. Every other year passes through unchanged.
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            ' The range form shows year and month for both ends, so the day parts of 期間開始 and 期間終了
            ' are not displayed.
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If

        ' Unlike the other dates, this uses the helper that includes hour and minute.
        Me.TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)

        ' A Nothing name becomes an empty string, so the box is blanked and not left with its
        ' design-time text. The name is fetched a second time for the assignment.
        If mBrivariaModule.Get自社事業所名称() Is Nothing Then
            Me.TxtJigyosho.Text = ""
        Else
            Me.TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
        End If


    End Sub

End Class
#End If
