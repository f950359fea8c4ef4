Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt利用状況推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Txt利用延べ人数要支援２_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援１_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt利用実人数要支援２_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数要支援２_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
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
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line57 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lin利用実人数要支援１_1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_合計 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用実人数要支援１_平均 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
