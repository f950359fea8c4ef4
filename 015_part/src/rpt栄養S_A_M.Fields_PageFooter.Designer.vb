Partial Public Class rpt栄養S_A_M
    Inherits FcReports.レポート_base

    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
End Class
