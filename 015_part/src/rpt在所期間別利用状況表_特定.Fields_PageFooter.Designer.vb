Partial Public Class rpt在所期間別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
End Class
