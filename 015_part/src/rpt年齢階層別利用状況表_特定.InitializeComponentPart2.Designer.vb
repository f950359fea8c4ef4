Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt年齢階層別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt年齢階層別利用状況表_特定))
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(10.0!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.6692914!
        Me.Shape1.Width = 11.1811!
        '
        'TxtHiduke
        '
        Me.TxtHiduke.Height = 0.1979167!
        Me.TxtHiduke.Left = 8.691733!
        Me.TxtHiduke.Name = "TxtHiduke"
        Me.TxtHiduke.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-ali" &
    "gn: middle"
        Me.TxtHiduke.Text = "平成99年99月99日～平成99年99月99日"
        Me.TxtHiduke.Top = 0.4712599!
        Me.TxtHiduke.Width = 2.48937!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.03937008!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8267716!
        Me.Line1.Width = 11.10236!
        Me.Line1.X1 = 0.03937008!
        Me.Line1.X2 = 11.14173!
        Me.Line1.Y1 = 0.8267716!
        Me.Line1.Y2 = 0.8267716!
        '
        'Line2
        '
        Me.Line2.Height = 0.4724414!
        Me.Line2.Left = 0.03937008!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.8267717!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 0.03937008!
        Me.Line2.X2 = 0.03937008!
        Me.Line2.Y1 = 0.8267717!
        Me.Line2.Y2 = 1.299213!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.03937008!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 1.299213!
        Me.Line3.Width = 11.10236!
        Me.Line3.X1 = 0.03937008!
        Me.Line3.X2 = 11.14173!
        Me.Line3.Y1 = 1.299213!
        Me.Line3.Y2 = 1.299213!
        '
        'Line4
        '
        Me.Line4.Height = 0.4724414!
        Me.Line4.Left = 11.14173!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.8267716!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 11.14173!
        Me.Line4.X2 = 11.14173!
        Me.Line4.Y1 = 0.8267716!
        Me.Line4.Y2 = 1.299213!
        '
        'Line5
        '
        Me.Line5.Height = 0.4724414!
        Me.Line5.Left = 2.322835!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8267717!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 2.322835!
        Me.Line5.X2 = 2.322835!
        Me.Line5.Y1 = 0.8267717!
        Me.Line5.Y2 = 1.299213!
        '
        'Line6
        '
        Me.Line6.Height = 0.4724414!
        Me.Line6.Left = 2.952756!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.8267717!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 2.952756!
        Me.Line6.X2 = 2.952756!
        Me.Line6.Y1 = 0.8267717!
        Me.Line6.Y2 = 1.299213!
        '
        'Line7
        '
        Me.Line7.Height = 0.4724414!
        Me.Line7.Left = 3.582677!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.8267717!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 3.582677!
        Me.Line7.X2 = 3.582677!
        Me.Line7.Y1 = 0.8267717!
        Me.Line7.Y2 = 1.299213!
        '
        'Line8
        '
        Me.Line8.Height = 0.4724414!
        Me.Line8.Left = 4.212598!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.8267717!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 4.212598!
        Me.Line8.X2 = 4.212598!
        Me.Line8.Y1 = 0.8267717!
        Me.Line8.Y2 = 1.299213!
        '
        'Line9
        '
        Me.Line9.Height = 0.4724414!
        Me.Line9.Left = 4.84252!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.8267717!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 4.84252!
        Me.Line9.X2 = 4.84252!
        Me.Line9.Y1 = 0.8267717!
        Me.Line9.Y2 = 1.299213!
        '
        'Line10
        '
        Me.Line10.Height = 0.2362211!
        Me.Line10.Left = 5.472441!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 1.062992!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 5.472441!
        Me.Line10.X2 = 5.472441!
        Me.Line10.Y1 = 1.062992!
        Me.Line10.Y2 = 1.299213!
        '
        'Line11
        '
        Me.Line11.Height = 0.4724414!
        Me.Line11.Left = 6.102362!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.8267717!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 6.102362!
        Me.Line11.X2 = 6.102362!
        Me.Line11.Y1 = 0.8267717!
        Me.Line11.Y2 = 1.299213!
        '
        'Line12
        '
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 4.84252!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 1.062992!
        Me.Line12.Width = 6.29921!
        Me.Line12.X1 = 4.84252!
        Me.Line12.X2 = 11.14173!
        Me.Line12.Y1 = 1.062992!
        Me.Line12.Y2 = 1.062992!
        '
        'Line13
        '
        Me.Line13.Height = 0.2362211!
        Me.Line13.Left = 6.732284!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 1.062992!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 6.732284!
        Me.Line13.X2 = 6.732284!
        Me.Line13.Y1 = 1.062992!
        Me.Line13.Y2 = 1.299213!
        '
        'Line14
        '
        Me.Line14.Height = 0.2362211!
        Me.Line14.Left = 7.362205!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 1.062992!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 7.362205!
        Me.Line14.X2 = 7.362205!
        Me.Line14.Y1 = 1.062992!
        Me.Line14.Y2 = 1.299213!
        '
        'Line15
        '
        Me.Line15.Height = 0.2362211!
        Me.Line15.Left = 7.992126!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 1.062992!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 7.992126!
        Me.Line15.X2 = 7.992126!
        Me.Line15.Y1 = 1.062992!
        Me.Line15.Y2 = 1.299213!
        '
        'Line16
        '
        Me.Line16.Height = 0.2362211!
        Me.Line16.Left = 8.622047!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 1.062992!
        Me.Line16.Width = 0.0!
        Me.Line16.X1 = 8.622047!
        Me.Line16.X2 = 8.622047!
        Me.Line16.Y1 = 1.062992!
        Me.Line16.Y2 = 1.299213!
        '
        'Line17
        '
        Me.Line17.Height = 0.2362211!
        Me.Line17.Left = 9.251968!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 1.062992!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 9.251968!
        Me.Line17.X2 = 9.251968!
        Me.Line17.Y1 = 1.062992!
        Me.Line17.Y2 = 1.299213!
        '
        'Line18
        '
        Me.Line18.Height = 0.2362211!
        Me.Line18.Left = 9.88189!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 1.062992!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 9.88189!
        Me.Line18.X2 = 9.88189!
        Me.Line18.Y1 = 1.062992!
        Me.Line18.Y2 = 1.299213!
        '
        'Line19
        '
        Me.Line19.Height = 0.2362211!
        Me.Line19.Left = 10.51181!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 1.062992!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 10.51181!
        Me.Line19.X2 = 10.51181!
        Me.Line19.Y1 = 1.062992!
        Me.Line19.Y2 = 1.299213!
        '
        'TxtPrintDate
        '
        Me.TxtPrintDate.DistinctField = ""
        Me.TxtPrintDate.Height = 0.1979167!
        Me.TxtPrintDate.Left = 8.691733!
        Me.TxtPrintDate.Name = "TxtPrintDate"
        Me.TxtPrintDate.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right;" &
    " vertical-align: middle"
        Me.TxtPrintDate.SummaryGroup = ""
        Me.TxtPrintDate.Text = "印刷日　平成99年99月99日"
        Me.TxtPrintDate.Top = 0.2732284!
        Me.TxtPrintDate.Width = 2.48937!
        '
        'TxtService
        '
        Me.TxtService.DistinctField = ""
        Me.TxtService.Height = 0.1979167!
        Me.TxtService.Left = 0.0!
        Me.TxtService.Name = "TxtService"
        Me.TxtService.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtService.Style = "color: Black"
        Me.TxtService.SummaryGroup = ""
        Me.TxtService.Text = "対象サービス：ショートステイ"
        Me.TxtService.Top = 0.4712599!
        Me.TxtService.Width = 2.559055!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TxtJiritsu, Me.TxtShien2, Me.TxtShien1, Me.TxtKaigo5, Me.TxtKaigo4, Me.TxtKaigo3, Me.TxtKaigo2, Me.TxtKaigo1, Me.TxtWoman, Me.TxtMan, Me.TxtZennenhi, Me.TxtZennenNinzu, Me.TxtKoseihi, Me.TxtNinzu, Me.TxtName, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line44})
        Me.Detail.Height = 0.2362205!
        Me.Detail.Name = "Detail"
        '
        'TxtJiritsu
        '
        Me.TxtJiritsu.DataField = "自立人数"
        Me.TxtJiritsu.DistinctField = ""
        Me.TxtJiritsu.Height = 0.2362205!
        Me.TxtJiritsu.Left = 10.51181!
        Me.TxtJiritsu.MultiLine = False
        Me.TxtJiritsu.Name = "TxtJiritsu"
        Me.TxtJiritsu.OutputFormat = resources.GetString("TxtJiritsu.OutputFormat")
        Me.TxtJiritsu.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtJiritsu.ShrinkToFit = True
        Me.TxtJiritsu.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtJiritsu.SummaryGroup = ""
        Me.TxtJiritsu.Text = Nothing
        Me.TxtJiritsu.Top = 0.0!
        Me.TxtJiritsu.Width = 0.6299213!
        '
        'TxtShien2
        '
        Me.TxtShien2.DataField = "要支援２人数"
        Me.TxtShien2.DistinctField = ""
        Me.TxtShien2.Height = 0.2362205!
        Me.TxtShien2.Left = 9.88189!
        Me.TxtShien2.MultiLine = False
        Me.TxtShien2.Name = "TxtShien2"
        Me.TxtShien2.OutputFormat = resources.GetString("TxtShien2.OutputFormat")
        Me.TxtShien2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtShien2.ShrinkToFit = True
        Me.TxtShien2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtShien2.SummaryGroup = ""
        Me.TxtShien2.Text = Nothing
        Me.TxtShien2.Top = 0.0!
        Me.TxtShien2.Width = 0.6299213!
        '
        'TxtShien1
        '
        Me.TxtShien1.DataField = "要支援１人数"
        Me.TxtShien1.DistinctField = ""
        Me.TxtShien1.Height = 0.2362205!
        Me.TxtShien1.Left = 9.251968!
        Me.TxtShien1.MultiLine = False
        Me.TxtShien1.Name = "TxtShien1"
        Me.TxtShien1.OutputFormat = resources.GetString("TxtShien1.OutputFormat")
        Me.TxtShien1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtShien1.ShrinkToFit = True
        Me.TxtShien1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtShien1.SummaryGroup = ""
        Me.TxtShien1.Text = Nothing
        Me.TxtShien1.Top = 0.0!
        Me.TxtShien1.Width = 0.6299213!
        '
        'TxtKaigo5
        '
        Me.TxtKaigo5.DataField = "要介護５人数"
        Me.TxtKaigo5.DistinctField = ""
        Me.TxtKaigo5.Height = 0.2362205!
        Me.TxtKaigo5.Left = 8.622047!
        Me.TxtKaigo5.MultiLine = False
        Me.TxtKaigo5.Name = "TxtKaigo5"
        Me.TxtKaigo5.OutputFormat = resources.GetString("TxtKaigo5.OutputFormat")
        Me.TxtKaigo5.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtKaigo5.ShrinkToFit = True
        Me.TxtKaigo5.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtKaigo5.SummaryGroup = ""
        Me.TxtKaigo5.Text = Nothing
        Me.TxtKaigo5.Top = 0.0!
        Me.TxtKaigo5.Width = 0.6299213!
        '
        'TxtKaigo4
        '
        Me.TxtKaigo4.DataField = "要介護４人数"
        Me.TxtKaigo4.DistinctField = ""
        Me.TxtKaigo4.Height = 0.2362205!
        Me.TxtKaigo4.Left = 7.992126!
        Me.TxtKaigo4.MultiLine = False
        Me.TxtKaigo4.Name = "TxtKaigo4"
        Me.TxtKaigo4.OutputFormat = resources.GetString("TxtKaigo4.OutputFormat")
        Me.TxtKaigo4.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtKaigo4.ShrinkToFit = True
        Me.TxtKaigo4.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtKaigo4.SummaryGroup = ""
        Me.TxtKaigo4.Text = Nothing
        Me.TxtKaigo4.Top = 0.0!
        Me.TxtKaigo4.Width = 0.6299213!
        '
        'TxtKaigo3
        '
        Me.TxtKaigo3.DataField = "要介護３人数"
        Me.TxtKaigo3.DistinctField = ""
        Me.TxtKaigo3.Height = 0.2362205!
        Me.TxtKaigo3.Left = 7.362205!
        Me.TxtKaigo3.MultiLine = False
        Me.TxtKaigo3.Name = "TxtKaigo3"
        Me.TxtKaigo3.OutputFormat = resources.GetString("TxtKaigo3.OutputFormat")
        Me.TxtKaigo3.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtKaigo3.ShrinkToFit = True
        Me.TxtKaigo3.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtKaigo3.SummaryGroup = ""
        Me.TxtKaigo3.Text = Nothing
        Me.TxtKaigo3.Top = 0.0!
        Me.TxtKaigo3.Width = 0.6299213!
        '
        'TxtKaigo2
        '
        Me.TxtKaigo2.DataField = "要介護２人数"
        Me.TxtKaigo2.DistinctField = ""
        Me.TxtKaigo2.Height = 0.2362205!
        Me.TxtKaigo2.Left = 6.732284!
        Me.TxtKaigo2.MultiLine = False
        Me.TxtKaigo2.Name = "TxtKaigo2"
        Me.TxtKaigo2.OutputFormat = resources.GetString("TxtKaigo2.OutputFormat")
        Me.TxtKaigo2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtKaigo2.ShrinkToFit = True
        Me.TxtKaigo2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtKaigo2.SummaryGroup = ""
        Me.TxtKaigo2.Text = Nothing
        Me.TxtKaigo2.Top = 0.0!
        Me.TxtKaigo2.Width = 0.6299213!
        '
        'TxtKaigo1
        '
        Me.TxtKaigo1.DataField = "要介護１人数"
        Me.TxtKaigo1.DistinctField = ""
        Me.TxtKaigo1.Height = 0.2362205!
        Me.TxtKaigo1.Left = 6.102362!
        Me.TxtKaigo1.MultiLine = False
        Me.TxtKaigo1.Name = "TxtKaigo1"
        Me.TxtKaigo1.OutputFormat = resources.GetString("TxtKaigo1.OutputFormat")
        Me.TxtKaigo1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtKaigo1.ShrinkToFit = True
        Me.TxtKaigo1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtKaigo1.SummaryGroup = ""
        Me.TxtKaigo1.Text = Nothing
        Me.TxtKaigo1.Top = 0.0!
        Me.TxtKaigo1.Width = 0.6299213!
        '
        'TxtWoman
        '
        Me.TxtWoman.DataField = "女性人数"
        Me.TxtWoman.DistinctField = ""
        Me.TxtWoman.Height = 0.2362205!
        Me.TxtWoman.Left = 5.472441!
        Me.TxtWoman.MultiLine = False
        Me.TxtWoman.Name = "TxtWoman"
        Me.TxtWoman.OutputFormat = resources.GetString("TxtWoman.OutputFormat")
        Me.TxtWoman.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtWoman.ShrinkToFit = True
        Me.TxtWoman.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtWoman.SummaryGroup = ""
        Me.TxtWoman.Text = Nothing
        Me.TxtWoman.Top = 0.0!
        Me.TxtWoman.Width = 0.6299213!
        '
        'TxtMan
        '
        Me.TxtMan.DataField = "男性人数"
        Me.TxtMan.DistinctField = ""
        Me.TxtMan.Height = 0.2362205!
        Me.TxtMan.Left = 4.84252!
        Me.TxtMan.MultiLine = False
        Me.TxtMan.Name = "TxtMan"
        Me.TxtMan.OutputFormat = resources.GetString("TxtMan.OutputFormat")
        Me.TxtMan.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtMan.ShrinkToFit = True
        Me.TxtMan.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtMan.SummaryGroup = ""
        Me.TxtMan.Text = Nothing
        Me.TxtMan.Top = 0.0!
        Me.TxtMan.Width = 0.6299213!
        '
        'TxtZennenhi
        '
        Me.TxtZennenhi.DataField = "対前年比"
        Me.TxtZennenhi.DistinctField = ""
        Me.TxtZennenhi.Height = 0.2362205!
        Me.TxtZennenhi.Left = 4.212598!
        Me.TxtZennenhi.MultiLine = False
        Me.TxtZennenhi.Name = "TxtZennenhi"
        Me.TxtZennenhi.OutputFormat = resources.GetString("TxtZennenhi.OutputFormat")
        Me.TxtZennenhi.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtZennenhi.ShrinkToFit = True
        Me.TxtZennenhi.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtZennenhi.SummaryGroup = ""
        Me.TxtZennenhi.Text = Nothing
        Me.TxtZennenhi.Top = 0.0!
        Me.TxtZennenhi.Width = 0.6299213!
        '
        'TxtZennenNinzu
        '
        Me.TxtZennenNinzu.DataField = "前年人数"
        Me.TxtZennenNinzu.DistinctField = ""
        Me.TxtZennenNinzu.Height = 0.2362205!
        Me.TxtZennenNinzu.Left = 3.582677!
        Me.TxtZennenNinzu.MultiLine = False
        Me.TxtZennenNinzu.Name = "TxtZennenNinzu"
        Me.TxtZennenNinzu.OutputFormat = resources.GetString("TxtZennenNinzu.OutputFormat")
        Me.TxtZennenNinzu.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtZennenNinzu.ShrinkToFit = True
        Me.TxtZennenNinzu.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtZennenNinzu.SummaryGroup = ""
        Me.TxtZennenNinzu.Text = Nothing
        Me.TxtZennenNinzu.Top = 0.0!
        Me.TxtZennenNinzu.Width = 0.6299213!
        '
        'TxtKoseihi
        '
        Me.TxtKoseihi.DataField = "構成比"
        Me.TxtKoseihi.DistinctField = ""
        Me.TxtKoseihi.Height = 0.2362205!
        Me.TxtKoseihi.Left = 2.952756!
        Me.TxtKoseihi.MultiLine = False
        Me.TxtKoseihi.Name = "TxtKoseihi"
        Me.TxtKoseihi.OutputFormat = resources.GetString("TxtKoseihi.OutputFormat")
        Me.TxtKoseihi.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtKoseihi.ShrinkToFit = True
        Me.TxtKoseihi.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtKoseihi.SummaryGroup = ""
        Me.TxtKoseihi.Text = Nothing
        Me.TxtKoseihi.Top = 0.0!
        Me.TxtKoseihi.Width = 0.6299213!
        '
        'TxtNinzu
        '
        Me.TxtNinzu.DataField = "利用人数"
        Me.TxtNinzu.DistinctField = ""
        Me.TxtNinzu.Height = 0.2362205!
        Me.TxtNinzu.Left = 2.322835!
        Me.TxtNinzu.MultiLine = False
        Me.TxtNinzu.Name = "TxtNinzu"
        Me.TxtNinzu.OutputFormat = resources.GetString("TxtNinzu.OutputFormat")
        Me.TxtNinzu.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtNinzu.ShrinkToFit = True
        Me.TxtNinzu.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" &
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtNinzu.SummaryGroup = ""
        Me.TxtNinzu.Text = Nothing
        Me.TxtNinzu.Top = 0.0!
        Me.TxtNinzu.Width = 0.6299213!
        '
        'TxtName
        '
        Me.TxtName.DataField = "階層名称"
        Me.TxtName.DistinctField = ""
        Me.TxtName.Height = 0.2362205!
        Me.TxtName.Left = 0.03937008!
        Me.TxtName.MultiLine = False
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtName.ShrinkToFit = True
        Me.TxtName.Style = "color: Black; vertical-align: middle; white-space: nowrap; ddo-shrink-to-fit: tru" &
    "e; ddo-wrap-mode: nowrap"
        Me.TxtName.SummaryGroup = ""
        Me.TxtName.Text = "年齢階層"
        Me.TxtName.Top = 0.0!
        Me.TxtName.Width = 2.283465!
        '
        'Line24
        '
        Me.Line24.Height = 0.0!
        Me.Line24.Left = 0.03937006!
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.2362205!
        Me.Line24.Width = 11.10236!
        Me.Line24.X1 = 0.03937006!
        Me.Line24.X2 = 11.14173!
        Me.Line24.Y1 = 0.2362205!
        Me.Line24.Y2 = 0.2362205!
        '
        'Line25
        '
        Me.Line25.Height = 0.2362201!
        Me.Line25.Left = 0.03937006!
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.0!
        Me.Line25.Width = 0.0!
        Me.Line25.X1 = 0.03937006!
        Me.Line25.X2 = 0.03937006!
        Me.Line25.Y1 = 0.0!
        Me.Line25.Y2 = 0.2362201!
        '
        'Line26
        '
        Me.Line26.Height = 0.2362202!
        Me.Line26.Left = 2.322835!
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.0!
        Me.Line26.Width = 0.0!
        Me.Line26.X1 = 2.322835!
        Me.Line26.X2 = 2.322835!
        Me.Line26.Y1 = 0.0!
        Me.Line26.Y2 = 0.2362202!
        '
        'Line27
        '
        Me.Line27.Height = 0.2362202!
        Me.Line27.Left = 2.952756!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.0!
        Me.Line27.Width = 0.0!
        Me.Line27.X1 = 2.952756!
        Me.Line27.X2 = 2.952756!
        Me.Line27.Y1 = 0.0!
        Me.Line27.Y2 = 0.2362202!
        '
        'Line28
        '
        Me.Line28.Height = 0.2362202!
        Me.Line28.Left = 3.582677!
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0.0!
        Me.Line28.Width = 0.0!
        Me.Line28.X1 = 3.582677!
        Me.Line28.X2 = 3.582677!
        Me.Line28.Y1 = 0.0!
        Me.Line28.Y2 = 0.2362202!
        '
        'Line29
        '
        Me.Line29.Height = 0.2362202!
        Me.Line29.Left = 4.212598!
        Me.Line29.LineWeight = 1.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 0.0!
        Me.Line29.Width = 0.0!
        Me.Line29.X1 = 4.212598!
        Me.Line29.X2 = 4.212598!
        Me.Line29.Y1 = 0.0!
        Me.Line29.Y2 = 0.2362202!
        '
        'Line30
        '
        Me.Line30.Height = 0.2362202!
        Me.Line30.Left = 4.84252!
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 0.0!
        Me.Line30.Width = 0.0!
        Me.Line30.X1 = 4.84252!
        Me.Line30.X2 = 4.84252!
        Me.Line30.Y1 = 0.0!
        Me.Line30.Y2 = 0.2362202!
        '
        'Line31
        '
        Me.Line31.Height = 0.2362202!
        Me.Line31.Left = 5.472441!
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 0.0!
        Me.Line31.Width = 0.0!
        Me.Line31.X1 = 5.472441!
        Me.Line31.X2 = 5.472441!
        Me.Line31.Y1 = 0.0!
        Me.Line31.Y2 = 0.2362202!
        '
        'Line32
        '
        Me.Line32.Height = 0.2362202!
        Me.Line32.Left = 6.102362!
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 0.0!
        Me.Line32.Width = 0.0!
        Me.Line32.X1 = 6.102362!
        Me.Line32.X2 = 6.102362!
        Me.Line32.Y1 = 0.0!
        Me.Line32.Y2 = 0.2362202!
        '
        'Line33
        '
        Me.Line33.Height = 0.2362202!
        Me.Line33.Left = 6.732284!
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0.0!
        Me.Line33.Width = 0.0!
        Me.Line33.X1 = 6.732284!
        Me.Line33.X2 = 6.732284!
        Me.Line33.Y1 = 0.0!
        Me.Line33.Y2 = 0.2362202!
        '
        'Line34
        '
        Me.Line34.Height = 0.2362202!
        Me.Line34.Left = 7.362205!
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0.0!
        Me.Line34.Width = 0.0!
        Me.Line34.X1 = 7.362205!
        Me.Line34.X2 = 7.362205!
        Me.Line34.Y1 = 0.0!
        Me.Line34.Y2 = 0.2362202!
        '
        'Line35
        '
        Me.Line35.Height = 0.2362202!
        Me.Line35.Left = 7.992126!
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0.0!
        Me.Line35.Width = 0.0!
        Me.Line35.X1 = 7.992126!
        Me.Line35.X2 = 7.992126!
        Me.Line35.Y1 = 0.0!
        Me.Line35.Y2 = 0.2362202!
        '
        'Line36
        '
        Me.Line36.Height = 0.2362202!
        Me.Line36.Left = 8.622047!
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0.0!
        Me.Line36.Width = 0.0!
        Me.Line36.X1 = 8.622047!
        Me.Line36.X2 = 8.622047!
        Me.Line36.Y1 = 0.0!
        Me.Line36.Y2 = 0.2362202!
        '
        'Line37
        '
        Me.Line37.Height = 0.2362202!
        Me.Line37.Left = 9.251968!
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 0.0!
        Me.Line37.Width = 0.0!
        Me.Line37.X1 = 9.251968!
        Me.Line37.X2 = 9.251968!
        Me.Line37.Y1 = 0.0!
        Me.Line37.Y2 = 0.2362202!
        '
        'Line38
        '
        Me.Line38.Height = 0.2362202!
        Me.Line38.Left = 9.88189!
        Me.Line38.LineWeight = 1.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 0.0!
        Me.Line38.Width = 0.0!
        Me.Line38.X1 = 9.88189!
        Me.Line38.X2 = 9.88189!
        Me.Line38.Y1 = 0.0!
        Me.Line38.Y2 = 0.2362202!
        '
        'Line39
        '
        Me.Line39.Height = 0.2362202!
        Me.Line39.Left = 10.51181!
        Me.Line39.LineWeight = 1.0!
        Me.Line39.Name = "Line39"
        Me.Line39.Top = 0.0!
        Me.Line39.Width = 0.0!
        Me.Line39.X1 = 10.51181!
        Me.Line39.X2 = 10.51181!
        Me.Line39.Y1 = 0.0!
        Me.Line39.Y2 = 0.2362202!
        '
        'Line44
        '
        Me.Line44.Height = 0.2362202!
        Me.Line44.Left = 11.14173!
        Me.Line44.LineWeight = 1.0!
        Me.Line44.Name = "Line44"
        Me.Line44.Top = 0.0!
        Me.Line44.Width = 0.0!
        Me.Line44.X1 = 11.14173!
        Me.Line44.X2 = 11.14173!
        Me.Line44.Y1 = 0.0!
        Me.Line44.Y2 = 0.2362202!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape2, Me.Txt最大ページ, Me.Txt現在ページ, Me.TextBox13, Me.TxtJigyosho, Me.Label63})
        Me.PageFooter.Height = 0.3937008!
        Me.PageFooter.Name = "PageFooter"
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape2.Height = 0.01968504!
        Me.Shape2.Left = 0.0!
        Me.Shape2.LineColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(10.0!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.05905512!
        Me.Shape2.Width = 11.1811!
        '
        'Txt最大ページ
        '
        Me.Txt最大ページ.Height = 0.1771654!
        Me.Txt最大ページ.Left = 5.55059!
        Me.Txt最大ページ.Name = "Txt最大ページ"
        Me.Txt最大ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align:" &
    " middle"
        Me.Txt最大ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Txt最大ページ.Text = Nothing
        Me.Txt最大ページ.Top = 0.1082677!
        Me.Txt最大ページ.Width = 0.1669292!
        '
        'Txt現在ページ
        '
        Me.Txt現在ページ.Height = 0.1771654!
        Me.Txt現在ページ.Left = 5.227363!
        Me.Txt現在ページ.Name = "Txt現在ページ"
        Me.Txt現在ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align:" &
    " middle; ddo-char-set: 128"
        Me.Txt現在ページ.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Txt現在ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Txt現在ページ.Text = Nothing
        Me.Txt現在ページ.Top = 0.1082677!
        Me.Txt現在ページ.Width = 0.1669292!
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1771654!
        Me.TextBox13.Left = 5.394292!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align:" &
    " middle"
        Me.TextBox13.Text = "/"
        Me.TextBox13.Top = 0.1082677!
        Me.TextBox13.Width = 0.1562982!
        '
        'TxtJigyosho
        '
        Me.TxtJigyosho.DistinctField = ""
        Me.TxtJigyosho.Height = 0.1979167!
        Me.TxtJigyosho.Left = 0.0!
        Me.TxtJigyosho.MultiLine = False
        Me.TxtJigyosho.Name = "TxtJigyosho"
        Me.TxtJigyosho.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtJigyosho.ShrinkToFit = True
        Me.TxtJigyosho.Style = "color: Black; vertical-align: middle; white-space: nowrap; ddo-shrink-to-fit: tru" &
    "e; ddo-wrap-mode: nowrap"
        Me.TxtJigyosho.SummaryGroup = ""
        Me.TxtJigyosho.Text = "事業所名"
        Me.TxtJigyosho.Top = 0.1082677!
        Me.TxtJigyosho.Width = 4.84252!
        '
        'Label63
        '
        Me.Label63.Height = 0.1979167!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 9.251969!
        Me.Label63.Name = "Label63"
        Me.Label63.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label63.Style = "text-align: right; vertical-align: middle"
        Me.Label63.Text = "年齢階層別利用状況表"
        Me.Label63.Top = 0.1082677!
        Me.Label63.Width = 1.929133!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TxtAvgWoman_2, Me.TxtAvgKaigo1_2, Me.TxtAvgKaigo2_2, Me.TxtAvgKaigo3_2, Me.TxtAvgKaigo4_2, Me.TxtAvgKaigo5_2, Me.TxtAvgShien1_2, Me.TxtAvgShien2_2, Me.TxtAvgJiritsu_2, Me.TxtAvg_2, Me.TxtAvgMan_2, Me.TxtAvg_1, Me.TxtAvgJiritsu_1, Me.TxtAvgShien2_1, Me.TxtAvgShien1_1, Me.TxtAvgKaigo5_1, Me.TxtAvgKaigo4_1, Me.TxtAvgKaigo3_1, Me.TxtAvgKaigo2_1, Me.TxtAvgKaigo1_1, Me.TxtAvgWoman_1, Me.TxtAvgMan_1, Me.Label34, Me.Label33, Me.Label32, Me.Label31, Me.Label30, Me.Label29, Me.Label28, Me.Label27, Me.Label26, Me.Label25, Me.Label24, Me.Label23, Me.Label21, Me.Label20, Me.TxtRatioWoman, Me.TxtRatioKaigo1, Me.TxtRatioKaigo2, Me.TxtRatioKaigo3, Me.TxtRatioKaigo4, Me.TxtRatioKaigo5, Me.TxtRatioShien1, Me.TxtRatioShien2, Me.TxtRatioMan, Me.TxtRatioJiritsu, Me.Label19, Me.Label18, Me.TxtSumJiritsu, Me.TxtSumShien2, Me.TxtSumShien1, Me.TxtSumKaigo5, Me.TxtSumKaigo4, Me.TxtSumKaigo3, Me.TxtSumKaigo2, Me.TxtSumKaigo1, Me.TxtSumWoman, Me.TxtSumMan, Me.TxtSumZennenhi, Me.TxtSumZennenNinzu, Me.TxtSumNinzu, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53, Me.Line54, Me.Line55, Me.Line56, Me.Line57, Me.Line58, Me.Line59, Me.Line60, Me.Line65, Me.Line20, Me.Line21, Me.Line22, Me.Line23, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line61, Me.Line62, Me.Line63, Me.Line64, Me.Line66, Me.Line67, Me.Line68, Me.Line69, Me.Line70, Me.Line71, Me.TxtTopWoman_2, Me.TxtTopKaigo1_2, Me.TxtTopKaigo2_2, Me.TxtTopKaigo3_2, Me.TxtTopKaigo4_2, Me.TxtTopKaigo5_2, Me.TxtTopShien1_2, Me.TxtTopShien2_2, Me.TxtTopJiritsu_2, Me.TxtTop_2, Me.TxtTopMan_2, Me.TxtTop_1, Me.TxtTopJiritsu_1, Me.TxtTopShien2_1, Me.TxtTopShien1_1, Me.TxtTopKaigo5_1, Me.TxtTopKaigo4_1, Me.TxtTopKaigo3_1, Me.TxtTopKaigo2_1, Me.TxtTopKaigo1_1, Me.TxtTopWoman_1, Me.TxtTopMan_1, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41, Me.Label42, Me.Label43, Me.Label44, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Line73, Me.Line74, Me.Line75, Me.Line76, Me.Line77, Me.Line78, Me.Line79, Me.Line80, Me.Line81, Me.Line82, Me.Line83, Me.Line84, Me.Line85, Me.Line86, Me.Line87, Me.Line88, Me.Line72, Me.TxtLowWoman_2, Me.TxtLowKaigo1_2, Me.TxtLowKaigo2_2, Me.TxtLowKaigo3_2, Me.TxtLowKaigo4_2, Me.TxtLowKaigo5_2, Me.TxtLowShien1_2, Me.TxtLowShien2_2, Me.TxtLowJiritsu_2, Me.TxtLow_2, Me.TxtLowMan_2, Me.TxtLow_1, Me.TxtLowJiritsu_1, Me.TxtLowShien2_1, Me.TxtLowShien1_1, Me.TxtLowKaigo5_1, Me.TxtLowKaigo4_1, Me.TxtLowKaigo3_1, Me.TxtLowKaigo2_1, Me.TxtLowKaigo1_1, Me.TxtLowWoman_1, Me.TxtLowMan_1, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.Label55, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Line90, Me.Line91, Me.Line92, Me.Line93, Me.Line94, Me.Line95, Me.Line96, Me.Line97, Me.Line98, Me.Line99, Me.Line100, Me.Line101, Me.Line102, Me.Line103, Me.Line104, Me.Line105, Me.Line89})
        Me.ReportFooter1.Height = 2.952756!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'TxtAvgWoman_2
        '
        Me.TxtAvgWoman_2.DataField = ""
        Me.TxtAvgWoman_2.DistinctField = ""
        Me.TxtAvgWoman_2.Height = 0.2362205!
        Me.TxtAvgWoman_2.Left = 1.889764!
        Me.TxtAvgWoman_2.MultiLine = False
        Me.TxtAvgWoman_2.Name = "TxtAvgWoman_2"
    End Sub
End Class
