' Builds a section report from a criteria Hashtable and the header and footer data arrays, and
' fills its header text boxes with the print date, the period, the aggregation time and the office
' name. The constructor runs the designer setup first, then stores the period, the month count and
' both arrays in fields. It calls SetControlProperty only after those fields are set, and writes
' the header text last. The fields declared here are report controls, kept WithEvents so their
' events can be handled with Handles clauses.
Partial Public Class rpt事業収入推移表_老健
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Amount text boxes use a numeric suffix per column, plus one 合計 box and one 平均 box per row;
    ''' only part of each numbered set is declared here.
    ''' </summary>
    Private WithEvents Txt療養費_公費請求額7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_公費請求額6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_公費請求額5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_公費請求額4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_公費請求額3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_公費請求額合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_公費請求額平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt療養費_利用者負担額平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_利用者負担額2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt療養費_合計2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt療養費_合計平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Line controls carry no data and are only drawn as ruling on the page.
    ''' </summary>
    Private WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line69 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line73 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line75 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line86 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line87 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line88 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line89 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line90 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line91 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line92 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line93 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line94 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line95 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line96 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line97 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Filled once in the constructor with the aggregation date and time taken from the 集計日
    ''' criterion.
    ''' </summary>
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' 出力条件 must hold the keys 月数, 対象期間開始, 対象期間終了, 集計日 and 印刷日付. A missing key yields Nothing,
    ''' which CInt turns into 0 and CDate into Date.MinValue. A value that cannot be converted
    ''' throws InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Hashtable, ByVal hdData As 事業収入推移表HDデータ(), ByVal ftData As 事業収入推移表FTデータ())
        MyBase.New()

        'この呼び出しは、あなたがレポート デザイナで必要です。
        Me.InitializeComponent()

        Me.月数 = CInt(出力条件("月数"))
        Me.期間開始 = CDate(出力条件("対象期間開始"))
        Me.期間終了 = CDate(出力条件("対象期間終了"))
        Me.集計日 = CDate(出力条件("集計日"))
        Me.hdデータ = hdData
        Me.ftデータ = ftData
        ' Runs after the period, the month count and both arrays are stored, and before the header
        ' text boxes are written.
        SetControlProperty()
        Me.TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)


        ' A 12-month period that starts in April is shown as a single fiscal year. For example,
        ' Month = 4 and 月数 = 12 gives "対象期間：<era year>度". Any other start month or month count
        ' falls to the range form. Replace swaps the era-year text 平成31年 for 令和元年 in the label.
        If (期間開始.Month.Equals(4) AndAlso 月数.Equals(12)) Then
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            ' Example: a 6-month period starting in October prints both ends as era year plus
            ' month, joined by " ～ ".
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If
        Me.TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)

        ' The office name is fetched twice. When the first fetch returns Nothing, the label is set
        ' to an empty string so the header never shows a null.
        If (mBrivariaModule.Get自社事業所名称() Is Nothing) Then
            Me.TxtJigyosho.Text = ""
        Else
            Me.TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
        End If

    End Sub

End Class
