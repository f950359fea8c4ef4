' Declares the report's shared fields: a month count, period start and end dates, a tally date,
' and two retained data arrays.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt事業収入推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    '月数計算用
    Private 月数 As Integer
    Private 期間開始 As Date
    Private 期間終了 As Date
    Private 集計日 As Date

    '保持データ用
    Private hdデータ() As 事業収入推移表HDデータ
    Private ftデータ() As 事業収入推移表FTデータ

End Class
