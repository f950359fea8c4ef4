' Declares private state shared across the report class: one Integer, three Date fields and two
' arrays of record types.
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Drawing.Text
Imports GrapeCity.ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt事業収入推移表_老健
    Inherits GrapeCity.ActiveReports.SectionReport

    Dim 月数 As Integer
    Dim 期間開始 As Date
    Dim 期間終了 As Date
    Dim 集計日 As Date

    ''' <summary>
    ''' Both arrays stay Nothing until the class assigns them, so any code that reads them first
    ''' must check for Nothing.
    ''' </summary>
    Dim hdデータ() As 事業収入推移表HDデータ
    Dim ftデータ() As 事業収入推移表FTデータ

End Class
