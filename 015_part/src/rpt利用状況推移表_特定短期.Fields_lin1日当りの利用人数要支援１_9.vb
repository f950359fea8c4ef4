' Part of an ActiveReports section report class: it declares line, label and text box controls
' reachable by event handlers, plus five private Integer and Date fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt利用状況推移表_特定短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and Friend exposes them across the
    ''' assembly.
    ''' </summary>
    Friend WithEvents lin1日当りの利用人数要支援１_9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lin1日当りの利用人数要支援１_10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lin1日当りの利用人数要支援１_11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lin1日当りの利用人数要支援１_12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lin1日当りの利用人数要支援１_平均 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Class-level Dim is Private; until assigned, Integer fields hold 0 and Date fields hold
    ''' Date.MinValue.
    ''' </summary>
    Dim 月数 As Integer
    Dim 定員 As Integer
    Dim 期間開始 As Date
    Dim 期間終了 As Date
    Dim 集計日 As Date

End Class
