' Declares report-wide fields: a month count, period start and end dates, another date, and two
' record arrays.
Imports GrapeCity.ActiveReports.Document.Section

Imports FCLib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt事業収入推移表_老健短期
    Inherits GrapeCity.ActiveReports.SectionReport

    Dim 月数 As Integer
    Dim 期間開始, 期間終了, 集計日 As Date

    Dim hdデータ() As 事業収入推移表HDデータ
    Dim ftデータ() As 事業収入推移表FTデータ

End Class
