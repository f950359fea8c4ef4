Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports

Partial Public Class rpt利用状況推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt1日当りの利用人数要介護１_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護１_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt1日当りの利用人数要介護２_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt1日当りの利用人数要介護３_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt1日当りの利用人数要介護４_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt1日当りの利用人数要介護５_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
