Partial Public Class rpt事業収入推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    ''' <summary> 
    ''' 作成されたリソースをクリーンアップします。
    ''' </summary>
    ''' <param name="disposing">マネージ リソースを削除する場合は true を指定し、その他の場合は false を指定します。</param>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
