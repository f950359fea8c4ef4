Partial Public Class rpt事業収入推移表_特定短期
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Txt介護_公費本人負担額12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_公費本人負担額合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_公費本人負担額1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt介護_合計2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt介護_合計平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents linY1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linY2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linY3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linY4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line66 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line82 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line85 As GrapeCity.ActiveReports.SectionReportModel.Line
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
    Private WithEvents Line98 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line99 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt最大ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt現在ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lin介護1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護合計 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin介護平均 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label

    Public Sub New(出力条件 As Hashtable, hdData As 事業収入推移表HDデータ(), ftData As 事業収入推移表FTデータ())
        InitializeComponent()
        月数 = CInt(出力条件("月数"))
        期間開始 = CDate(出力条件("対象期間開始"))
        期間終了 = CDate(出力条件("対象期間終了"))
        集計日 = CDate(出力条件("集計日"))
        hdデータ = hdData
        ftデータ = ftData
        SetControlProperty()
        TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If
        TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)
        If mBrivariaModule.Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        Else
            TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
        End If
    End Sub
End Class
