' Declares the controls of an ActiveReports section report as private WithEvents fields, with no
' logic or starting values of its own. The class derives from SectionReport, so the report engine
' drives the rendering, and these fields only name the labels, text boxes, lines, shapes and group
' sections placed on the report. Every field is Nothing until it is assigned, so any code that
' reads a field must run after it has been set.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel


Partial Public Class rpt事業収入推移表_その他
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Label15 As Label
    Private WithEvents Label14 As Label
    ''' <summary>
    ''' These month labels run from 12 down to 1, using the same numeric suffix scheme as the
    ''' Txt対前年比 and Txt前年 text boxes below.
    ''' </summary>
    Private WithEvents Lbl月12 As Label
    Private WithEvents Lbl月11 As Label
    Private WithEvents Lbl月10 As Label
    Private WithEvents Lbl月9 As Label
    Private WithEvents Lbl月8 As Label
    Private WithEvents Lbl月7 As Label
    Private WithEvents Lbl月6 As Label
    Private WithEvents Lbl月5 As Label
    Private WithEvents Lbl月4 As Label
    Private WithEvents Lbl月3 As Label
    Private WithEvents Lbl月2 As Label
    Private WithEvents Lbl月1 As Label
    Private WithEvents Label2 As Label
    Private WithEvents Label1 As Label
    Private WithEvents Shape1 As Shape
    Private WithEvents Txt対象サービス As TextBox
    Private WithEvents TxtPrintDate As TextBox
    Private WithEvents TxtHiduke As TextBox
    ''' <summary>
    ''' The Line fields are plain drawn rules, and their numbering skips from 17 to 44; WithEvents
    ''' on them matters only if a handler binds to them with a Handles clause.
    ''' </summary>
    Private WithEvents Line1 As Line
    Private WithEvents Line2 As Line
    Private WithEvents Line3 As Line
    Private WithEvents Line4 As Line
    Private WithEvents Line5 As Line
    Private WithEvents Line6 As Line
    Private WithEvents Line7 As Line
    Private WithEvents Line8 As Line
    Private WithEvents Line9 As Line
    Private WithEvents Line10 As Line
    Private WithEvents Line11 As Line
    Private WithEvents Line12 As Line
    Private WithEvents Line13 As Line
    Private WithEvents Line14 As Line
    Private WithEvents Line15 As Line
    Private WithEvents Line16 As Line
    Private WithEvents Line17 As Line
    Private WithEvents Line44 As Line
    Private WithEvents TxtShukeibi As TextBox
    Private WithEvents Label39 As Label
    Private WithEvents Shape2 As Shape
    Private WithEvents TxtJigyosho As TextBox
    Private WithEvents Txt最大ページ As TextBox
    Private WithEvents Txt現在ページ As TextBox
    Private WithEvents TextBox13 As TextBox
    Private WithEvents Label38 As Label
    Private WithEvents Label43 As Label
    ''' <summary>
    ''' These two are report sections, not controls: ActiveReports prints GroupHeader1 at the start
    ''' of each group and GroupFooter1 at its end.
    ''' </summary>
    Private WithEvents GroupHeader1 As GroupHeader
    Private WithEvents GroupFooter1 As GroupFooter
    ''' <summary>
    ''' The order of these declarations has no effect on where the controls sit, because each
    ''' control's own location settings decide that.
    ''' </summary>
    Private WithEvents Txt対前年比合計 As TextBox
    Private WithEvents Txt対前年比12 As TextBox
    Private WithEvents Txt対前年比11 As TextBox
    Private WithEvents Txt対前年比10 As TextBox
    Private WithEvents Txt対前年比平均 As TextBox
    Private WithEvents Label11 As Label
    Private WithEvents Txt対前年比1 As TextBox
    Private WithEvents Txt対前年比9 As TextBox
    Private WithEvents Txt対前年比8 As TextBox
    Private WithEvents Txt対前年比7 As TextBox
    Private WithEvents Txt対前年比6 As TextBox
    Private WithEvents Txt対前年比5 As TextBox
    Private WithEvents Txt対前年比4 As TextBox
    Private WithEvents Txt対前年比3 As TextBox
    Private WithEvents Txt対前年比2 As TextBox
    ''' <summary>
    ''' The Txt前年 text boxes follow the same numbered scheme, with 合計 and 平均 counterparts.
    ''' </summary>
    Private WithEvents Txt前年平均 As TextBox
    Private WithEvents Txt前年2 As TextBox
    Private WithEvents Txt前年3 As TextBox
    Private WithEvents Txt前年4 As TextBox
    Private WithEvents Txt前年5 As TextBox
    Private WithEvents Txt前年6 As TextBox
    Private WithEvents Txt前年7 As TextBox
    Private WithEvents Txt前年8 As TextBox
    Private WithEvents Txt前年9 As TextBox
    Private WithEvents Txt前年10 As TextBox
    Private WithEvents Txt前年11 As TextBox
    Private WithEvents Txt前年12 As TextBox
    Private WithEvents Txt前年合計 As TextBox
End Class
