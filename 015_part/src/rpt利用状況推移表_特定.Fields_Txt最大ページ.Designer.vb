<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rpt利用状況推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Txt最大ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt現在ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line39 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Txt月初時の在籍人数12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月初時の在籍人数1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Txt月中入所人数12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月中入所人数11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt月中入所人数10 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private 月数 As Integer
    Private 定員 As Integer
    Private 期間開始 As Date
    Private 期間終了 As Date
    Private 集計日 As Date
End Class
