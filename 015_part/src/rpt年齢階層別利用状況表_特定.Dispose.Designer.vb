Partial Public Class rpt年齢階層別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以降のプロシージャは Active Reports デザイナで必要です。
    'Active Reports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
End Class
