Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt年齢階層別利用状況表
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents TxtSumKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumZennenhi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumZennenNinzu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumNinzu As GrapeCity.ActiveReports.SectionReportModel.TextBox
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
    Private WithEvents Line59 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtRatioWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TxtAvgWoman_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo1_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo2_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo3_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo4_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo5_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgShien1_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgShien2_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvg_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgMan_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvg_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgShien2_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgShien1_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo5_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo4_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo3_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo2_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgKaigo1_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgWoman_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtAvgMan_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line61 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line62 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line63 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line64 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
