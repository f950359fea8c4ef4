' Partial ActiveReports section report holding private state for its other parts: a month count,
' period bounds, an aggregation date, and header and footer data arrays.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt事業収入推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    Dim 月数 As Integer

    Dim 期間開始 As DateTime
    Dim 期間終了 As DateTime
    Dim 集計日 As DateTime

    ''' <summary>
    ''' Both arrays stay Nothing until another part of this partial class assigns them.
    ''' </summary>
    Dim hdデータ As 事業収入推移表HDデータ()
    Dim ftデータ As 事業収入推移表FTデータ()

End Class
