Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports

Partial Public Class rpt利用状況推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    'レポートの上書きは、コンポーネント トレイから破棄するコードをクリーンアップするために使用されます。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
End Class
