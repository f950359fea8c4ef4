' Declares the private ActiveReports controls of the rpt利用状況推移表_特定短期 section report as fields. The
' 稼働率 group is a run of numbered text boxes, Txt稼働率1 to Txt稼働率12, plus Txt稼働率平均. Each 要介護 level
' has its own group of 利用延べ人数 text boxes numbered _1 to _12 with 合計, 平均 and 構成比 boxes, and each
' group has a Label declared beside it. The fields only hold references and stay Nothing until
' something assigns them, so any use before that assignment meets a null reference.
Partial Public Class rpt利用状況推移表_特定短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Every control here is declared WithEvents. A method in this class with a Handles clause on
    ''' the field is attached when the field is assigned, and it is detached again when the field is
    ''' reassigned or set to Nothing.
    ''' </summary>
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The fields are Private, so only code inside rpt利用状況推移表_特定短期 can read or set these boxes
    ''' directly. Code outside the class cannot reach them.
    ''' </summary>
    Private WithEvents Txt稼働率1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt稼働率12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Txt稼働率平均 completes the 稼働率 group after the twelve numbered boxes. It is an ordinary TextBox
    ''' field, so its contents come only from whatever sets it.
    ''' </summary>
    Private WithEvents Txt稼働率平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The 要介護３ group is declared out of numeric order: 構成比, then 6 to 12, 合計, 平均, then 5 down to
    ''' 1. Field order in a VB class does not change how the fields are referenced, so only the
    ''' names matter.
    ''' </summary>
    Private WithEvents Txt利用延べ人数要介護３_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護３_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The 要介護２ group has the same fifteen boxes as 要介護３, twelve numbered ones plus 合計, 平均 and 構成比,
    ''' again in a mixed declaration order.
    ''' </summary>
    Private WithEvents Txt利用延べ人数要介護２_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護２_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The 要介護１ group is declared in plain order, 1 to 12, then 合計, 平均 and 構成比. Together with its
    ''' Label7 it has the same fifteen-box shape as the other full levels.
    ''' </summary>
    Private WithEvents Txt利用延べ人数要介護１_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護１_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The 要介護４ group starts with 構成比, placed ahead of its Label10, while in the 要介護１ group 構成比
    ''' comes last. This ordering has no effect on behaviour.
    ''' </summary>
    Private WithEvents Txt利用延べ人数要介護４_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The numbered 要介護４ boxes use the same _N suffix as the other levels. A box for a given level
    ''' and number therefore follows one naming rule, Txt利用延べ人数要介護&lt;level&gt;_&lt;number&gt;.
    ''' </summary>
    Private WithEvents Txt利用延べ人数要介護４_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護４_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
