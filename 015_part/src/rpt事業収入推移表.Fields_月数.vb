' Declares private fields for this SectionReport: 月数, the dates 期間開始, 期間終了 and 集計日, and the arrays
' hdデータ and ftデータ.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt事業収入推移表
    Inherits GrapeCity.ActiveReports.SectionReport

    Private 月数 As Integer
    Private 期間開始 As DateTime
    Private 期間終了 As DateTime
    Private 集計日 As DateTime
    Private hdデータ() As 事業収入推移表HDデータ
    Private ftデータ() As 事業収入推移表FTデータ
End Class
