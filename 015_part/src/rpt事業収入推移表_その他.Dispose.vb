' Partial ActiveReports section report that holds the report's period, date and header/footer data
' fields, declares its page header, detail and page footer sections, and leaves disposal to the
' base class.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Document

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt事業収入推移表_その他
    Inherits GrapeCity.ActiveReports.SectionReport

    Private 月数 As Integer
    Private 期間開始 As DateTime
    Private 期間終了 As DateTime
    Private 集計日 As DateTime
    Private hdデータ() As 事業収入推移表HDデータ
    Private ftデータ() As 事業収入推移表FTデータ

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        ' Cleanup is left entirely to the SectionReport base class.
        MyBase.Dispose(disposing)
    End Sub

#Region " ActiveReports デザイナで生成されたコード "

    ''' <summary>
    ''' WithEvents lets these sections' events be handled through Handles clauses.
    ''' </summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
#End Region
End Class
