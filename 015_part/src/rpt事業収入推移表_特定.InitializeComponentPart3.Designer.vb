Partial Public Class rpt事業収入推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt事業収入推移表_特定))
        Me.Shape2.Top = 0.1968504!
        Me.Shape2.Width = 11.1811!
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
        Me.TxtJigyosho.Top = 0.246063!
        Me.TxtJigyosho.Width = 4.84252!
        Me.Txt最大ページ.Height = 0.1771654!
        Me.Txt最大ページ.Left = 5.550787!
        Me.Txt最大ページ.Name = "Txt最大ページ"
        Me.Txt最大ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle"
        Me.Txt最大ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Txt最大ページ.Text = Nothing
        Me.Txt最大ページ.Top = 0.246063!
        Me.Txt最大ページ.Width = 0.1669292!
        Me.Txt現在ページ.Height = 0.1771654!
        Me.Txt現在ページ.Left = 5.227559!
        Me.Txt現在ページ.Name = "Txt現在ページ"
        Me.Txt現在ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: mi" &
    "ddle; ddo-char-set: 128"
        Me.Txt現在ページ.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Txt現在ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Txt現在ページ.Text = Nothing
        Me.Txt現在ページ.Top = 0.246063!
        Me.Txt現在ページ.Width = 0.1669292!
        Me.TextBox13.Height = 0.1771654!
        Me.TextBox13.Left = 5.394488!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: mi" &
    "ddle"
        Me.TextBox13.Text = "/"
        Me.TextBox13.Top = 0.246063!
        Me.TextBox13.Width = 0.1562982!
        Me.Label38.Height = 0.1979167!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 9.88189!
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label38.Style = "text-align: right"
        Me.Label38.Text = "事業収入推移表"
        Me.Label38.Top = 0.246063!
        Me.Label38.Width = 1.299212!
        Me.Label43.Height = 0.1968504!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 0.0!
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label43.Style = "text-align: left"
        Me.Label43.Text = "※区分変更がある場合は月末介護度で計算します。　※介護サービスの請求が無い場合は「その他" &
    "保険外サービス」として別紙に出力します。"
        Me.Label43.Top = 0.0!
        Me.Label43.Width = 11.1811!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.CanGrow = False
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Txt外泊日数9, Me.Txt外泊日数1, Me.Txt外泊日数2, Me.Txt外泊日数3, Me.Txt外泊日数4, Me.Txt外泊日数5, Me.Txt外泊日数6, Me.Txt外泊日数7, Me.Txt外泊日数8, Me.Txt外泊日数10, Me.Txt外泊日数11, Me.Txt外泊日数12, Me.Txt外泊日数合計, Me.Txt外泊日数平均, Me.Label5, Me.Txt利用延べ人数10, Me.Txt利用延べ人数11, Me.Txt利用延べ人数12, Me.Txt利用延べ人数合計, Me.Txt利用延べ人数平均, Me.Label4, Me.Txt利用延べ人数1, Me.Txt利用延べ人数2, Me.Txt利用延べ人数3, Me.Txt利用延べ人数4, Me.Txt利用延べ人数5, Me.Txt利用延べ人数6, Me.Txt利用延べ人数7, Me.Txt利用延べ人数8, Me.Txt利用延べ人数9, Me.Txt利用実人数平均, Me.Txt利用実人数合計, Me.Txt利用実人数12, Me.Txt利用実人数11, Me.Txt利用実人数10, Me.Txt利用実人数9, Me.Txt利用実人数8, Me.Txt利用実人数7, Me.Txt利用実人数6, Me.Txt利用実人数5, Me.Txt利用実人数4, Me.Txt利用実人数3, Me.Txt利用実人数2, Me.Txt利用実人数1, Me.Label3, Me.Line18, Me.Line20, Me.Line21, Me.Line22, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38})
        Me.GroupHeader1.Height = 0.4015748!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Txt外泊日数9
        '
        Me.Txt外泊日数9.DataField = ""
        Me.Txt外泊日数9.DistinctField = ""
        Me.Txt外泊日数9.Height = 0.1338583!
        Me.Txt外泊日数9.Left = 7.086618!
        Me.Txt外泊日数9.MultiLine = False
        Me.Txt外泊日数9.Name = "Txt外泊日数9"
        Me.Txt外泊日数9.OutputFormat = resources.GetString("Txt外泊日数9.OutputFormat")
        Me.Txt外泊日数9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数9.ShrinkToFit = True
        Me.Txt外泊日数9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数9.SummaryGroup = ""
        Me.Txt外泊日数9.Text = "999,999,999"
        Me.Txt外泊日数9.Top = 0.2677166!
        Me.Txt外泊日数9.Width = 0.6614173!
        '
        'Txt外泊日数1
        '
        Me.Txt外泊日数1.DataField = ""
        Me.Txt外泊日数1.DistinctField = ""
        Me.Txt外泊日数1.Height = 0.1338583!
        Me.Txt外泊日数1.Left = 1.795276!
        Me.Txt外泊日数1.MultiLine = False
        Me.Txt外泊日数1.Name = "Txt外泊日数1"
        Me.Txt外泊日数1.OutputFormat = resources.GetString("Txt外泊日数1.OutputFormat")
        Me.Txt外泊日数1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数1.ShrinkToFit = True
        Me.Txt外泊日数1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数1.SummaryGroup = ""
        Me.Txt外泊日数1.Text = "999,999,999"
        Me.Txt外泊日数1.Top = 0.2677166!
        Me.Txt外泊日数1.Width = 0.6614173!
        '
        'Txt外泊日数2
        '
        Me.Txt外泊日数2.DataField = ""
        Me.Txt外泊日数2.DistinctField = ""
        Me.Txt外泊日数2.Height = 0.1338583!
        Me.Txt外泊日数2.Left = 2.456693!
        Me.Txt外泊日数2.MultiLine = False
        Me.Txt外泊日数2.Name = "Txt外泊日数2"
        Me.Txt外泊日数2.OutputFormat = resources.GetString("Txt外泊日数2.OutputFormat")
        Me.Txt外泊日数2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数2.ShrinkToFit = True
        Me.Txt外泊日数2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数2.SummaryGroup = ""
        Me.Txt外泊日数2.Text = "999,999,999"
        Me.Txt外泊日数2.Top = 0.2677166!
        Me.Txt外泊日数2.Width = 0.6614173!
        '
        'Txt外泊日数3
        '
        Me.Txt外泊日数3.DataField = ""
        Me.Txt外泊日数3.DistinctField = ""
        Me.Txt外泊日数3.Height = 0.1338583!
        Me.Txt外泊日数3.Left = 3.11811!
        Me.Txt外泊日数3.MultiLine = False
        Me.Txt外泊日数3.Name = "Txt外泊日数3"
        Me.Txt外泊日数3.OutputFormat = resources.GetString("Txt外泊日数3.OutputFormat")
        Me.Txt外泊日数3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数3.ShrinkToFit = True
        Me.Txt外泊日数3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数3.SummaryGroup = ""
        Me.Txt外泊日数3.Text = "999,999,999"
        Me.Txt外泊日数3.Top = 0.2677166!
        Me.Txt外泊日数3.Width = 0.6614173!
        '
        'Txt外泊日数4
        '
        Me.Txt外泊日数4.DataField = ""
        Me.Txt外泊日数4.DistinctField = ""
        Me.Txt外泊日数4.Height = 0.1338583!
        Me.Txt外泊日数4.Left = 3.779528!
        Me.Txt外泊日数4.MultiLine = False
        Me.Txt外泊日数4.Name = "Txt外泊日数4"
        Me.Txt外泊日数4.OutputFormat = resources.GetString("Txt外泊日数4.OutputFormat")
        Me.Txt外泊日数4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数4.ShrinkToFit = True
        Me.Txt外泊日数4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数4.SummaryGroup = ""
        Me.Txt外泊日数4.Text = "999,999,999"
        Me.Txt外泊日数4.Top = 0.2677166!
        Me.Txt外泊日数4.Width = 0.6614173!
        '
        'Txt外泊日数5
        '
        Me.Txt外泊日数5.DataField = ""
        Me.Txt外泊日数5.DistinctField = ""
        Me.Txt外泊日数5.Height = 0.1338583!
        Me.Txt外泊日数5.Left = 4.440945!
        Me.Txt外泊日数5.MultiLine = False
        Me.Txt外泊日数5.Name = "Txt外泊日数5"
        Me.Txt外泊日数5.OutputFormat = resources.GetString("Txt外泊日数5.OutputFormat")
        Me.Txt外泊日数5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数5.ShrinkToFit = True
        Me.Txt外泊日数5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数5.SummaryGroup = ""
        Me.Txt外泊日数5.Text = "999,999,999"
        Me.Txt外泊日数5.Top = 0.2677166!
        Me.Txt外泊日数5.Width = 0.6614173!
        '
        'Txt外泊日数6
        '
        Me.Txt外泊日数6.DataField = ""
        Me.Txt外泊日数6.DistinctField = ""
        Me.Txt外泊日数6.Height = 0.1338583!
        Me.Txt外泊日数6.Left = 5.102363!
        Me.Txt外泊日数6.MultiLine = False
        Me.Txt外泊日数6.Name = "Txt外泊日数6"
        Me.Txt外泊日数6.OutputFormat = resources.GetString("Txt外泊日数6.OutputFormat")
        Me.Txt外泊日数6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数6.ShrinkToFit = True
        Me.Txt外泊日数6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数6.SummaryGroup = ""
        Me.Txt外泊日数6.Text = "999,999,999"
        Me.Txt外泊日数6.Top = 0.2677166!
        Me.Txt外泊日数6.Width = 0.6614173!
        '
        'Txt外泊日数7
        '
        Me.Txt外泊日数7.DataField = ""
        Me.Txt外泊日数7.DistinctField = ""
        Me.Txt外泊日数7.Height = 0.1338583!
        Me.Txt外泊日数7.Left = 5.763781!
        Me.Txt外泊日数7.MultiLine = False
        Me.Txt外泊日数7.Name = "Txt外泊日数7"
        Me.Txt外泊日数7.OutputFormat = resources.GetString("Txt外泊日数7.OutputFormat")
        Me.Txt外泊日数7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数7.ShrinkToFit = True
        Me.Txt外泊日数7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数7.SummaryGroup = ""
        Me.Txt外泊日数7.Text = "999,999,999"
        Me.Txt外泊日数7.Top = 0.2677166!
        Me.Txt外泊日数7.Width = 0.6614173!
        '
        'Txt外泊日数8
        '
        Me.Txt外泊日数8.DataField = ""
        Me.Txt外泊日数8.DistinctField = ""
        Me.Txt外泊日数8.Height = 0.1338583!
        Me.Txt外泊日数8.Left = 6.425197!
        Me.Txt外泊日数8.MultiLine = False
        Me.Txt外泊日数8.Name = "Txt外泊日数8"
        Me.Txt外泊日数8.OutputFormat = resources.GetString("Txt外泊日数8.OutputFormat")
        Me.Txt外泊日数8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数8.ShrinkToFit = True
        Me.Txt外泊日数8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数8.SummaryGroup = ""
        Me.Txt外泊日数8.Text = "999,999,999"
        Me.Txt外泊日数8.Top = 0.2677166!
        Me.Txt外泊日数8.Width = 0.6614173!
        '
        'Txt外泊日数10
        '
        Me.Txt外泊日数10.DataField = ""
        Me.Txt外泊日数10.DistinctField = ""
        Me.Txt外泊日数10.Height = 0.1338583!
        Me.Txt外泊日数10.Left = 7.748034!
        Me.Txt外泊日数10.MultiLine = False
        Me.Txt外泊日数10.Name = "Txt外泊日数10"
        Me.Txt外泊日数10.OutputFormat = resources.GetString("Txt外泊日数10.OutputFormat")
        Me.Txt外泊日数10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数10.ShrinkToFit = True
        Me.Txt外泊日数10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数10.SummaryGroup = ""
        Me.Txt外泊日数10.Text = "999,999,999"
        Me.Txt外泊日数10.Top = 0.2677166!
        Me.Txt外泊日数10.Width = 0.6614173!
        '
        'Txt外泊日数11
        '
        Me.Txt外泊日数11.DataField = ""
        Me.Txt外泊日数11.DistinctField = ""
        Me.Txt外泊日数11.Height = 0.1338583!
        Me.Txt外泊日数11.Left = 8.409451!
        Me.Txt外泊日数11.MultiLine = False
        Me.Txt外泊日数11.Name = "Txt外泊日数11"
        Me.Txt外泊日数11.OutputFormat = resources.GetString("Txt外泊日数11.OutputFormat")
        Me.Txt外泊日数11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数11.ShrinkToFit = True
        Me.Txt外泊日数11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数11.SummaryGroup = ""
        Me.Txt外泊日数11.Text = "999,999,999"
        Me.Txt外泊日数11.Top = 0.2677166!
        Me.Txt外泊日数11.Width = 0.6614173!
        '
        'Txt外泊日数12
        '
        Me.Txt外泊日数12.DataField = ""
        Me.Txt外泊日数12.DistinctField = ""
        Me.Txt外泊日数12.Height = 0.1338583!
        Me.Txt外泊日数12.Left = 9.070868!
        Me.Txt外泊日数12.MultiLine = False
        Me.Txt外泊日数12.Name = "Txt外泊日数12"
        Me.Txt外泊日数12.OutputFormat = resources.GetString("Txt外泊日数12.OutputFormat")
        Me.Txt外泊日数12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数12.ShrinkToFit = True
        Me.Txt外泊日数12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数12.SummaryGroup = ""
        Me.Txt外泊日数12.Text = "999,999,999"
        Me.Txt外泊日数12.Top = 0.2677166!
        Me.Txt外泊日数12.Width = 0.6614173!
        '
        'Txt外泊日数合計
        '
        Me.Txt外泊日数合計.DataField = ""
        Me.Txt外泊日数合計.DistinctField = ""
        Me.Txt外泊日数合計.Height = 0.1338583!
        Me.Txt外泊日数合計.Left = 9.732285!
        Me.Txt外泊日数合計.MultiLine = False
        Me.Txt外泊日数合計.Name = "Txt外泊日数合計"
        Me.Txt外泊日数合計.OutputFormat = resources.GetString("Txt外泊日数合計.OutputFormat")
        Me.Txt外泊日数合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数合計.ShrinkToFit = True
        Me.Txt外泊日数合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数合計.SummaryGroup = ""
        Me.Txt外泊日数合計.Text = "9,999,999,999"
        Me.Txt外泊日数合計.Top = 0.2677166!
        Me.Txt外泊日数合計.Width = 0.748032!
        '
        'Txt外泊日数平均
        '
        Me.Txt外泊日数平均.DataField = ""
        Me.Txt外泊日数平均.DistinctField = ""
        Me.Txt外泊日数平均.Height = 0.1338583!
        Me.Txt外泊日数平均.Left = 10.48031!
        Me.Txt外泊日数平均.MultiLine = False
        Me.Txt外泊日数平均.Name = "Txt外泊日数平均"
        Me.Txt外泊日数平均.OutputFormat = resources.GetString("Txt外泊日数平均.OutputFormat")
        Me.Txt外泊日数平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt外泊日数平均.ShrinkToFit = True
        Me.Txt外泊日数平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt外泊日数平均.SummaryGroup = ""
        Me.Txt外泊日数平均.Text = "999,999,999"
        Me.Txt外泊日数平均.Top = 0.2677166!
        Me.Txt外泊日数平均.Width = 0.6614173!
        '
        'Label5
        '
        Me.Label5.Height = 0.1338583!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.03937008!
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label5.Style = ""
        Me.Label5.Text = "入院・外泊日数"
        Me.Label5.Top = 0.2677166!
        Me.Label5.Width = 1.755906!
        '
        'Txt利用延べ人数10
        '
        Me.Txt利用延べ人数10.DataField = ""
        Me.Txt利用延べ人数10.DistinctField = ""
        Me.Txt利用延べ人数10.Height = 0.1338583!
        Me.Txt利用延べ人数10.Left = 7.748034!
        Me.Txt利用延べ人数10.MultiLine = False
        Me.Txt利用延べ人数10.Name = "Txt利用延べ人数10"
        Me.Txt利用延べ人数10.OutputFormat = resources.GetString("Txt利用延べ人数10.OutputFormat")
        Me.Txt利用延べ人数10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数10.ShrinkToFit = True
        Me.Txt利用延べ人数10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数10.SummaryGroup = ""
        Me.Txt利用延べ人数10.Text = "999,999,999"
        Me.Txt利用延べ人数10.Top = 0.1338583!
        Me.Txt利用延べ人数10.Width = 0.6614173!
        '
        'Txt利用延べ人数11
        '
        Me.Txt利用延べ人数11.DataField = ""
        Me.Txt利用延べ人数11.DistinctField = ""
        Me.Txt利用延べ人数11.Height = 0.1338583!
        Me.Txt利用延べ人数11.Left = 8.409451!
        Me.Txt利用延べ人数11.MultiLine = False
        Me.Txt利用延べ人数11.Name = "Txt利用延べ人数11"
        Me.Txt利用延べ人数11.OutputFormat = resources.GetString("Txt利用延べ人数11.OutputFormat")
        Me.Txt利用延べ人数11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数11.ShrinkToFit = True
        Me.Txt利用延べ人数11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数11.SummaryGroup = ""
        Me.Txt利用延べ人数11.Text = "999,999,999"
        Me.Txt利用延べ人数11.Top = 0.1338583!
        Me.Txt利用延べ人数11.Width = 0.6614173!
        '
        'Txt利用延べ人数12
        '
        Me.Txt利用延べ人数12.DataField = ""
        Me.Txt利用延べ人数12.DistinctField = ""
        Me.Txt利用延べ人数12.Height = 0.1338583!
        Me.Txt利用延べ人数12.Left = 9.070868!
        Me.Txt利用延べ人数12.MultiLine = False
        Me.Txt利用延べ人数12.Name = "Txt利用延べ人数12"
        Me.Txt利用延べ人数12.OutputFormat = resources.GetString("Txt利用延べ人数12.OutputFormat")
        Me.Txt利用延べ人数12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数12.ShrinkToFit = True
        Me.Txt利用延べ人数12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数12.SummaryGroup = ""
        Me.Txt利用延べ人数12.Text = "999,999,999"
        Me.Txt利用延べ人数12.Top = 0.1338583!
        Me.Txt利用延べ人数12.Width = 0.6614173!
        '
        'Txt利用延べ人数合計
        '
        Me.Txt利用延べ人数合計.DataField = ""
        Me.Txt利用延べ人数合計.DistinctField = ""
        Me.Txt利用延べ人数合計.Height = 0.1338583!
        Me.Txt利用延べ人数合計.Left = 9.732285!
        Me.Txt利用延べ人数合計.MultiLine = False
        Me.Txt利用延べ人数合計.Name = "Txt利用延べ人数合計"
        Me.Txt利用延べ人数合計.OutputFormat = resources.GetString("Txt利用延べ人数合計.OutputFormat")
        Me.Txt利用延べ人数合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数合計.ShrinkToFit = True
        Me.Txt利用延べ人数合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数合計.SummaryGroup = ""
        Me.Txt利用延べ人数合計.Text = "9,999,999,999"
        Me.Txt利用延べ人数合計.Top = 0.1338583!
        Me.Txt利用延べ人数合計.Width = 0.748032!
        '
        'Txt利用延べ人数平均
        '
        Me.Txt利用延べ人数平均.DataField = ""
        Me.Txt利用延べ人数平均.DistinctField = ""
        Me.Txt利用延べ人数平均.Height = 0.1338583!
        Me.Txt利用延べ人数平均.Left = 10.48031!
        Me.Txt利用延べ人数平均.MultiLine = False
        Me.Txt利用延べ人数平均.Name = "Txt利用延べ人数平均"
        Me.Txt利用延べ人数平均.OutputFormat = resources.GetString("Txt利用延べ人数平均.OutputFormat")
        Me.Txt利用延べ人数平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数平均.ShrinkToFit = True
        Me.Txt利用延べ人数平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数平均.SummaryGroup = ""
        Me.Txt利用延べ人数平均.Text = "999,999,999"
        Me.Txt利用延べ人数平均.Top = 0.1338583!
        Me.Txt利用延べ人数平均.Width = 0.6614173!
        '
        'Label4
        '
        Me.Label4.Height = 0.1338583!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.03937008!
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label4.Style = ""
        Me.Label4.Text = "利用延べ人数"
        Me.Label4.Top = 0.1338583!
        Me.Label4.Width = 1.755906!
        '
        'Txt利用延べ人数1
        '
        Me.Txt利用延べ人数1.DataField = ""
        Me.Txt利用延べ人数1.DistinctField = ""
        Me.Txt利用延べ人数1.Height = 0.1338583!
        Me.Txt利用延べ人数1.Left = 1.795276!
        Me.Txt利用延べ人数1.MultiLine = False
        Me.Txt利用延べ人数1.Name = "Txt利用延べ人数1"
        Me.Txt利用延べ人数1.OutputFormat = resources.GetString("Txt利用延べ人数1.OutputFormat")
        Me.Txt利用延べ人数1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数1.ShrinkToFit = True
        Me.Txt利用延べ人数1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数1.SummaryGroup = ""
        Me.Txt利用延べ人数1.Text = "999,999,999"
        Me.Txt利用延べ人数1.Top = 0.1338583!
        Me.Txt利用延べ人数1.Width = 0.6614173!
        '
        'Txt利用延べ人数2
        '
        Me.Txt利用延べ人数2.DataField = ""
        Me.Txt利用延べ人数2.DistinctField = ""
        Me.Txt利用延べ人数2.Height = 0.1338583!
        Me.Txt利用延べ人数2.Left = 2.456693!
        Me.Txt利用延べ人数2.MultiLine = False
        Me.Txt利用延べ人数2.Name = "Txt利用延べ人数2"
        Me.Txt利用延べ人数2.OutputFormat = resources.GetString("Txt利用延べ人数2.OutputFormat")
        Me.Txt利用延べ人数2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数2.ShrinkToFit = True
        Me.Txt利用延べ人数2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数2.SummaryGroup = ""
        Me.Txt利用延べ人数2.Text = "999,999,999"
        Me.Txt利用延べ人数2.Top = 0.1338583!
        Me.Txt利用延べ人数2.Width = 0.6614173!
        '
        'Txt利用延べ人数3
        '
        Me.Txt利用延べ人数3.DataField = ""
        Me.Txt利用延べ人数3.DistinctField = ""
        Me.Txt利用延べ人数3.Height = 0.1338583!
        Me.Txt利用延べ人数3.Left = 3.11811!
        Me.Txt利用延べ人数3.MultiLine = False
        Me.Txt利用延べ人数3.Name = "Txt利用延べ人数3"
        Me.Txt利用延べ人数3.OutputFormat = resources.GetString("Txt利用延べ人数3.OutputFormat")
        Me.Txt利用延べ人数3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数3.ShrinkToFit = True
        Me.Txt利用延べ人数3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数3.SummaryGroup = ""
        Me.Txt利用延べ人数3.Text = "999,999,999"
        Me.Txt利用延べ人数3.Top = 0.1338583!
        Me.Txt利用延べ人数3.Width = 0.6614173!
        '
        'Txt利用延べ人数4
        '
        Me.Txt利用延べ人数4.DataField = ""
        Me.Txt利用延べ人数4.DistinctField = ""
        Me.Txt利用延べ人数4.Height = 0.1338583!
        Me.Txt利用延べ人数4.Left = 3.779528!
        Me.Txt利用延べ人数4.MultiLine = False
        Me.Txt利用延べ人数4.Name = "Txt利用延べ人数4"
        Me.Txt利用延べ人数4.OutputFormat = resources.GetString("Txt利用延べ人数4.OutputFormat")
        Me.Txt利用延べ人数4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数4.ShrinkToFit = True
        Me.Txt利用延べ人数4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数4.SummaryGroup = ""
        Me.Txt利用延べ人数4.Text = "999,999,999"
        Me.Txt利用延べ人数4.Top = 0.1338583!
        Me.Txt利用延べ人数4.Width = 0.6614173!
        '
        'Txt利用延べ人数5
        '
        Me.Txt利用延べ人数5.DataField = ""
        Me.Txt利用延べ人数5.DistinctField = ""
        Me.Txt利用延べ人数5.Height = 0.1338583!
        Me.Txt利用延べ人数5.Left = 4.440945!
        Me.Txt利用延べ人数5.MultiLine = False
        Me.Txt利用延べ人数5.Name = "Txt利用延べ人数5"
        Me.Txt利用延べ人数5.OutputFormat = resources.GetString("Txt利用延べ人数5.OutputFormat")
        Me.Txt利用延べ人数5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数5.ShrinkToFit = True
        Me.Txt利用延べ人数5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数5.SummaryGroup = ""
        Me.Txt利用延べ人数5.Text = "999,999,999"
        Me.Txt利用延べ人数5.Top = 0.1338583!
        Me.Txt利用延べ人数5.Width = 0.6614173!
        '
        'Txt利用延べ人数6
        '
        Me.Txt利用延べ人数6.DataField = ""
        Me.Txt利用延べ人数6.DistinctField = ""
        Me.Txt利用延べ人数6.Height = 0.1338583!
        Me.Txt利用延べ人数6.Left = 5.102363!
        Me.Txt利用延べ人数6.MultiLine = False
        Me.Txt利用延べ人数6.Name = "Txt利用延べ人数6"
        Me.Txt利用延べ人数6.OutputFormat = resources.GetString("Txt利用延べ人数6.OutputFormat")
        Me.Txt利用延べ人数6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数6.ShrinkToFit = True
        Me.Txt利用延べ人数6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数6.SummaryGroup = ""
        Me.Txt利用延べ人数6.Text = "999,999,999"
        Me.Txt利用延べ人数6.Top = 0.1338583!
        Me.Txt利用延べ人数6.Width = 0.6614173!
        '
        'Txt利用延べ人数7
        '
        Me.Txt利用延べ人数7.DataField = ""
        Me.Txt利用延べ人数7.DistinctField = ""
        Me.Txt利用延べ人数7.Height = 0.1338583!
        Me.Txt利用延べ人数7.Left = 5.763781!
        Me.Txt利用延べ人数7.MultiLine = False
        Me.Txt利用延べ人数7.Name = "Txt利用延べ人数7"
        Me.Txt利用延べ人数7.OutputFormat = resources.GetString("Txt利用延べ人数7.OutputFormat")
        Me.Txt利用延べ人数7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数7.ShrinkToFit = True
        Me.Txt利用延べ人数7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数7.SummaryGroup = ""
        Me.Txt利用延べ人数7.Text = "999,999,999"
        Me.Txt利用延べ人数7.Top = 0.1338583!
        Me.Txt利用延べ人数7.Width = 0.6614173!
        '
        'Txt利用延べ人数8
        '
        Me.Txt利用延べ人数8.DataField = ""
        Me.Txt利用延べ人数8.DistinctField = ""
        Me.Txt利用延べ人数8.Height = 0.1338583!
        Me.Txt利用延べ人数8.Left = 6.425197!
        Me.Txt利用延べ人数8.MultiLine = False
        Me.Txt利用延べ人数8.Name = "Txt利用延べ人数8"
        Me.Txt利用延べ人数8.OutputFormat = resources.GetString("Txt利用延べ人数8.OutputFormat")
        Me.Txt利用延べ人数8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数8.ShrinkToFit = True
        Me.Txt利用延べ人数8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数8.SummaryGroup = ""
        Me.Txt利用延べ人数8.Text = "999,999,999"
        Me.Txt利用延べ人数8.Top = 0.1338583!
        Me.Txt利用延べ人数8.Width = 0.6614173!
        '
        'Txt利用延べ人数9
        '
        Me.Txt利用延べ人数9.DataField = ""
        Me.Txt利用延べ人数9.DistinctField = ""
        Me.Txt利用延べ人数9.Height = 0.1338583!
        Me.Txt利用延べ人数9.Left = 7.086618!
        Me.Txt利用延べ人数9.MultiLine = False
        Me.Txt利用延べ人数9.Name = "Txt利用延べ人数9"
        Me.Txt利用延べ人数9.OutputFormat = resources.GetString("Txt利用延べ人数9.OutputFormat")
        Me.Txt利用延べ人数9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用延べ人数9.ShrinkToFit = True
        Me.Txt利用延べ人数9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用延べ人数9.SummaryGroup = ""
        Me.Txt利用延べ人数9.Text = "999,999,999"
        Me.Txt利用延べ人数9.Top = 0.1338583!
        Me.Txt利用延べ人数9.Width = 0.6614173!
        '
        'Txt利用実人数平均
        '
        Me.Txt利用実人数平均.DataField = ""
        Me.Txt利用実人数平均.DistinctField = ""
        Me.Txt利用実人数平均.Height = 0.1338583!
        Me.Txt利用実人数平均.Left = 10.48032!
        Me.Txt利用実人数平均.MultiLine = False
        Me.Txt利用実人数平均.Name = "Txt利用実人数平均"
        Me.Txt利用実人数平均.OutputFormat = resources.GetString("Txt利用実人数平均.OutputFormat")
        Me.Txt利用実人数平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数平均.ShrinkToFit = True
        Me.Txt利用実人数平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数平均.SummaryGroup = ""
        Me.Txt利用実人数平均.Text = "999,999,999"
        Me.Txt利用実人数平均.Top = 0.0!
        Me.Txt利用実人数平均.Width = 0.6614173!
        '
        'Txt利用実人数合計
        '
        Me.Txt利用実人数合計.DataField = ""
        Me.Txt利用実人数合計.DistinctField = ""
        Me.Txt利用実人数合計.Height = 0.1338583!
        Me.Txt利用実人数合計.Left = 9.732284!
        Me.Txt利用実人数合計.MultiLine = False
        Me.Txt利用実人数合計.Name = "Txt利用実人数合計"
        Me.Txt利用実人数合計.OutputFormat = resources.GetString("Txt利用実人数合計.OutputFormat")
        Me.Txt利用実人数合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数合計.ShrinkToFit = True
        Me.Txt利用実人数合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数合計.SummaryGroup = ""
        Me.Txt利用実人数合計.Text = "9,999,999,999"
        Me.Txt利用実人数合計.Top = 0.0!
        Me.Txt利用実人数合計.Width = 0.7480317!
        '
        'Txt利用実人数12
        '
        Me.Txt利用実人数12.DataField = ""
        Me.Txt利用実人数12.DistinctField = ""
        Me.Txt利用実人数12.Height = 0.1338583!
        Me.Txt利用実人数12.Left = 9.070867!
        Me.Txt利用実人数12.MultiLine = False
        Me.Txt利用実人数12.Name = "Txt利用実人数12"
        Me.Txt利用実人数12.OutputFormat = resources.GetString("Txt利用実人数12.OutputFormat")
        Me.Txt利用実人数12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数12.ShrinkToFit = True
        Me.Txt利用実人数12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数12.SummaryGroup = ""
        Me.Txt利用実人数12.Text = "999,999,999"
        Me.Txt利用実人数12.Top = 0.0!
        Me.Txt利用実人数12.Width = 0.6614173!
        '
        'Txt利用実人数11
        '
        Me.Txt利用実人数11.DataField = ""
        Me.Txt利用実人数11.DistinctField = ""
        Me.Txt利用実人数11.Height = 0.1338583!
        Me.Txt利用実人数11.Left = 8.40945!
        Me.Txt利用実人数11.MultiLine = False
        Me.Txt利用実人数11.Name = "Txt利用実人数11"
        Me.Txt利用実人数11.OutputFormat = resources.GetString("Txt利用実人数11.OutputFormat")
        Me.Txt利用実人数11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数11.ShrinkToFit = True
        Me.Txt利用実人数11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数11.SummaryGroup = ""
        Me.Txt利用実人数11.Text = "999,999,999"
        Me.Txt利用実人数11.Top = 0.0!
        Me.Txt利用実人数11.Width = 0.6614173!
        '
        'Txt利用実人数10
        '
        Me.Txt利用実人数10.DataField = ""
        Me.Txt利用実人数10.DistinctField = ""
        Me.Txt利用実人数10.Height = 0.1338583!
        Me.Txt利用実人数10.Left = 7.748033!
        Me.Txt利用実人数10.MultiLine = False
        Me.Txt利用実人数10.Name = "Txt利用実人数10"
        Me.Txt利用実人数10.OutputFormat = resources.GetString("Txt利用実人数10.OutputFormat")
        Me.Txt利用実人数10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数10.ShrinkToFit = True
        Me.Txt利用実人数10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数10.SummaryGroup = ""
        Me.Txt利用実人数10.Text = "999,999,999"
        Me.Txt利用実人数10.Top = 0.0!
        Me.Txt利用実人数10.Width = 0.6614173!
        '
        'Txt利用実人数9
        '
        Me.Txt利用実人数9.DataField = ""
        Me.Txt利用実人数9.DistinctField = ""
        Me.Txt利用実人数9.Height = 0.1338583!
        Me.Txt利用実人数9.Left = 7.086615!
        Me.Txt利用実人数9.MultiLine = False
        Me.Txt利用実人数9.Name = "Txt利用実人数9"
        Me.Txt利用実人数9.OutputFormat = resources.GetString("Txt利用実人数9.OutputFormat")
        Me.Txt利用実人数9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数9.ShrinkToFit = True
        Me.Txt利用実人数9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数9.SummaryGroup = ""
        Me.Txt利用実人数9.Text = "999,999,999"
        Me.Txt利用実人数9.Top = 0.0!
        Me.Txt利用実人数9.Width = 0.6614173!
        '
        'Txt利用実人数8
        '
        Me.Txt利用実人数8.DataField = ""
        Me.Txt利用実人数8.DistinctField = ""
        Me.Txt利用実人数8.Height = 0.1338583!
        Me.Txt利用実人数8.Left = 6.425198!
        Me.Txt利用実人数8.MultiLine = False
        Me.Txt利用実人数8.Name = "Txt利用実人数8"
        Me.Txt利用実人数8.OutputFormat = resources.GetString("Txt利用実人数8.OutputFormat")
        Me.Txt利用実人数8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数8.ShrinkToFit = True
        Me.Txt利用実人数8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数8.SummaryGroup = ""
        Me.Txt利用実人数8.Text = "999,999,999"
        Me.Txt利用実人数8.Top = 0.0!
        Me.Txt利用実人数8.Width = 0.6614173!
        '
        'Txt利用実人数7
        '
        Me.Txt利用実人数7.DataField = ""
        Me.Txt利用実人数7.DistinctField = ""
        Me.Txt利用実人数7.Height = 0.1338583!
        Me.Txt利用実人数7.Left = 5.76378!
        Me.Txt利用実人数7.MultiLine = False
        Me.Txt利用実人数7.Name = "Txt利用実人数7"
        Me.Txt利用実人数7.OutputFormat = resources.GetString("Txt利用実人数7.OutputFormat")
        Me.Txt利用実人数7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数7.ShrinkToFit = True
        Me.Txt利用実人数7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数7.SummaryGroup = ""
        Me.Txt利用実人数7.Text = "999,999,999"
        Me.Txt利用実人数7.Top = 0.0!
        Me.Txt利用実人数7.Width = 0.6614173!
        '
        'Txt利用実人数6
        '
        Me.Txt利用実人数6.DataField = ""
        Me.Txt利用実人数6.DistinctField = ""
        Me.Txt利用実人数6.Height = 0.1338583!
        Me.Txt利用実人数6.Left = 5.102363!
        Me.Txt利用実人数6.MultiLine = False
        Me.Txt利用実人数6.Name = "Txt利用実人数6"
        Me.Txt利用実人数6.OutputFormat = resources.GetString("Txt利用実人数6.OutputFormat")
        Me.Txt利用実人数6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数6.ShrinkToFit = True
        Me.Txt利用実人数6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数6.SummaryGroup = ""
        Me.Txt利用実人数6.Text = "999,999,999"
        Me.Txt利用実人数6.Top = 0.0!
        Me.Txt利用実人数6.Width = 0.6614173!
        '
        'Txt利用実人数5
        '
        Me.Txt利用実人数5.DataField = ""
        Me.Txt利用実人数5.DistinctField = ""
        Me.Txt利用実人数5.Height = 0.1338583!
        Me.Txt利用実人数5.Left = 4.440945!
        Me.Txt利用実人数5.MultiLine = False
        Me.Txt利用実人数5.Name = "Txt利用実人数5"
        Me.Txt利用実人数5.OutputFormat = resources.GetString("Txt利用実人数5.OutputFormat")
        Me.Txt利用実人数5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数5.ShrinkToFit = True
        Me.Txt利用実人数5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数5.SummaryGroup = ""
        Me.Txt利用実人数5.Text = "999,999,999"
        Me.Txt利用実人数5.Top = 0.0!
        Me.Txt利用実人数5.Width = 0.6614173!
        '
        'Txt利用実人数4
        '
        Me.Txt利用実人数4.DataField = ""
        Me.Txt利用実人数4.DistinctField = ""
        Me.Txt利用実人数4.Height = 0.1338583!
        Me.Txt利用実人数4.Left = 3.779528!
        Me.Txt利用実人数4.MultiLine = False
    End Sub

End Class
