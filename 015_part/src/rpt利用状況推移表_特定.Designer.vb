Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt利用状況推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Txt利用延べ人数要介護１_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt利用延べ人数要介護４_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt利用延べ人数要介護５_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt対象サービス As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt利用延べ人数要支援１_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援１_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt利用延べ人数要支援２_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要支援２_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
